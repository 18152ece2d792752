''' <summary>
''' Login window and main form: shows the registered organization, logs in and opens FormWin, and
''' comes back when FormWin closes.
''' </summary>
Public Class FormUserLogin

    Private Sub FormUserLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadUserInfo()
        ' With no organization registered on this terminal, registration comes first.
        If OrgServer = "" Then
            Dim frm As New FormUserReg
            frm.ShowDialog()
            ReadUserInfo()
        End If
        lblOrg.Text = OrganizationName
    End Sub

    Private Sub BtLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtLogin.Click
        Dim ds As DataSet

        If txtId.Text = "" Then
            MsgBox("ユーザーIDを入力して下さい。", MsgBoxStyle.Information, "FennoNex (確認)")
            Exit Sub
        End If
        Try
            ds = ws.ExUserLogin(txtId.Text, Cryption.MDString(txtPassword.Text), pc_name, mac_address)
            flgWebOffline = False
        Catch ex As System.Net.WebException
            flgWebOffline = True
            MsgBox("サーバーに接続できません。" & vbNewLine & ex.Message, MsgBoxStyle.Information, "FennoNex (確認)")
            Exit Sub
        End Try
        If InStr(ds.DataSetName, "Error") > 0 Then
            MsgBox("ユーザーIDまたはパスワードに誤りがあります。", MsgBoxStyle.Information, "FennoNex (確認)")
            Exit Sub
        End If

        Dim dr As DataRow = ds.Tables("T_USER").Rows(0)
        UserId = dr("USER_ID").ToString
        UserName = dr("NAME").ToString
        FlgAdmin = (dr("ROLE").ToString = "2")
        iDiskNo = CInt(dr("DISK_NO"))
        dtStart = CDate(dr("START_DATE"))
        ExData = dr("FILE_SERVER").ToString
        txtPassword.Text = ""

        Dim f As New FormWin
        AddHandler f.FormClosed, AddressOf FormWin_FormClosed
        Me.Hide()
        f.Show()
    End Sub

    Private Sub FormWin_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        Me.Show()
    End Sub

    Private Sub BtHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtHelp.Click
        FormLoginHelp.Instance.Show()
    End Sub

    ''' <summary>
    ''' Ends the server session while logged in and clears the session values; a second call does
    ''' nothing more.
    ''' </summary>
    Public Sub LogOff()
        If UserId <> "" Then
            ws.ExUserLogout(mac_address)
        End If
        UserId = ""
        UserName = ""
        FlgAdmin = False
        iDiskNo = 0
        ExData = ""
        ProjectId = ""
        DirectoryId = ""
        FileId = ""
    End Sub

End Class
