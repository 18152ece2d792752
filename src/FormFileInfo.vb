''' <summary>
''' Saves the chosen file's edited description and detail on the server, reloads DtFile, then
''' closes.
''' </summary>
Public Class FormFileInfo

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ws.SetFileInfo(FileId, UserId, txtDescription.Text, txtDetail.Text)
        DtFile = ws.GetFileData(ProjectId, DirectoryId, FileId)
        Me.Close()
    End Sub

End Class
