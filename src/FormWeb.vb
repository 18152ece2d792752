''' <summary>
''' The organization server's management page.
''' </summary>
Public Class FormWeb

    Private Sub FormWeb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WebBrowser1.Navigate(OrgServer & "/Mxuser/Admin.aspx")
    End Sub

End Class
