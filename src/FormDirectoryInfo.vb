''' <summary>
''' A form for creating a directory or editing an existing one, with its name, description, detail
''' and member accounts, through the service object ws. Load fills the fields from the cached DtFile
''' rows when strDirId is set, or sets up a new entry when it is empty. Button1 saves and then
''' reloads DtFile. Button2 turns the form into entry of a child under strDirId. Button3 writes the
''' checkbox states back into DtAccount and sends that DataSet.
''' </summary>
Public Class FormDirectoryInfo
    ''' <summary>
    ''' The caller sets this before the form loads; an empty string means a new directory.
    ''' </summary>
    Public strDirId As String
    Private strChildId As String
    Private strParentId As String
    Private DtAccount As New DataSet
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' This local shadows the strDirId field, so a save does not change the field; the new id
        ' goes only into DirectoryId.
        Dim strDirId As String
        ' The update call runs only when the caption matches and no parent has been chosen.
        ' Otherwise SetDirectory creates a directory with an empty id, under parent 0 or under
        ' strParentId once Button2 has been used.
        If Me.Button1.Text = "登　録" And Me.lblParent.Visible = False Then
            strDirId = ws.SetDirectoryInfo(DirectoryId, UserId, Me.txtDirName.Text, Me.txtDescription.Text, Me.txtDetail.Text)
        Else
            If Me.lblParent.Visible = False Then
                strDirId = ws.SetDirectory("", 0, Me.txtDirName.Text, Me.txtDescription.Text, Me.txtDetail.Text)
            Else
                strDirId = ws.SetDirectory("", Me.strParentId, Me.txtDirName.Text, Me.txtDescription.Text, Me.txtDetail.Text)
            End If
            ' Failure is detected only by "Error" appearing in the returned string. After Close,
            ' execution still reaches the DtFile reload.
            If strDirId.IndexOf("Error") >= 0 Then
                MsgBox("ディレクトリ作成でエラーが起きました。")
                Me.Close()
            Else
                DirectoryId = strDirId
            End If
        End If
        DtFile = ws.GetFileData(ProjectId, DirectoryId, FileId)
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The parent is the directory this form was opened for. Showing lblParent sends the next
        ' Button1 press down the child-creation path.
        strParentId = strDirId
        lblParent.Text = "親ディレクトリ名：" & Me.txtDirName.Text
        Me.lblParent.Visible = True
        Me.txtDirName.Text = ""
        Me.txtDescription.Text = ""
        Me.txtDetail.Text = ""
    End Sub

    Private Sub FormDirectoryInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim k As Integer
        Dim dtr As DataRow
        Dim bChecked As Boolean
        Dim strName, strFlg As String
        If FlgAdmin = False Then
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
        End If
        If strDirId = "" Then
            Me.Text = "FennoNex(ディレクトリ新規登録）"
            Me.Button1.Text = "新規登録"
            lblUser.Text = UserName
            ' Members are set once the directory exists; no account list is loaded for a new one.
            Button3.Enabled = False
        Else
            Dim dtrList() As DataRow
            ' With no project, the folder comes from the user's own folders.
            If ProjectId = "" Then
                ' LIKE with no wildcard matches the id exactly. If several rows match, the last
                ' one's values remain.
                dtrList = DtFile.Tables("T_DIR_USER").Select("DIR_ID like '" & strDirId & "'")
            Else
                dtrList = DtFile.Tables("T_DIRECTORY").Select("DIR_ID like '" & strDirId & "'")
            End If
            For k = 0 To dtrList.Length - 1
                Me.txtDirName.Text = dtrList(k)("DIR_NAME").ToString
                Me.txtDescription.Text = dtrList(k)("DIR_DESCRIPTION").ToString
                Me.txtDetail.Text = dtrList(k)("DIR_DETAIL").ToString
                lblUser.Text = dtrList(k)("CREATE_USER_NAME").ToString
                lblCreate.Text = dtrList(k)("CREATE_DATE").ToString
                Me.strParentId = dtrList(k)("PARENT_DIR_ID").ToString
            Next
            DtAccount = ws.GetDirAccount(strDirId)
            Me.CheckedListBox1.Items.Clear()
            For k = 0 To DtAccount.Tables("T_DIR_ACCOUNT").Rows.Count - 1
                dtr = DtAccount.Tables("T_DIR_ACCOUNT").Rows(k)
                strName = dtr("NAME").ToString
                strFlg = dtr("flg").ToString
                If strFlg = "1" Then
                    bChecked = True
                Else
                    bChecked = False
                End If
                Me.CheckedListBox1.Items.Add(strName, bChecked)
            Next

        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim k As Integer
        Dim strStatus As String
        Dim dtr As DataRow
        For k = 0 To DtAccount.Tables("T_DIR_ACCOUNT").Rows.Count - 1
            dtr = DtAccount.Tables("T_DIR_ACCOUNT").Rows(k)
            dtr.BeginEdit()
            ' Item k matches row k because Load added the items in row order. Indeterminate counts
            ' as checked.
            If Me.CheckedListBox1.GetItemCheckState(k) <> CheckState.Unchecked Then
                dtr("flg") = "1"
            Else
                dtr("flg") = "0"
            End If
            dtr.EndEdit()
        Next
        strStatus = ws.SetDirAccount(strDirId, DtAccount)
        If strStatus.IndexOf("Error") <> -1 Then
            MsgBox("ユーザー参加の処理でエラーが起きました")
        End If
    End Sub
End Class
