''' <summary>
''' The rules, branches and error paths that the jobs rest on.
''' </summary>
Public Class RuleTests

    <Fact>
    Public Sub RegistrationRefusesAnEmptyIdTheTrialAndAWrongKey()
        Run(Sub()
                Dim reg As New FormUserReg
                reg.Show()
                Answer(Sub() reg.BtOk.PerformClick(), Says("組織IDを入力して下さい。"))
                UserReg_f = 0
                reg.txtComp.Text = "0"
                ' Raise calls the protected OnGotFocus through reflection, as if the user moved
                ' focus into the ID box. Org "0" must be refused with a message box.
                Answer(Sub() Raise(reg.txtId, "OnGotFocus", EventArgs.Empty), Says("OIDかライセンスキーが違う"))
                reg.txtComp.Text = "1003"
                ' No Answer wraps this call, so org 1003 must pass without any modal window. It
                ' must also reveal the key box.
                Raise(reg.txtId, "OnGotFocus", EventArgs.Empty)
                Assert.True(reg.txtKey.Visible)
                reg.txtKey.Text = "KEY-1003"
                reg.txtId.Text = "admin"
                reg.txtPassword.Text = "admin123"
                Answer(Sub() reg.BtOk.PerformClick(), Says("キーが一致しません"))
                ' A wrong key leaves nothing saved in the registry for org 1003.
                Assert.Equal("", GetSetting("FennoNex", "1003", "OrgServer", ""))
            End Sub)
    End Sub

    <Fact>
    Public Sub LoginRefusesAWrongPasswordAndAnEmptyId()
        Run(Sub()
                ' Logs in once so the terminal is registered, then closes the main window. The
                ' default FormUserLogin instance is the same window that Login used.
                Login("admin", "admin123").Close()
                Dim window As FormUserLogin = Global.FennoNex.My.MyProject.Forms.FormUserLogin
                window.txtId.Text = "admin"
                window.txtPassword.Text = "wrong"
                Answer(Sub() window.BtLogin.PerformClick(), Says("パスワードに誤り"))
                window.txtId.Text = ""
                Answer(Sub() window.BtLogin.PerformClick(), Says("ユーザーIDを入力して下さい。"))
                ' A failed login opens no main window, keeps the login window visible and leaves
                ' UserId empty.
                Assert.Empty(Application.OpenForms.OfType(Of FormWin))
                Assert.True(window.Visible)
                Assert.Equal("", UserId)
            End Sub)
    End Sub

    <Fact>
    Public Sub LicenceRenewalIsRefused()
        Run(Sub()
                ' The org is registered first, so renewal runs against a registered terminal.
                Register("1001", "admin", "admin123")
                Dim help As FormLoginHelp = FormLoginHelp.Instance
                help.Show()
                help.txtLicence.Text = "RENEW-2027"
                Answer(Sub() help.btChiket.PerformClick(), Says("ライセンスの更新でエラーが起きました！"))
            End Sub)
    End Sub

    ''' <summary>
    ''' Chunked upload and download must round-trip exactly. 2 * 1000 * 1024 + 5 = 2,048,005 bytes,
    ''' which is two blocks of 1,024,000 bytes plus a 5-byte tail, and the test expects FILE_NO 3
    ''' for this file.
    ''' </summary>
    <Fact>
    Public Sub AFileOfSeveralChunksWithAShortLastOneComesBackByteForByte()
        Run(Sub()
                Dim win As FormWin = Login("admin", "admin123")
                ClickNode(win, "図面\2026年度")
                Dim source As String = NewFile("chunks.bin", 2 * 1000 * 1024 + 5)
                Upload(win, source)
                Assert.Equal(3, CInt(DtFile.Tables("T_DIR_FILE").Select("FILE_NAME = 'chunks.bin'")(0)("FILE_NO")))
                SelectFile(win, "chunks.bin")
                Answer(Sub() win.btFileRead.PerformClick(), PickFile(source & ".back"))
                Assert.Equal(IO.File.ReadAllBytes(source), IO.File.ReadAllBytes(source & ".back"))
            End Sub)
    End Sub

    <Fact>
    Public Sub UploadOverTheQuotaIsRefused()
        Run(Sub()
                Dim win As FormWin = Login("admin", "admin123")
                ClickNode(win, "議事録")
                Dim path As String = NewFile("huge.iso", 1)
                Using fs As New IO.FileStream(path, IO.FileMode.Open)
                    ' SetLength gives a 101,000,000-byte file without building that array in
                    ' memory, as NewFile would.
                    fs.SetLength(101000000)
                End Using
                ' Two modal windows are answered in order: the file dialog, then the quota
                ' message.
                Answer(Sub() win.btFileUp.PerformClick(), PickFile(path), Says("容量制限"))
                Assert.DoesNotContain("huge.iso", FileNames(win))
            End Sub)
    End Sub

    <Fact>
    Public Sub DiskLabelAndBarShowTheBytesInUseAgainstTheQuota()
        Run(Sub()
                ' Login registers org 1002 with its own admin when the terminal holds another org.
                Dim win As FormWin = Login("admin", "north123", "1002")
                ClickNode(win, "raw")
                Upload(win, NewFile("scan.tif", 2600000))
                ' 2,600,000 bytes is 2.6 MB, which is 5.2 percent of 50. The expected label shows
                ' 3 and the bar shows 5.
                Assert.Equal("容量:3/50MB", win.lblDisk.Text)
                Assert.Equal(5, win.ProgressBarDisk.Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub OnlyAdminsManageUsersAndDirectories()
        Run(Sub()
                Dim win As FormWin = Login("user", "user123")
                Assert.False(win.btUser.Visible OrElse win.btTopDir.Visible OrElse win.btWebform.Visible)
                ' The menu path is still reachable for a non-admin, but it is refused with a
                ' message.
                Answer(Sub() win.ユーザ作成ToolStripMenuItem.PerformClick(), Says("管理者権限が必要です！"))
                ClickNode(win, "図面")
                Answer(Sub() win.btDirectory.PerformClick(),
                       Use(Of FormDirectoryInfo)(Sub(f)
                                                     Assert.False(f.Button1.Enabled OrElse f.Button2.Enabled OrElse f.Button3.Enabled)
                                                     ' Closing the dialog inside the step ends its modal
                                                     ' loop, so the test goes on.
                                                     f.Close()
                                                 End Sub))
            End Sub)
    End Sub
End Class
