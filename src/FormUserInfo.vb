' Manages user accounts from one form: on load, the account rows are fetched into DtAccount and
' each NAME value fills ComboBox1, so a combo index matches a row index. Deleting uses the
' selected index to find that row's USER_ID. Registering sends the entered fields with a status
' code. Both treat any result containing "Error" as a failure.
Imports System.Data
Public Class FormUserInfo
    ''' <summary>
    ''' Holds the last fetched account rows; btDel_Click depends on it matching the current combo
    ''' items.
    ''' </summary>
    Private DtAccount As New DataSet

    '**********************************************************************
    '機能     : ユーザー情報登録ボタン
    '返り値   : なし
    '機能説明 : ユーザー情報の登録を行う
    '更新履歴 : 2009/01/13    初版
    '**********************************************************************
    Private Sub btSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSetup.Click
        Dim strStatus As String
        ' The admin radio button gives status "2", anything else "1".
        If rbAdmin.Checked = True Then
            strStatus = "2"
        Else
            strStatus = "1"
        End If
        ' strStatus is reused to hold the result, and the substring check below is case-sensitive.
        strStatus = ws.SetAccount(txtName.Text, txtPass.Text, txtName1.Text, txtName2.Text, strStatus)
        If strStatus.IndexOf("Error") <> -1 Then
            MsgBox("ユーザー登録でエラーが起きました！")
        Else
            MsgBox("正常に登録しました！")
            Me.Close()
        End If
    End Sub

    '**********************************************************************
    '機能     : ユーザー情報名ロード
    '返り値   : なし
    '機能説明 : ユーザー情報のコンボデータを設定する
    '更新履歴 : 2009/01/13    初版
    '**********************************************************************
    Private Sub FormUserInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ComboSet()
    End Sub


    Private Sub btDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDel.Click
        Dim strStatus As String
        Dim strUserId As String
        Dim i As Integer
        Dim dr As DataRow
        i = ComboBox1.SelectedIndex
        ' With no selection, SelectedIndex is -1, so nothing is deleted.
        If i < 0 Then
            Exit Sub
        End If
        ' Index i maps to row i because ComboSet added one item per row, in row order.
        dr = DtAccount.Tables("T_DIR_ACCOUNT").Rows(i)
        strUserId = dr("USER_ID").ToString
        strStatus = ws.DelAccount(strUserId)
        If strStatus.IndexOf("Error") <> -1 Then
            MsgBox("ユーザ削除でエラーが起きました！")
        Else
            ' Rebuilding after a delete keeps the combo items aligned with the refreshed rows.
            Call ComboSet()
        End If
    End Sub
    '機能     : ユーザー情報コンボセット
    '機能説明 : コンボにユーザー情報の内容をセット------------------------------------------------------------------
    '返り値   : 無し  
    '------------------------------------------------------------------------------------------------------------
    '更新履歴 : 2009/01/20    初版
    '------------------------------------------------------------------------------------------------------------
    Private Sub ComboSet()
        Dim i As Integer
        Dim dr As DataRow
        Dim strName As String
        ' DtAccount is replaced before the combo is cleared; an empty table leaves the combo
        ' empty.
        DtAccount = ws.GetDirAccount("")
        ComboBox1.Items.Clear()
        For i = 0 To DtAccount.Tables("T_DIR_ACCOUNT").Rows.Count - 1
            dr = DtAccount.Tables("T_DIR_ACCOUNT").Rows(i)
            strName = dr("NAME").ToString
            ComboBox1.Items.Add(strName)
        Next

    End Sub
End Class
