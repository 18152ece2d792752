''' <summary>
''' On Button1 click, sends ProjectId, UserId and both text boxes to ws.SetProjectInfo, reloads
''' DtFile through ws.GetFileData, then closes the form.
''' </summary>
Public Class FormProjectInfo

    Private Sub FormProjectInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ws.SetProjectInfo(ProjectId, UserId, txtDescription.Text, txtDetail.Text)
        ' Runs after the save call returns, so DtFile is fetched after it.
        DtFile = ws.GetFileData(ProjectId, DirectoryId, FileId)
        Me.Close()
    End Sub

End Class
