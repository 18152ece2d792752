''' <summary>
''' Registers this machine's user with an organization through web-service calls and stores the
''' organization's settings locally. The user types an organization ID. When focus moves to the user
''' ID box, txtId_GotFocus looks the organization up and decides whether the key box is shown. That
''' visibility then picks which of BtOk_Click's two paths runs. With the key box hidden, OK finds
''' the organization's server and registers the user there; with it shown, OK first creates the
''' company on that server and confirms the client server, then registers the user. Success saves
''' the organization ID, name and server with SaveSetting and sets the shared UserReg_f flag, which
''' the trial-mode check in txtId_GotFocus reads.
''' </summary>
Public Class FormUserReg

    Private strLdapNo As String
    Private strCompId As String = ""
    ''' <summary>
    ''' Filled in the first Try of each OK path and read by ExUserAdd in the second Try, so the
    ''' credentials carry across the two blocks. ExUserPass holds the Cryption.MDString result, not
    ''' the typed password.
    ''' </summary>
    Private ExUserName As String
    Private ExUserPass As String
    ''' <summary>
    ''' Re-entry flag for txtId_GotFocus.
    ''' </summary>
    Private fFocus As Boolean

    'キャンセル時はもう一度実行させる
    Private Sub BtCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtCancel.Click
        ' Closes without setting UserReg_f or saving any settings, so nothing typed on this form
        ' is kept.
        MsgBox("ユーザ登録を再度行ってください。", MsgBoxStyle.Information, "FennoNex (確認)")
        Me.Close()
    End Sub

    Private Sub BtOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtOk.Click
        Dim sHtml As String
        Dim sStatus As String
        Dim errFlg As String
        Dim strUrl As String
        Dim strComName As String

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' Only the organization ID is checked before any network call; the user ID and password
        ' are checked after the organization lookup succeeds, inside the Try.
        If txtComp.Text = "" Then

            MsgBox("組織IDを入力して下さい。")
            Exit Sub

        End If

        Dim ds As New DataSet("Comp")

        ' Rewrites the scheme on wsr.Url itself, so the change stays for every later call on wsr.
        ' A second click finds no https: left and changes nothing.
        If CheckBoxChk.Checked Then
            wsr.Url = wsr.Url.Replace("https:", "http:")
        End If

        ' The key box's visibility, set by txtId_GotFocus, picks the path: hidden means an
        ' existing organization, shown means the company must first be created on its server.
        If txtKey.Visible = False Then

            Try
                ds = wsr.GetCompanyInfo(txtComp.Text)   '会社情報の取得結果
                ' A DataSetName containing Error is the failure signal. Throwing sends it to the
                ' Catch below, which reports a root server error and leaves the form open.
                If InStr(ds.DataSetName, "Error") > 0 Then
                    Throw New Exception("RootServer Error")
                End If

                ' If the Comp table has no rows, Rows(0) throws and lands in the same Catch.
                Dim dr As DataRow = ds.Tables("Comp").Rows(0)
                strUrl = CType(dr("CONTROL_URL"), String)
                OrgServer = CType(dr("CONTROL_URL"), String)
                strComName = dr("ORGANIZATION_NAME").ToString()

                If txtPassword.Text = "" Then

                    MsgBox("パスワードを入力して下さい。")
                    Exit Sub

                End If


                If txtId.Text = "" Then

                    MsgBox("ユーザーIDを入力して下さい。")
                    Exit Sub

                End If

                ExUserName = txtId.Text
                ' Only the hash from Cryption.MDString is sent on to ExUserAdd.
                ExUserPass = Cryption.MDString(txtPassword.Text).ToString

                If UserName = "None" Then
                    UserName = ""
                End If

                ' Later ws calls go to the organization's own server, taken from CONTROL_URL.
                ws.Url = OrgServer & "/Mxuser/WsCom.asmx"
                strUrl = ws.Url

            Catch ex As Exception
                MsgBox("ルートサーバーエラーが起きました。" & vbNewLine & vbNewLine & _
                        "ネットワーク接続に制限がかかっている可能性があります。システム管理者に確認してください。", MsgBoxStyle.Information, "FennoNex (確認)")
                Exit Sub
            End Try

            Try

                ' ExUserAdd returns either a status code from "1" to "5" or, on success, the value
                ' kept as UserName. Each code shows its message, and End then stops the whole
                ' application at once, not just this form.
                sHtml = ws.ExUserAdd(ExUserName, ExUserPass, pc_name, mac_address, "")
                sStatus = sHtml
                If sStatus = "1" Then
                    MsgBox("入力されたアカウント情報に誤りがあります。" & vbNewLine & _
                            "ＩＤ、ログイン、パスワードに誤りがないかを確認してください。", MsgBoxStyle.Information, "FennoNex (確認)")
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    End
                End If

                If sStatus = "2" Then

                    MsgBox("登録できる実行版のライセンスの制限を越えています。" & vbNewLine & _
                          "ライセンス数を確認してください。", MsgBoxStyle.Information, "FennoNex (確認)")
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    End
                End If


                If sStatus = "3" Then

                    MsgBox("登録できる実行版の接続制限を越えています。" & vbNewLine & _
                          "接続数を確認してください。", MsgBoxStyle.Information, "FennoNex (確認)")
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    End
                End If
                If sStatus = "4" Then

                    MsgBox("登録できる開発版のライセンスの制限を越えています。" & vbNewLine & _
                          "ライセンス数を確認してください。", MsgBoxStyle.Information, "FennoNex (確認)")
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    End
                End If
                If sStatus = "5" Then

                    MsgBox("お客様サーバの確認ができません。" & vbNewLine & _
                         "開発版を登録する際には、お客様サーバから弊社サーバへの" & vbNewLine & _
                         "ライセンス登録が必要となります。" & vbNewLine & _
                         "サーバ間の通信が有効になっているかを確認してください。", MsgBoxStyle.Information, "FennoNex (確認)")
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    End

                End If

                ' Any reply other than the five codes counts as success, an empty string included.
                UserName = sHtml
                OrgID = txtComp.Text

                ' OrgID is stored trimmed under the User section, while the name and server go
                ' into a section named by the untrimmed OrgID.
                SaveSetting("FennoNex", "User", "OrgID", OrgID.Trim)
                SaveSetting("FennoNex", OrgID.ToString, "OrgName", strComName)
                SaveSetting("FennoNex", OrgID.ToString, "OrgServer", OrgServer)
                ' Hiding first keeps the form off screen behind the completion message; Me.Close
                ' at the end of the handler then closes it.
                Me.Hide()

                Try
                Catch ex As Exception
                End Try

                MsgBox("登録が完了しました。", MsgBoxStyle.Information, "FennoNex (確認)")
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                ' Marks registration as done; txtId_GotFocus refuses trial mode once this is set.
                UserReg_f = 1

            Catch ex As Exception

                ' This Catch does not exit, so control falls through to Me.Close and the form
                ' closes after a failed registration.
                If errFlg = "1" Then
                    MsgBox("登録を失敗しました。" & vbNewLine & ex.Message & vbNewLine & vbNewLine & "※ユーザサーバにＳＳＬが正しく設定されているかも確認してください", MsgBoxStyle.Information, "FennoNex (確認)")
                Else

                    MsgBox("登録を失敗しました。" & vbNewLine & ex.Message, MsgBoxStyle.Information, "FennoNex (確認)")

                End If

            End Try

        Else
            Try

                ' GetClientServer checks the organization ID together with the key. An Error
                ' DataSetName here is reported as a key mismatch, and the form stays open.
                ds = wsr.GetClientServer(txtComp.Text, txtKey.Text)   '会社情報の取得結果
                If ds.DataSetName.IndexOf("Error") <> -1 Then
                    MsgBox("キーが一致しません", MsgBoxStyle.Information, "FennoNex (確認)")
                    Exit Sub
                End If


                If InStr(ds.DataSetName, "Error") > 0 Then
                    Throw New Exception("RootServer Error")
                End If

                Dim dr As DataRow = ds.Tables("Comp").Rows(0)
                strUrl = CType(dr("CONTROL_URL"), String)
                OrgServer = CType(dr("CONTROL_URL"), String)
                strComName = dr("ORGANIZATION_NAME").ToString()

                If txtPassword.Text = "" Then

                    MsgBox("パスワードを入力して下さい。")
                    Exit Sub

                End If

                If txtId.Text = "" Then

                    MsgBox("ユーザーIDを入力して下さい。")
                    Exit Sub

                End If


                ExUserName = txtId.Text
                ExUserPass = Cryption.MDString(txtPassword.Text).ToString

                If UserName = "None" Then
                    UserName = ""
                End If

                ws.Url = OrgServer & "/Mxuser/WsCom.asmx"
                strUrl = ws.Url

                ' CompanyCreate gets the DataSet from GetClientServer and the password as typed.
                ' An empty return means success, after which SetClientServer is called with the
                ' same ID and key.
                Dim stRes As String = ws.CompanyCreate(ds, txtComp.Text, txtId.Text, txtPassword.Text, mac_address)

                If stRes = "" Then
                    ds = wsr.SetClientServer(txtComp.Text, txtKey.Text)
                Else
                    MsgBox("エラーが起きました！" & vbNewLine & vbNewLine & stRes, MsgBoxStyle.Information, "FennoNex (確認)")
                    Exit Sub

                End If


            Catch ex As Exception

                ' The message adds the DataSet name, the full exception text and ExRoot to help
                ' find where the failure happened.
                sHtml &= ds.DataSetName & "/" & ex.ToString
                MsgBox("ルートサーバーエラーが起きました。（" & sHtml & ":addr/" & ExRoot & "）" & vbNewLine & vbNewLine & _
                        "ネットワーク接続に制限がかかっている可能性があります。システム管理者に確認してください。", MsgBoxStyle.Information, "FennoNex (確認)")
                Exit Sub
            End Try

            Try

                ' Status codes are handled as in the first path.
                sHtml = ws.ExUserAdd(ExUserName, ExUserPass, pc_name, mac_address, "")
                sStatus = sHtml
                If sStatus = "1" Then
                    MsgBox("入力されたアカウント情報に誤りがあります。" & vbNewLine & _
                            "会社ＩＤ、ログイン、パスワードに誤りがないかを確認してください。", MsgBoxStyle.Information, "FennoNex (確認)")
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    End
                End If

                If sStatus = "2" Then

                    MsgBox("登録できる実行版のライセンスの制限を越えています。" & vbNewLine & _
                          "ライセンス数を確認してください。", MsgBoxStyle.Information, "FennoNex (確認)")
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    End
                End If


                If sStatus = "3" Then

                    MsgBox("登録できる実行版の接続制限を越えています。" & vbNewLine & _
                          "接続数を確認してください。", MsgBoxStyle.Information, "FennoNex (確認)")
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    End
                End If
                If sStatus = "4" Then

                    MsgBox("登録できる開発版のライセンスの制限を越えています。" & vbNewLine & _
                          "ライセンス数を確認してください。", MsgBoxStyle.Information, "FennoNex (確認)")
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    End
                End If
                If sStatus = "5" Then

                    MsgBox("お客様サーバの確認ができません。" & vbNewLine & _
                         "開発版を登録する際には、お客様サーバから弊社サーバへの" & vbNewLine & _
                         "ライセンス登録が必要となります。" & vbNewLine & _
                         "サーバ間の通信が有効になっているかを確認してください。", MsgBoxStyle.Information, "FennoNex (確認)")
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    End


                End If

                UserName = sHtml

                OrgID = txtComp.Text

                SaveSetting("FennoNex", "User", "OrgID", OrgID.Trim)
                SaveSetting("FennoNex", OrgID.ToString, "OrgName", strComName)
                SaveSetting("FennoNex", OrgID.ToString, "OrgServer", OrgServer)
                Me.Hide()

                Try
                Catch ex As Exception
                End Try

                MsgBox("端末情報登録が完了しました。", MsgBoxStyle.Information, "FennoNex (確認)")
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                UserReg_f = 1

            Catch ex As Exception

                If errFlg = "1" Then
                    MsgBox("登録を失敗しました。" & vbNewLine & ex.Message & vbNewLine & vbNewLine & "※ユーザサーバにＳＳＬが正しく設定されているかも確認してください", MsgBoxStyle.Information, "FennoNex (確認)")

                Else

                    MsgBox("登録を失敗しました。" & vbNewLine & ex.Message, MsgBoxStyle.Information, "FennoNex (確認)")

                End If


            End Try

        End If

        ' Reached after success or after a failed ExUserAdd. Every early Exit Sub skips it, so the
        ' user can correct the input and press OK again.
        Me.Close()

    End Sub

    Private Sub UserReg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Starts in the organization ID box, so moving on to txtId runs the lookup in
        ' txtId_GotFocus with the ID already typed.
        Me.ActiveControl = txtComp

    End Sub

    Private Sub txtId_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtId.GotFocus

        ' Blocks a nested run of this handler. Finally clears the flag on every exit inside the
        ' Try, the Exit Sub statements included.
        If fFocus Then Exit Sub
        fFocus = True
        Dim ds As DataSet

        ds = New DataSet("Comp")
        Try
            Dim dr As DataRow
            Dim sStatus As String
            ' An organization ID of "0" selects trial mode, which calls GetDemoInfo instead of
            ' GetCompanyInfo.
            If txtComp.Text = "0" Then
                '試用モード
                If UserReg_f Then
                    ' UserReg_f is non-zero once a registration has succeeded, so trial mode is
                    ' refused and the form closes.
                    MsgBox("試用モードは初回の登録時のみです。" & vbNewLine & vbNewLine & "　", MsgBoxStyle.Information, "FennoNex (確認)")
                    Me.Close()
                    Exit Sub
                End If

                ds = wsr.GetDemoInfo(txtComp.Text)
                If InStr(ds.DataSetName, "Error") > 0 Then
                    MsgBox("管理サーバーエラーが起きました。" & vbNewLine & vbNewLine & _
                        "OIDかライセンスキーが違う可能性があります。", MsgBoxStyle.Information, "FennoNex (確認)")
                    ' Clearing the ID makes the user enter it again.
                    txtComp.Text = ""
                    Exit Sub
                End If
                dr = ds.Tables("Comp").Rows(0)
                sStatus = CType(dr("status"), String)
                ' With status "1" the server supplies both the key and the real organization ID.
                ' Showing the key box makes BtOk_Click take the company-creation path.
                If sStatus = "1" Then
                    txtKey.Text = CType(dr("CDPASS"), String)
                    txtComp.Text = CType(dr("ORG_ID"), String)
                    txtKey.Visible = True
                End If
                Exit Sub
            End If
            '会社情報の取得結果
            ds = wsr.GetCompanyInfo(txtComp.Text)

            If InStr(ds.DataSetName, "Error") > 0 Then
                Throw New Exception("RootServer Error")
            End If

            Dim dt As DataTable = ds.Tables("Comp")

            ' Unlike BtOk_Click, this lookup tests for an empty table before reading row 0.
            If dt.Rows.Count = 0 Then
                MsgBox("OIDまたはライセンスキーが正しくありません！" & vbNewLine & vbNewLine & _
                       "もう一度入れなおしてください。", MsgBoxStyle.Information, "FennoNex (確認)")
                Exit Sub
            End If

            dr = dt.Rows(0)
            sStatus = CType(dr("status"), String)
            Dim sCodkey As String = dr("ORG_ID").ToString
            ' The length of the typed text decides what it means. Under 10 characters it is an
            ' organization ID, and status "1" shows the key box so the key can be typed. At 10 or
            ' more it is taken as the key: a 12-character entry with status "1" moves into txtKey,
            ' txtComp is replaced by the server's ORG_ID, and the key box is shown but locked.
            If txtComp.Text.Length < 10 Then
                If sStatus = "1" Then
                    txtKey.Visible = True
                Else
                    txtKey.Visible = False
                End If
            Else
                If sStatus = "1" Then
                    txtKey.Text = txtComp.Text
                    txtComp.Text = sCodkey
                    txtKey.Visible = True
                    txtKey.Enabled = False
                Else
                    ' Any status other than "1" hides the key box, so OK takes the
                    ' existing-organization path.
                    txtKey.Visible = False
                End If

            End If

            Exit Sub

        Catch ex As Exception
            ' Any failure ends here, including a missing column or the thrown RootServer Error;
            ' the values already typed are kept.
            MsgBox("管理サーバーエラーが起きました。" & vbNewLine & vbNewLine & _
                    "ネットワーク接続に制限がかかっている可能性があります。システム管理者に確認してください。", MsgBoxStyle.Information, "FennoNex (確認)")
            Exit Sub
        Finally
            fFocus = False

        End Try
    End Sub

    Private Sub txtId_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtId.TextChanged

    End Sub

End Class
