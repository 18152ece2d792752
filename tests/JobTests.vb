''' <summary>
''' One test a job of the program, from its login window against the stand-in server.
''' </summary>
Public Class JobTests

    ''' <summary>
    ''' Goes through My.Forms on every call, so once the form is disposed the next call builds a
    ''' fresh FormUserLogin, whose Load runs ReadUserInfo again.
    ''' </summary>
    Private Shared Function LoginWindow() As FormUserLogin
        Return Global.FennoNex.My.MyProject.Forms.FormUserLogin
    End Function

    <Fact>
    Public Sub LoginWindowShowsTheOrganizationOrRegistrationFirst()
        Run(Sub()
                ' With every FennoNex setting gone, ReadUserInfo leaves OrgServer empty, so Load
                ' opens FormUserReg modally; closing it without registering leaves lblOrg empty.
                DeleteSetting("FennoNex")
                Answer(Sub() LoginWindow.Show(), Use(Of FormUserReg)(Sub(reg) reg.Close()))
                Assert.Equal("", LoginWindow.lblOrg.Text)
                ' Disposing the form here lets the next LoginWindow call create a new form, whose
                ' Load reads the registration that Register has just saved.
                LoginWindow.Dispose()
                Register("1001", "admin", "admin123")
                LoginWindow.Show()
                Assert.Equal("フェンノ商事", LoginWindow.lblOrg.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub RegistrationSavesTheOrganization()
        Run(Sub()
                Register("1002", "admin", "north123")
                ' These are the three settings ReadUserInfo reads back; OrgServer ends in /1002
                ' because the stub's GetCompanyInfo puts BaseUrl in front of CONTROL_URL, which is
                ' /<ORG_ID>.
                Assert.Equal("1002", GetSetting("FennoNex", "User", "OrgID", ""))
                Assert.Equal("ノース研究所", GetSetting("FennoNex", "1002", "OrgName", ""))
                Assert.EndsWith("/1002", GetSetting("FennoNex", "1002", "OrgServer", ""))
                ' ReadUserInfo sets UserReg_f to 1 as soon as OrgServer is not empty.
                Assert.Equal(1, UserReg_f)
            End Sub)
    End Sub

    <Fact>
    Public Sub LogInOpensTheMainWindowWithTheSession()
        Run(Sub()
                Dim win As FormWin = Login("admin", "admin123")
                ' All of these come from the single T_USER row of the stub's login answer: ROLE
                ' "2" makes FlgAdmin true, DISK_NO is the organization's 100 MB, and START_DATE
                ' goes through CDate.
                Assert.Equal("admin", UserId)
                Assert.Equal("管理 太郎", UserName)
                Assert.True(FlgAdmin)
                Assert.Equal(100, iDiskNo)
                Assert.Equal(New Date(2026, 4, 1), dtStart)
                ' An empty answer means the stub's session for ws's cookie is logged in, so the
                ' CookieContainer must have carried the cookie from the login call to this one.
                Assert.Equal("", ws.GetSession())
                ' BtLogin_Click hides the login window before it shows FormWin.
                Assert.False(LoginWindow.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub SettingsSwitchTheOrganizationAndOpenRegistration()
        Run(Sub()
                Register("1002", "admin", "north123")
                Register("1001", "admin", "admin123")
                LoginWindow.Show()
                LoginWindow.BtHelp.PerformClick()
                Dim help As FormLoginHelp = FormLoginHelp.Instance
                ' The first entry is a prompt, followed by the two registered organizations as
                ' id:name in id order, so index 2 picks 1002.
                Assert.Equal({"選択してください", "1001:フェンノ商事", "1002:ノース研究所"}, help.CbxCompany.Items.Cast(Of String))
                help.CbxCompany.SelectedIndex = 2
                ' The switch must reach the saved OrgID, ws.Url (built as ReadUserInfo builds it,
                ' OrgServer followed by /Mxuser/WsCom.asmx) and the login window's label.
                Assert.Equal("ノース研究所", LoginWindow.lblOrg.Text)
                Assert.Equal("1002", GetSetting("FennoNex", "User", "OrgID", ""))
                Assert.EndsWith("/1002/Mxuser/WsCom.asmx", ws.Url)
                ' Cancelling registration from the help window keeps the organization already
                ' chosen.
                Answer(Sub() help.Button1.PerformClick(), Use(Of FormUserReg)(Sub(reg) reg.Close()))
                Assert.Equal("ノース研究所", LoginWindow.lblOrg.Text)
                help.CbxCompany.SelectedIndex = 1
                ' 1001 is selected at this point, yet registering 1002 leaves 1002 on the label,
                ' so the organization that registration saves wins over the combo's selection.
                Answer(Sub() help.Button1.PerformClick(), Use(Of FormUserReg)(Sub(reg) Register("1002", "admin", "north123", reg)))
                Assert.Equal("ノース研究所", LoginWindow.lblOrg.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub MainWindowShowsProjectsDirectoriesAndDisk()
        Run(Sub()
                Dim win As FormWin = Login("admin", "admin123")
                Assert.Contains("設計資料", win.ComboBox1.Items.Cast(Of String))
                Dim top As String() = win.TreeView1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray
                Assert.Contains("図面", top)
                Assert.Contains("議事録", top)
                Assert.Equal("2026年度", win.TreeView1.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "図面").Nodes(0).Text)
                ' The used amount may be any number of digits, or none at all; the quota after the
                ' slash is iDiskNo from the login.
                Assert.Matches("^容量:\d*/100MB$", win.lblDisk.Text)
                ' These buttons are expected only because FlgAdmin is true for this account.
                Assert.True(win.btUser.Visible AndAlso win.btTopDir.Visible AndAlso win.btWebform.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingAProjectShowsItsDirectories()
        Run(Sub()
                Dim win As FormWin = Login("admin", "admin123")
                win.ComboBox1.SelectedIndex = 1
                ' Index 1 is the first project, whose PROJECT_ID is "1".
                Assert.Equal("1", ProjectId)
                Dim top As String() = win.TreeView1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray
                Assert.Contains("図面", top)
                Assert.Contains("議事録", top)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingADirectoryListsItsFilesAndHeadersSort()
        Run(Sub()
                Dim win As FormWin = Login("admin", "admin123")
                ClickNode(win, "図面\2026年度")
                Assert.Equal("図面\2026年度", win.lblDirPath.Text)
                ' The sizes give the three sort orders a different result each: by name a,b,c; by
                ' size 9,10,100, which is c,b,a; by date, upload order b,c,a.
                Dim names As String() = {"b.txt", "c.txt", "a.txt"}
                Dim sizes As Integer() = {10, 9, 100}
                For i As Integer = 0 To 2
                    Upload(win, NewFile(names(i), sizes(i)))
                    ' The stub stamps CREATE_DATE only to the second, so the pause keeps the three
                    ' dates distinct and the date sort unambiguous.
                    Threading.Thread.Sleep(1100)
                Next
                ' Only the three new names are kept, so files already listed in the directory do
                ' not affect the order checked.
                Dim shown = Function() FileNames(win).Where(Function(n) names.Contains(n)).ToArray
                Raise(win.ListView1, "OnColumnClick", New ColumnClickEventArgs(0))
                Assert.Equal({"a.txt", "b.txt", "c.txt"}, shown())
                Raise(win.ListView1, "OnColumnClick", New ColumnClickEventArgs(1))
                ' A text sort of "10","100","9" would give b,a,c; getting c,b,a shows that
                ' ListViewItemComparer parses this column as Integer.
                Assert.Equal({"c.txt", "b.txt", "a.txt"}, shown())
                Raise(win.ListView1, "OnColumnClick", New ColumnClickEventArgs(3))
                ' This expects ascending creation time, the order the files were uploaded in.
                Assert.Equal({"b.txt", "c.txt", "a.txt"}, shown())
            End Sub)
    End Sub

    <Fact>
    Public Sub UploadAddsTheFileAndCountsItsBytes()
        Run(Sub()
                Dim win As FormWin = Login("admin", "admin123")
                ' Neither the start state nor choosing a project selects a directory, so upload is
                ' refused both times.
                Answer(Sub() win.btFileUp.PerformClick(), Says("ディレクトリが選択されていません"))
                win.ComboBox1.SelectedIndex = 1
                Answer(Sub() win.btFileUp.PerformClick(), Says("ディレクトリが選択されていません"))
                ClickNode(win, "議事録")
                Dim before As Long = CLng(DtFile.Tables("FILELENGTH").Rows(0)(0))
                Upload(win, NewFile("minutes.doc", 1500))
                Assert.Contains("minutes.doc", FileNames(win))
                ' The stub's FILELENGTH row sums FILE_LENGTH over every undeleted file of the
                ' organization, so one upload raises it by exactly the file's 1500 bytes.
                Assert.Equal(before + 1500, CLng(DtFile.Tables("FILELENGTH").Rows(0)(0)))
                win.ComboBox1.SelectedIndex = 0
                ' Choosing index 0 clears the directory choice again.
                Answer(Sub() win.btFileUp.PerformClick(), Says("ディレクトリが選択されていません"))
                ' With nothing chosen, as at start, the tree takes the focus and highlights 図面 itself;
                ' a click on it chooses it.
                win.TreeView1.Focus()
                ' A point two pixels inside the node's bounds lands on the node, so the tree's own
                ' hit test finds 図面 even though it is already highlighted.
                Dim drawings As Drawing.Rectangle = win.TreeView1.Nodes(0).Bounds
                Dim click As New MouseEventArgs(MouseButtons.Left, 1, drawings.X + 2, drawings.Y + 2, 0)
                Raise(win.TreeView1, "OnMouseDown", click)
                Raise(win.TreeView1, "OnMouseUp", click)
                Assert.Equal("図面", win.lblDirPath.Text)
                Upload(win, NewFile("site.dwg", 10))
                Assert.Contains("site.dwg", FileNames(win))
            End Sub)
    End Sub

    <Fact>
    Public Sub DownloadWritesTheSameBytes()
        Run(Sub()
                Dim win As FormWin = Login("admin", "admin123")
                ClickNode(win, "議事録")
                Dim source As String = NewFile("report.pdf", 5000)
                Upload(win, source)
                SelectFile(win, "report.pdf")
                Dim target As String = IO.Path.Combine(IO.Path.GetDirectoryName(source), "copy.pdf")
                Answer(Sub() win.btFileRead.PerformClick(), PickFile(target))
                ' The bytes go through EncryptByte on the way up and DecryptByte on the way down,
                ' both keyed from OrgID, so a matching copy shows that the two are inverses.
                Assert.Equal(IO.File.ReadAllBytes(source), IO.File.ReadAllBytes(target))
                ' The proxy points at the file store address that the login returned in ExData.
                Dim store As New WsFile.WsCom With {.Url = ExData & "/Mxuser/WsCom.asmx"}
                ' With no = 1 the stub deletes one chunk file, named FileId followed by "0", from
                ' the organization's chunk folder.
                store.DeleteFileFromOrg(FileId, 1, OrgID)
                Answer(Sub() win.btFileRead.PerformClick(), PickFile(target & ".lost"), Says("ファイル読込でエラーが発生しました。"))
                ' A failed read must leave no partial target file behind and must hide the
                ' progress bar again.
                Assert.False(IO.File.Exists(target & ".lost"))
                Assert.False(win.ProgressBar1.Visible)
                SelectFile(win, "report.pdf")
                win.ListView1.SelectedItems(0).Selected = False
                ' With the item selected and then deselected, the button finds no selection and
                ' asks for one.
                Answer(Sub() win.btFileRead.PerformClick(), Says("ファイルを選択してください"))
            End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheFileAndItsBytes()
        Run(Sub()
                Dim win As FormWin = Login("admin", "admin123")
                ClickNode(win, "議事録")
                Upload(win, NewFile("old.xls", 2000))
                Dim before As Long = CLng(DtFile.Tables("FILELENGTH").Rows(0)(0))
                SelectFile(win, "old.xls")
                Answer(Sub() win.btDelete.PerformClick(), Says("ファイルは正常に削除されました。"))
                Assert.DoesNotContain("old.xls", FileNames(win))
                ' The stub only marks the row DELETED = "1", but GetFileData leaves such rows out
                ' of both the list and the total, so the total drops by the file's 2000 bytes.
                Assert.Equal(before - 2000, CLng(DtFile.Tables("FILELENGTH").Rows(0)(0)))
            End Sub)
    End Sub

    <Fact>
    Public Sub FileInfoIsSavedByItsCreatorOnly()
        Run(Sub()
                Dim win As FormWin = Login("admin", "admin123")
                win.ComboBox1.SelectedIndex = 1
                ClickNode(win, "図面")
                Upload(win, NewFile("plan.dwg", 300))
                SelectFile(win, "plan.dwg")
                Answer(Sub() win.btFileInfo.PerformClick(),
                       Use(Of FormFileInfo)(Sub(f)
                                                Assert.Equal("plan.dwg", f.lblFileName.Text)
                                                Assert.Equal("300", f.lblSize.Text)
                                                f.txtDescription.Text = "一階平面図"
                                                ' FormFileInfo's Button1 saves and then reloads
                                                ' DtFile before closing, so the assertion after the
                                                ' dialog sees the new description.
                                                f.Button1.PerformClick()
                                            End Sub))
                Assert.Equal("一階平面図", DtFile.Tables("T_DIR_FILE").Select("FILE_NAME = 'plan.dwg'")(0)("FILE_DESCRIPTION"))
                ' Editing file information must not change the chosen project.
                Assert.Equal("1", ProjectId)
                win.Close()

                win = Login("user", "user123")
                ClickNode(win, "図面")
                SelectFile(win, "plan.dwg")
                Answer(Sub() win.btFileInfo.PerformClick(), Use(Of FormFileInfo)(Sub(f)
                                                                                     ' SetFileData records the uploading session's user
                                                                                     ' as CREATE_USER, and the button is expected to be
                                                                                     ' disabled for any other user.
                                                                                     Assert.False(f.Button1.Enabled)
                                                                                     f.Close()
                                                                                 End Sub))
            End Sub)
    End Sub

    <Fact>
    Public Sub ProjectInfoIsSaved()
        Run(Sub()
                Dim win As FormWin = Login("admin", "admin123")
                win.ComboBox1.SelectedIndex = 1
                Answer(Sub() win.btProject.PerformClick(),
                       Use(Of FormProjectInfo)(Sub(f)
                                                   Assert.Equal("設計資料", f.lblName.Text)
                                                   f.txtDetail.Text = "第2版"
                                                   f.Button1.PerformClick()
                                               End Sub))
                ' The stub copies T_PROJECT rows in stored order, so row 0 is the project shown at
                ' index 1 of the combo.
                Assert.Equal("第2版", DtFile.Tables("T_PROJECT").Rows(0)("PROJECT_DETAIL"))
            End Sub)
    End Sub

    <Fact>
    Public Sub DirectoryInfoSavesAddsAChildAndSetsMembers()
        Run(Sub()
                Dim win As FormWin = Login("admin", "admin123")
                ClickNode(win, "議事録")
                Answer(Sub() win.btDirectory.PerformClick(),
                       Use(Of FormDirectoryInfo)(Sub(f)
                                                     Assert.Equal("議事録", f.txtDirName.Text)
                                                     f.txtDescription.Text = "会議の記録"
                                                     f.Button1.PerformClick()
                                                 End Sub))
                ' The reloaded DtFile carries the new description, which shows the save reached
                ' the server.
                Assert.Equal("会議の記録", DtFile.Tables("T_DIRECTORY").Select("DIR_NAME = '議事録'")(0)("DIR_DESCRIPTION"))
                win.ComboBox1.SelectedIndex = 1
                ClickNode(win, "議事録")

                Answer(Sub() win.btDirectory.PerformClick(),
                       Use(Of FormDirectoryInfo)(Sub(f)
                                                     f.CheckedListBox1.SetItemChecked(f.CheckedListBox1.Items.IndexOf("利用 花子"), True)
                                                     f.Button3.PerformClick()
                                                     f.Button2.PerformClick()
                                                     f.txtDirName.Text = "2026年"
                                                     f.Button1.PerformClick()
                                                 End Sub))
                Dim minutes As TreeNode = win.TreeView1.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "議事録")
                Assert.Contains("2026年", minutes.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                ' The node's Name holds the DIR_ID of 議事録; the stub sets flg to "1" for each
                ' account that has a T_MEMBER row for that directory.
                Dim members As DataTable = ws.GetDirAccount(minutes.Name).Tables("T_DIR_ACCOUNT")
                Assert.Equal("1", members.Select("USER_ID = 'user'")(0)("flg"))
            End Sub)
    End Sub

    <Fact>
    Public Sub AdminAddsATopDirectory()
        Run(Sub()
                Dim win As FormWin = Login("admin", "admin123")
                Answer(Sub() win.btTopDir.PerformClick(),
                       Use(Of FormDirectoryInfo)(Sub(f)
                                                     f.Button3.PerformClick()
                                                     f.txtDirName.Text = "共有"
                                                     f.Button1.PerformClick()
                                                 End Sub))
                ' Given pid "0", the stub's SetDirectory puts the new directory in the first
                ' project and makes its creator a member.
                Assert.Contains("共有", win.TreeView1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub AdminAddsAUserWhoCanLogInAndDeletesThem()
        Run(Sub()
                Dim win As FormWin = Login("admin", "admin123")
                Answer(Sub() win.btUser.PerformClick(),
                       Use(Of FormUserInfo)(Sub(f)
                                                f.txtName.Text = "taro"
                                                f.txtPass.Text = "taro123"
                                                f.txtName1.Text = "山田"
                                                f.txtName2.Text = "太郎"
                                                f.rbUser.Checked = True
                                                Answer(Sub() f.btSetup.PerformClick(), Says("正常に登録しました！"))
                                            End Sub))
                win.Close()
                win = Login("taro", "taro123")
                ' The stub's SetAccount joins the two name parts with a space and stores an MD5
                ' hex of the password, which must equal what Cryption.MDString sends at login, or
                ' this login fails.
                Assert.Equal("山田 太郎", UserName)
                ' The account was created with rbUser, and FlgAdmin is true only for ROLE "2".
                Assert.False(FlgAdmin)
                win.Close()

                win = Login("admin", "admin123")
                Answer(Sub() win.btUser.PerformClick(),
                       Use(Of FormUserInfo)(Sub(f)
                                                f.ComboBox1.SelectedIndex = f.ComboBox1.Items.IndexOf("山田 太郎")
                                                f.btDel.PerformClick()
                                                ' The stub's DelAccount removes the account together
                                                ' with its directory memberships, and the list is
                                                ' expected to drop the name.
                                                Assert.DoesNotContain("山田 太郎", f.ComboBox1.Items.Cast(Of String))
                                                f.Close()
                                            End Sub))
            End Sub)
    End Sub

    <Fact>
    Public Sub AdminOpensTheManagementPage()
        Run(Sub()
                Dim win As FormWin = Login("admin", "admin123")
                Dim before As DataSet = DtFile
                Answer(Sub() win.btWebform.PerformClick(),
                       Use(Of FormWeb)(Sub(f) f.Close()))
                ' A different DtFile object means the main window fetched its data again after the
                ' management page closed.
                Assert.NotSame(before, DtFile)
            End Sub)
    End Sub

    <Fact>
    Public Sub SiteInfoShowsTheLicenceAndSavesChanges()
        Run(Sub()
                Dim win As FormWin = Login("admin", "admin123")
                Answer(Sub() win.サイト情報ToolStripMenuItem.PerformClick(),
                       Use(Of FormOrganization)(Sub(f)
                                                    Assert.Equal("フェンノ商事", f.txtOrgName.Text)
                                                    ' The stub's GetCompanyInfo leaves START_DATE out of
                                                    ' its answer, so this date matches the login's
                                                    ' dtStart.
                                                    Assert.Equal("2026年04月01日", f.lblStart.Text)
                                                    Assert.Equal("2027年10月01日", f.lblEnd.Text)
                                                    f.txtAddr3.Text = "フェンノビル4F"
                                                    Answer(Sub() f.Button3.PerformClick(), Says("組織情報を更新しました。"))
                                                    f.Close()
                                                End Sub))
                Answer(Sub() win.サイト情報ToolStripMenuItem.PerformClick(),
                       Use(Of FormOrganization)(Sub(f)
                                                    ' The second opening reads the address back from the
                                                    ' server, which SetCompanyInfo wrote and saved.
                                                    Assert.Equal("フェンノビル4F", f.txtAddr3.Text)
                                                    f.Close()
                                                End Sub))
            End Sub)
    End Sub

    <Fact>
    Public Sub LogOffEndsTheSessionAndALaterCheckClosesTheWindow()
        Run(Sub()
                Dim win As FormWin = Login("admin", "admin123")
                win.Button1.PerformClick()
                Assert.True(win.IsDisposed)
                ' FormWin_FormClosed shows the login window again once FormWin closes.
                Assert.True(LoginWindow.Visible)
                ' A non-empty answer means the logout cleared the stub session's user.
                Assert.NotEqual("", ws.GetSession())

                win = Login("admin", "admin123")
                ' Logging out through the proxy, behind the window's back, leaves FormWin open
                ' with a dead session; its next action must notice that, report it and close.
                ws.ExUserLogout(mac_address)
                Answer(Sub() win.btFileInfo.PerformClick(), Says("セッションが切断されています"))
                Assert.True(win.IsDisposed)
            End Sub)
    End Sub
End Class
