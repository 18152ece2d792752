' Main window of the client. It shows projects in a combo box, their directories in a tree and a
' directory's files in a list, and it uploads, downloads, deletes and describes files through two
' web services. Every view is drawn from the data set ModuleCommon.DtFile, which ws.GetFileData
' returns and which several handlers reload after changes. The shared ModuleCommon.ProjectId,
' DirectoryId and FileId hold the current selection that the service calls use. Uploads split a
' file into encrypted chunks stored through wsf under a new GUID plus chunk index, then register
' the file with ws; downloads fetch those chunks in index order and join them.
Imports System.IO

Public Class FormWin
    ''' <summary>
    ''' Proxy for the file-server service that stores and returns the encrypted chunks; it is
    ''' created and given its URL in FormWin_Load, so every handler that uses it depends on the form
    ''' having loaded.
    ''' </summary>
    Dim wsf As FennoNex.WsFile.WsCom
    ''' <summary>
    ''' Tree path of the directory the user last selected, kept so the file selection handler can
    ''' show it followed by the file name.
    ''' </summary>
    Dim FullPath As String
    ''' <summary>
    ''' Bytes already stored, as last read by BarSet from the FILELENGTH table; FileUpdate adds the
    ''' new file's length to it for the capacity check, so BarSet must run after each reload of
    ''' DtFile.
    ''' </summary>
    Dim iFileNow As Integer
    ''' <summary>
    ''' Comparer shared with ListView1; ListView1_ColumnClick changes its column before each sort.
    ''' </summary>
    Dim listViewItemSorter As ListViewItemComparer

    'ファイル登録は、ファイルをを読み込みファイル分割をして1000KBづつcloudserverに登録します。
    'その後登録時に分割したファイル数をcloudfileサーバーに登録します。
    Private Sub btFileUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFileUp.Click
        Dim strStatus As String
        Dim FileName As String
        Dim strPath As String

        ' A non-empty result from GetSession is treated as a lost session: the user is told and
        ' the form closes without uploading.
        If ws.GetSession <> "" Then
            MessageBox.Show("セッションが切断されています。ログインしてください", "Session Error")
            Me.Close()
            Exit Sub
        End If

        ' Uploads go into the current directory, so one must have been chosen in the tree first.
        If ModuleCommon.DirectoryId = "" Then
            MessageBox.Show("ディレクトリが選択されていません。ディレクトリを選択してください", "Directory Error")
            Exit Sub
        End If

        ProgressBar1.Visible = True

        With OpenFileDialog1
            .CheckFileExists = True
            .RestoreDirectory = True
            .Filter = "WMVファイル(*.wmv)|*.wmv|すべてのファイル(*.*)|*.*"
            ' FilterIndex is 1-based, so 2 opens the dialog on the all-files filter rather than
            ' the WMV one.
            .FilterIndex = 2

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                strPath = .FileName
            Else
                MessageBox.Show("ファイルを指定してください", "Error")
                ProgressBar1.Visible = False
                Exit Sub
            End If
        End With
        FileName = System.IO.Path.GetFileName(strPath) 'ファイル名を取得する
        strPath = System.IO.Path.GetFullPath(strPath)   'パスを取得する

        ' The chunk size is given in KB; FileUpdate multiplies it by 1024, so each chunk holds
        ' 1,024,000 bytes before encryption.
        strStatus = FileUpdate(strPath, FileName, 1000)

        ' Only an empty status means both the chunks and the file record were stored; the data set
        ' is then reloaded so the usage bar and the file list include the new file.
        If strStatus = "" Then
            ModuleCommon.DtFile = ws.GetFileData(ModuleCommon.ProjectId, ModuleCommon.DirectoryId, ModuleCommon.FileId)
            BarSet()
            ListViewSet(ModuleCommon.DirectoryId)
        ElseIf strStatus = "FileOver" Then
            MsgBox("ファイルサーバーの容量制限です。", MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.SystemModal, "FennoNex (確認)")
        Else
            MsgBox("ファイル登録でエラーが発生しました。" & strStatus, MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.SystemModal, "FennoNex (確認)")
        End If

        ProgressBar1.Visible = False

    End Sub

    'ファイル登録時の実態　
    Private Function FileUpdate(ByVal fPath As String, ByVal fName As String, ByVal iSize As Integer) As String

        ' Returns "" on success, "FileOver" when the file would pass the disk limit, or "Error:"
        ' followed by the exception text. Each chunk goes to wsf.SaveFileToOrg under fGuid plus
        ' its index, and only after all of them succeed is the file recorded with ws.SetFileData,
        ' giving the GUID, name, length and chunk count that btFileRead_Click later uses to fetch
        ' the chunks.
        Dim strStatus As String
        ' A new GUID per upload keeps the chunk keys of different uploads apart, even for the same
        ' file name.
        Dim fGuid As String = System.Guid.NewGuid.ToString
        Dim writeBuf As Byte()
        Dim iRead As Integer 'データ書込み用ポインタ
        Dim iCnt As Integer
        Dim fs As System.IO.FileStream
        Dim lFileLen As Integer
        '一度に読み込む（書き込む）バイト数 REP用
        Dim lReadLen As Integer
        Dim iRetLen As Integer
        Dim dtNow As String
        Dim iLast As Integer
        Dim readBuf As Byte()
        Dim ndNow As Long
        Dim ndMax As Long

        Try
            fs = New System.IO.FileStream(fPath, IO.FileMode.Open, System.IO.FileAccess.Read)
            lFileLen = fs.Length()

            'ハードディスク容量までファイルを書き込む
            If ((lFileLen + iFileNow) / 1000000) > ModuleCommon.iDiskNo Then
                strStatus = "FileOver"
                Return strStatus
            End If

            ' Example: 1000 becomes 1,024,000 bytes, so a 2,500,000-byte file is sent as chunks of
            ' 1,024,000, 1,024,000 and 452,000 bytes, keyed fGuid plus 0, 1 and 2, and iCnt ends
            ' at 3.
            iSize = iSize * 1024
            lReadLen = lFileLen
            iRead = 0
            iCnt = 0

            '1000KB単位で書き込む
            ProgressBar1.Maximum = 100
            ProgressBar1.Value = 0
            ' lReadLen counts the bytes not yet sent; an empty file skips the loop and is
            ' registered with zero chunks.
            Do While lReadLen > 0
                ' iLast is the highest buffer index, so the last chunk is sized to what remains
                ' rather than to a full chunk.
                If lReadLen > iSize Then
                    iLast = iSize - 1
                Else
                    iLast = lReadLen - 1
                End If
                ReDim readBuf(iLast)
                'ファイル読み込み
                fs.Seek(iRead, IO.SeekOrigin.Begin)
                iRetLen = fs.Read(readBuf, 0, iLast + 1)
                ' Each chunk is encrypted on its own, so the download decrypts chunk by chunk with
                ' ModuleCommon.DecryptByte.
                writeBuf = ModuleCommon.EncryptByte(readBuf)
                iRead += iRetLen
                lReadLen -= iRetLen
                '日時を暗号化
                dtNow = Cryption.EncryptString(Now.ToString, ModuleCommon.OrgID)
                strStatus = wsf.SaveFileToOrg(writeBuf, fGuid & iCnt.ToString, ModuleCommon.OrgID, dtNow)
                ' Any non-empty reply aborts the upload through the Catch; chunks already stored
                ' stay on the server and no file record is made.
                If strStatus <> "" Then
                    Throw New Exception("ファイルサーバーへの書き込みに失敗しました！" & strStatus)

                End If
                readBuf = Nothing
                iCnt += 1
                ' Progress is worked out in thousands of bytes. For the three chunks above, after
                ' the first, 1024 * 100 \ 2500 gives 40. ndMax is zero for files under 1000 bytes,
                ' and then the bar is left as it is.
                ndNow = iRead \ 1000
                ndMax = lFileLen \ 1000
                If ndMax > 0 Then
                    ProgressBar1.Value = ndNow * 100 \ ndMax
                End If
            Loop

            ' サーバーにファイル登録()
            strStatus = ModuleCommon.ws.SetFileData(ModuleCommon.ProjectId, ModuleCommon.DirectoryId, fGuid, fName, lFileLen, iCnt)
            If strStatus <> "" Then
                Throw New Exception("FennoNexサーバーへの登録に失敗しました！" & strStatus)

            End If
            Return strStatus

        Catch ex As Exception
            ' ToString includes the exception type and stack trace, and the caller shows this text
            ' after its own message.
            Return "Error:" & ex.ToString

        Finally
            ' Runs on every return path, the early FileOver return included, so the source file is
            ' closed either way.
            If fs IsNot Nothing Then
                fs.Close()
            End If
        End Try

    End Function
    Private Sub FileRead()
        Dim WriteBuf() As Byte
        Dim ReadBuf() As Byte
        Dim iRead As Integer 'データ書込み用ポインタ
        Dim iCnt As Integer
        Dim sPath As String
        Dim fs As System.IO.FileStream
        Dim lFileLen As Integer
        Dim lTempFileLen As Integer
        Dim iRetLen As Integer

        sPath = "test.bin"

        fs = New System.IO.FileStream(sPath, IO.FileMode.Open, System.IO.FileAccess.Read)
        lFileLen = fs.Length()
        ReDim ReadBuf(lFileLen - 1)
        lTempFileLen = lFileLen
        iRead = 0

        Do While lTempFileLen > 0
            iRetLen = fs.Read(ReadBuf, iRead, System.Math.Min(1024, lTempFileLen))
            iRead += iRetLen
            lTempFileLen -= iRetLen
        Loop

    End Sub
    'ファイル読込より
    'FILE_DIR、FILE_ID( ｶﾗﾑ一致）を検索する
    '次に、各FILE_NOでサーバーから読み込み逐次ファイル保存 
    Private Sub btFileRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFileRead.Click
        ' Downloads need a file chosen in the list, which is what sets ModuleCommon.FileId.
        If ModuleCommon.FileId = "" Then
            MsgBox("ファイルを選択してください!", MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.SystemModal, "FennoNex (確認)")
            Exit Sub
        End If
        ProgressBar1.Visible = True

        ' When several rows match, the loop below keeps the values of the last one.
        Dim dRows As DataRow() = ModuleCommon.DtFile.Tables("T_DIR_FILE").Select("FILE_ID like '" & ModuleCommon.FileId & "'")
        '1流暗号化の場合は、ファイル番号（FILE_NO）が1つ置きに大きくなる、２流暗号化の場合は
        'FILE_NO は2つ置きに大きくなる
        Dim iCnt As Integer
        Dim iLen As Integer
        Dim iTotal As Integer
        Dim byteBuf As Byte()
        Dim ReadBuf() As Byte
        Dim FileName As String = ""
        Dim fId As String = ""
        Dim fPath As String
        Dim fNumber As Integer

        If ws.GetSession <> "" Then
            MessageBox.Show("セッションが切断されています。ログインしてください", "Session Error")
            Me.Close()
            Exit Sub
        End If

        'FILE_ID,IDF_NO,FILE_LENGHで抽出
        For i As Integer = 0 To dRows.Length - 1
            FileName = dRows(i)("FILE_NAME").ToString
            fId = dRows(i)("FILE_ID").ToString
            ' FILE_NO is used as the number of stored chunks, which are fetched with keys FILE_ID
            ' plus 0 up to FILE_NO minus 1.
            fNumber = dRows(i)("FILE_NO")
        Next
        ' Here the bar counts chunks, one step per chunk written.
        ProgressBar1.Maximum = fNumber
        ProgressBar1.Value = 0

        With OpenFileDialogRead
            ' CheckFileExists is off because the user picks where to save; the dialog starts with
            ' the stored file name.
            .CheckFileExists = False
            .RestoreDirectory = True
            .Filter = "すべてのファイル(*.*)|*.*"
            .FilterIndex = 2
            .FileName = FileName
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                fPath = .FileName
            Else
                MessageBox.Show("ファイルを指定してください", "Error")
                ProgressBar1.Visible = False
                Exit Sub
            End If
        End With
        FileName = System.IO.Path.GetFileName(fPath)
        fPath = System.IO.Path.GetFullPath(fPath)   'パスを取得する

        ' iTotal sums the decrypted chunk lengths and is reported through SetFileRead as the size
        ' read.
        iTotal = 0 '読み込んだデータの長さ

        Dim fs2 As System.IO.FileStream
        ' FileMode.Create replaces any existing file at the chosen path.
        fs2 = New System.IO.FileStream(fPath, System.IO.FileMode.Create, System.IO.FileAccess.Write)

        Try
            ' A file stored as a single chunk is fetched from key 0, and Exit Try skips the loop;
            ' Finally still runs.
            If fNumber = 1 Then
                byteBuf = wsf.GetFileFromOrg(fId & "0", ModuleCommon.OrgID)
                ReadBuf = ModuleCommon.DecryptByte(byteBuf, 1000)
                ' ファイル書込み
                iLen = ReadBuf.Length
                iTotal += iLen
                fs2.Write(ReadBuf, 0, iLen)
                ProgressBar1.Value = fNumber
                Exit Try
            End If
            ' Chunks are written in index order, since the file is their concatenation. After this
            ' loop a VB For counter stands one past its end, so the fetch below uses fNumber minus
            ' 1. Example: FILE_NO 3 fetches chunks 0 and 1 here and chunk 2 after the loop.
            For iCnt = 0 To fNumber - 2
                byteBuf = wsf.GetFileFromOrg(fId & iCnt.ToString, ModuleCommon.OrgID)
                ReadBuf = ModuleCommon.DecryptByte(byteBuf, 1000)
                ' ファイル書込み
                iLen = ReadBuf.Length
                iTotal += iLen
                fs2.Write(ReadBuf, 0, iLen)
                ProgressBar1.Value = iCnt + 1
            Next
            byteBuf = wsf.GetFileFromOrg(fId & iCnt.ToString, ModuleCommon.OrgID)
            ReadBuf = ModuleCommon.DecryptByte(byteBuf, 1000)
            ' ファイル書込み
            iLen = ReadBuf.Length
            iTotal += iLen
            fs2.Write(ReadBuf, 0, iLen)
            ProgressBar1.Value = iCnt + 1

        Catch ex As Exception
            ' A chunk that can't be fetched leaves no partial file behind and is not recorded as read.
            fs2.Close()
            System.IO.File.Delete(fPath)
            ProgressBar1.Visible = False
            MsgBox("ファイル読込でエラーが発生しました。" & ex.Message, MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.SystemModal, "FennoNex (確認)")
            Exit Sub
        Finally
            If Not fs2 Is Nothing Then
                fs2.Dispose()
            End If
        End Try

        ' Reached only when every chunk was written; the read is recorded under the name the user
        ' saved as, with the byte count iTotal.
        ws.SetFileRead(ModuleCommon.ProjectId, ModuleCommon.DirectoryId, fId, FileName, iTotal)
        ProgressBar1.Visible = False
    End Sub

    Private Sub FormWin_Disposed(ByVal sender As Object, _
                                 ByVal e As EventArgs) Handles Me.Disposed
        ' Disposing the window, however it happens, logs the user off.
        FormUserLogin.LogOff()

    End Sub

    Private Sub FormWin_Load(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strPath As String

        lblStatus.Text = ""
        ' The file-server URL is built from ModuleCommon.ExData, so that value must be set before
        ' the form loads.
        wsf = New WsFile.WsCom
        strPath = ModuleCommon.ExData & "/Mxuser/WsCom.asmx"
        wsf.Url = strPath

        lblDirPath.Text = ""
        ' All selections start empty, so the first data set is fetched with no project, directory
        ' or file, and CreateNode builds the tree from the per-user directory table T_DIR_USER.
        ModuleCommon.ProjectId = ""
        ModuleCommon.DirectoryId = ""
        ModuleCommon.FileId = ""

        'ファイルデータセット取得
        ModuleCommon.DtFile = ws.GetFileData(ModuleCommon.ProjectId, ModuleCommon.DirectoryId, ModuleCommon.FileId)

        ' BarSet also sets iFileNow, which the upload capacity check needs.
        BarSet()    'バー設定

        'ツリービュー設定
        DataToTreeView()

        'プログレスバー設定
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100
        ProgressBar1.Value = 0
        ProgressBar1.Step = 1


        'プログレスバー設定
        ProgressBarDisk.Minimum = 0
        ProgressBarDisk.Maximum = 100
        ProgressBarDisk.Step = 1


        'リストビュー設定

        ListView1.Clear()
        ListView1.Columns.Add("ファイル名", 150)
        ListView1.Columns.Add("サイズ", 60)
        ListView1.Columns.Add("更新者", 80)
        ListView1.Columns.Add("更新日", 150)
        ListView1.Columns.Add("ID", 250)
        ListView1.View = View.Details
        'ColumnClickイベントハンドラを追加
        AddHandler ListView1.ColumnClick, _
            New ColumnClickEventHandler(AddressOf ListView1_ColumnClick)
        'ソート時に使うIComparerオブジェクトを作成
        listViewItemSorter = New ListViewItemComparer()
        '各列の並び替え方法を変更するならここで行う
        listViewItemSorter.ColumnModes = New ListViewItemComparer.ComparerMode() { _
                ListViewItemComparer.ComparerMode.String, _
                ListViewItemComparer.ComparerMode.Integer, _
                ListViewItemComparer.ComparerMode.String, _
                ListViewItemComparer.ComparerMode.DateTime _
            }
        ListView1.ListViewItemSorter = listViewItemSorter

        ' DataToTreeView and DataToComboBox put DirectoryId back, so the check below sees the
        ' user's selection, none at load.
        DataToComboBox()
        'FileView更新
        If ModuleCommon.DirectoryId <> "" Then
            ListViewSet(ModuleCommon.DirectoryId)
        End If
        ' The admin-only buttons are shown only to admins, and each of their handlers checks
        ' FlgAdmin again.
        If ModuleCommon.FlgAdmin = True Then
            btTopDir.Visible = True
            btUser.Visible = True
            btWebform.Visible = True
        Else
            btTopDir.Visible = False
            btUser.Visible = False
            btWebform.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Points the shared comparer at the clicked column and re-sorts ListView1 with it.
    ''' </summary>
    Private Sub ListView1_ColumnClick(ByVal sender As Object, _
        ByVal e As ColumnClickEventArgs)

            '列をクリックしたときは、その列をソートする
            listViewItemSorter.Column = e.Column
            'ソートする
            ListView1.Sort()
    End Sub

    'データ使用率バー
    Private Sub BarSet()
        ' Reads the total stored bytes from the first row of the FILELENGTH table, treats an empty
        ' value as 0, keeps the total in iFileNow and shows usage against ModuleCommon.iDiskNo.
        Dim iTotal As Integer

        Dim strNodata As String
        strNodata = ModuleCommon.DtFile.Tables("FILELENGTH").Rows(0)("FILELENGTH").ToString
        If strNodata = "" Then
            strNodata = "0"
        End If
        iTotal = CInt(strNodata)
        iFileNow = iTotal
        ' Example: 50,000,000 bytes with iDiskNo 100 show 50 against 100MB.
        lblDisk.Text = "容量:" & (iTotal / 1000000).ToString("#.") & "/" & ModuleCommon.iDiskNo.ToString & "MB"

        ' In VB, / binds tighter than \, so this is (bytes / 10000) \ iDiskNo, the percentage of
        ' the limit; the example above gives 5000 \ 100 = 50.
        ProgressBarDisk.Value = iTotal / 10000 \ ModuleCommon.iDiskNo
    End Sub
    'ツリービューの表示
    Private Sub DataToTreeView()
        ' CreateNode overwrites DirectoryId as it walks, so the user's choice is put back after it.
        Dim strDirId As String = ModuleCommon.DirectoryId
        ' The tree is rebuilt from ModuleCommon.DtFile as it stands, starting from the directories
        ' whose parent is "0"; a failure is shown in lblStatus instead of being raised.
        Try
            TreeView1.Nodes.Clear()

            ' RootNode
            CreateNode("0", TreeView1.Nodes)

        Catch ex As Exception
            lblStatus.Text = "エラーが発生しました！" & ex.Message
        End Try
        ModuleCommon.DirectoryId = strDirId

    End Sub

    'プロジェクト選択コンボボックスの表示
    Private Sub DataToComboBox()
        ' Item 0 is the prompt, so project row i sits at index i + 1; iSel selects the current
        ' project, or the prompt when ProjectId matches none.
        Dim dr As DataRow
        Dim i As Integer
        Dim strDirId As String
        Dim iSel As Integer = 0

        ComboBox1.Items.Clear()
        ComboBox1.Items.Insert(0, "プロジェクトを選択してください(簡単モード)")
        For i = 0 To ModuleCommon.DtFile.Tables("T_PROJECT").Rows.Count - 1
            dr = ModuleCommon.DtFile.Tables("T_PROJECT").Rows(i)
            ComboBox1.Items.Insert(i + 1, dr("PROJECT_NAME").ToString)
            If dr("PROJECT_ID").ToString = ModuleCommon.ProjectId Then iSel = i + 1
        Next
        strDirId = ModuleCommon.DirectoryId
        Dim strLabel As String = lblDirPath.Text
        ' Setting SelectedIndex raises ComboBox1_SelectedIndexChanged, which chooses the current
        ' project again or, for the prompt, clears DirectoryId and ProjectId, so DirectoryId and
        ' its path label are saved before and restored after it.
        ComboBox1.SelectedIndex = iSel
        ModuleCommon.DirectoryId = strDirId
        lblDirPath.Text = strLabel
    End Sub

    'ツリー構造の作成
    Private Sub CreateNode(ByVal parent As String, ByVal nodes As TreeNodeCollection)
        ' Builds the tree depth first: each directory whose parent is the given id gets its
        ' children before it joins nodes. With no project it reads T_DIR_USER; with a project it
        ' reads T_DIRECTORY and keeps only that project's rows, and rows of other projects are
        ' dropped without visiting their subtrees.
        Dim Rows() As DataRow
        Dim treeNode As TreeNode
        Dim pId As String
        Dim i As Integer

        If ModuleCommon.ProjectId = "" Then
            Rows = ModuleCommon.DtFile.Tables("T_DIR_USER").Select("PARENT_DIR_ID like '" & parent & "'")
        Else
            Rows = ModuleCommon.DtFile.Tables("T_DIRECTORY").Select("PARENT_DIR_ID like '" & parent & "'")
        End If
        For i = 0 To Rows.Length - 1
            treeNode = New TreeNode()
            treeNode.Text = Rows(i)("DIR_NAME").ToString
            treeNode.Name = Rows(i)("DIR_ID").ToString
            ' DirectoryId is overwritten with every node visited; DataToTreeView restores the
            ' user's selection after the build.
            ModuleCommon.DirectoryId = treeNode.Name
            If ModuleCommon.ProjectId <> "" Then
                pId = Rows(i)("PROJECT_ID").ToString
                If pId = ModuleCommon.ProjectId Then
                    CreateNode(Rows(i)("DIR_ID").ToString, treeNode.Nodes)
                    nodes.Add(treeNode)
                End If
            Else
                CreateNode(Rows(i)("DIR_ID").ToString, treeNode.Nodes)
                nodes.Add(treeNode)
            End If
        Next
    End Sub

    'ディレクトリの選択
    'クリックされたのがデータディレクトリであるならばディレクトリIdを記入
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, _
                                      ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Dim strDirId As String

        ' Unknown is the action for selections made by code, so only user selections change the
        ' current directory. The tree selects its first node itself when it takes the focus; that
        ' selection is undone, so a click on that node is a new selection.
        If e.Action = TreeViewAction.Unknown Then
            TreeView1.SelectedNode = Nothing
            Exit Sub
        End If

        ' The node's Name holds the DIR_ID set in CreateNode, while FullPath joins the displayed
        ' names.
        strDirId = e.Node.Name

        ModuleCommon.DirectoryId = strDirId
        FullPath = e.Node.FullPath
        lblDirPath.Text = FullPath
        'FileView更新
        ListViewSet(strDirId)

    End Sub

    Private Sub ListViewSet(ByVal dirid As String)
        ' Shows one directory's files from the cached T_DIR_FILE table; Clear removes the columns
        ' too, so they are added again in the order the selection handler reads them.
        Dim Rows() As DataRow
        'リストビュー設定
        Rows = ModuleCommon.DtFile.Tables("T_DIR_FILE").Select("DIR_ID like '" & dirid & "'")

        ListView1.Clear()
        ListView1.Columns.Add("ファイル名", 150)
        ListView1.Columns.Add("サイズ", 60)
        ListView1.Columns.Add("更新者", 80)
        ListView1.Columns.Add("更新日", 150)
        ListView1.Columns.Add("ID", 250)
        For i As Integer = 0 To Rows.Length - 1
            Dim strFileName As String = Rows(i)("FILE_NAME").ToString
            'リストビューアイテムを作成する
            Dim item As New ListViewItem(strFileName)
            'リストビューサブアイテムを追加する
            item.SubItems.Add(Rows(i)("FILE_LENGTH").ToString)
            item.SubItems.Add(Rows(i)("CREATE_USER_NAME").ToString)
            item.SubItems.Add(Rows(i)("CREATE_DATE").ToString)
            item.SubItems.Add(Rows(i)("FILE_ID").ToString)

            'ListView1にリストビューアイテムを追加する
            ListView1.Items.Add(item)
        Next
    End Sub
    'ファイル選択（列順番も考慮）
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        Dim lc As ListView.SelectedListViewItemCollection
        Dim item As ListViewItem
        Dim strFileId As String = ""
        Dim strFileName As String = ""

        lc = ListView1.SelectedItems

        For Each item In lc
            ' SubItems(4) is the ID column in the order ListViewSet adds them; with nothing
            ' selected strFileId stays "" and the file selection is cleared, and with several
            ' selected the last one wins.
            strFileId = item.SubItems(4).Text
            strFileName = item.SubItems(0).Text
        Next

        '現在選択しているファイルID
        ModuleCommon.FileId = strFileId
        ' FullPath comes from the last tree selection; with no file selected the label ends with
        ' the separator.
        lblDirPath.Text = FullPath & "\" & strFileName

    End Sub
    'ログオフ
    Private Sub 閉じるToolStripMenuItem_Click(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) Handles 閉じるToolStripMenuItem.Click
        FormUserLogin.LogOff()
        Me.Close()
    End Sub
    'クラウドFileServer内のデータ削除(実際にはフラグを立てる）
    Private Sub btDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDelete.Click
        ' Same session rule as the other handlers: a non-empty GetSession result closes the form.
        If ws.GetSession <> "" Then
            MessageBox.Show("セッションが切断されています。ログインしてください", "Session Error")
            Me.Close()
            Exit Sub
        End If
        If ModuleCommon.FileId = "" Then
            MsgBox("ファイルを選択してください!", MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.SystemModal, "FennoNex (確認)")
            Exit Sub
        End If
        Dim Rows() As DataRow
        ' With several matching rows, the last one's id and FILE_NO are used.
        Rows = ModuleCommon.DtFile.Tables("T_DIR_FILE").Select("FILE_ID like '" & ModuleCommon.FileId & "'")
        Dim strStatus As String
        Dim fId As String = ""
        Dim fNumber As Integer

        For i As Integer = 0 To Rows.Length - 1
            fId = Rows(i)("FILE_ID").ToString
            fNumber = Rows(i)("FILE_NO")
        Next
        ' fId stays empty when no row matches, and then nothing happens.
        If fId <> "" Then
            'サーバーのファイルを削除
            strStatus = wsf.DeleteFileFromOrg(fId, fNumber, ModuleCommon.OrgID)
            If strStatus = "" Then
                'データベースのデータを削除(フラグを立てる）
                strStatus = ws.DeleteFileData(ModuleCommon.ProjectId, ModuleCommon.DirectoryId, fId)
                If strStatus = "" Then
                    'データファイルセットを取得しなおす
                    ModuleCommon.DtFile = ws.GetFileData(ModuleCommon.ProjectId, ModuleCommon.DirectoryId, ModuleCommon.FileId)
                    'バーを設定しなおす
                    BarSet()
                    'リストビューを設定し直す
                    ListViewSet(ModuleCommon.DirectoryId)
                    MsgBox("ファイルは正常に削除されました。")
                Else
                    MsgBox("ファイル削除2でエラーがおきました。")
                End If
            Else
                MsgBox("ファイル削除1でエラーがおきました。")
            End If
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim dr As DataRow
        Dim rsel As Integer

        ' Index 0 is the prompt, so rsel is the T_PROJECT row. Choosing the prompt clears project
        ' and directory and shows the per-user tree with an empty list.
        rsel = ComboBox1.SelectedIndex - 1
        If rsel = -1 Then
            ModuleCommon.DirectoryId = ""
            ModuleCommon.ProjectId = ""
            DataToTreeView()
            ListView1.Items.Clear()
            lblDirPath.Text = ""
        Else
            dr = ModuleCommon.DtFile.Tables("T_PROJECT").Rows(rsel)
            ModuleCommon.ProjectId = dr("PROJECT_ID").ToString
            'ツリービュー設定
            DataToTreeView()
            ' A newly chosen project clears the path label, while DataToTreeView puts DirectoryId
            ' back as it was.
            lblDirPath.Text = ""
        End If


    End Sub

    Private Sub 管理フォームToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 管理フォームToolStripMenuItem.Click
        ' Menu entries go through PerformClick so the button's own checks apply; for non-admins
        ' btWebform is hidden, and PerformClick on a hidden button does nothing.
        btWebform.PerformClick()
    End Sub

    Private Sub ファイル読込みToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ファイル読込みToolStripMenuItem.Click
        btFileRead.PerformClick()
    End Sub

    Private Sub ファイル削除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ファイル削除ToolStripMenuItem.Click
        btDelete.PerformClick()
    End Sub

    Private Sub ファイル登録ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ファイル登録ToolStripMenuItem.Click
        btFileUp.PerformClick()
    End Sub

    Private Sub btWebform_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btWebform.Click
        If ws.GetSession <> "" Then
            MessageBox.Show("セッションが切断されています。ログインしてください", "Session Error")
            Me.Close()
            Exit Sub
        End If
        If ModuleCommon.FlgAdmin = True Then

            Dim f As New FormWeb
            f.ShowDialog()

            'ファイルデータセット取得
            ModuleCommon.DtFile = ws.GetFileData(ModuleCommon.ProjectId, ModuleCommon.DirectoryId, ModuleCommon.FileId)
            'ツリービュー設定
            DataToTreeView()
            'プロジェクトリスト更新
            DataToComboBox()
            'FileView更新
            If ModuleCommon.DirectoryId <> "" Then
                ListViewSet(ModuleCommon.DirectoryId)
            End If
        Else
            MsgBox("管理者権限が必要です！")
        End If



    End Sub

    Private Sub 管理フォームToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub 環境設定ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormLoginHelp.ShowDialog()
    End Sub


    ''' <summary>
    ''' Logs off and closes, like the 閉じる menu entry.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        FormUserLogin.LogOff()
        Me.Close()
    End Sub

    Private Sub サイト情報ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles サイト情報ToolStripMenuItem.Click
        Dim f As New FormOrganization
        f.ShowDialog()

    End Sub

    'ファイル情報更新ウインドウを開く
    Private Sub btFileInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFileInfo.Click
        Dim f As New FormFileInfo
        Dim Rows() As DataRow
        Dim strId As String

        If ws.GetSession <> "" Then
            MessageBox.Show("セッションが切断されています。ログインしてください", "Session Error")
            Me.Close()
            Exit Sub
        End If
        ' Fills the dialog from the selected file's row; with several rows the last one sets the
        ' fields, and with none the dialog opens empty.
        Rows = ModuleCommon.DtFile.Tables("T_DIR_FILE").Select("FILE_ID like '" & ModuleCommon.FileId & "'")

        For i As Integer = 0 To Rows.Length - 1
            f.lblFileName.Text = Rows(i)("FILE_NAME").ToString
            f.lblSize.Text = Rows(i)("FILE_LENGTH").ToString
            f.txtDescription.Text = Rows(i)("FILE_DESCRIPTION").ToString
            f.txtDetail.Text = Rows(i)("FILE_DETAIL").ToString
            f.lblUser.Text = Rows(i)("CREATE_USER_NAME").ToString
            f.lblCreate.Text = Rows(i)("CREATE_DATE").ToString
            strId = Rows(i)("CREATE_USER").ToString
            ' The dialog's Button1 is enabled only for the user who created the file.
            If ModuleCommon.UserId = strId Then
                f.Button1.Enabled = True
            Else
                f.Button1.Enabled = False
            End If
        Next

        f.ShowDialog()
        'プロジェクトリスト更新
        DataToComboBox()
        If ModuleCommon.DirectoryId <> "" Then
            'FileView更新
            ListViewSet(ModuleCommon.DirectoryId)
        End If
    End Sub

    Private Sub btProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btProject.Click
        Dim f As New FormProjectInfo
        Dim Rows() As DataRow
        Dim strId As String

        If ws.GetSession <> "" Then
            MessageBox.Show("セッションが切断されています。ログインしてください", "Session Error")
            Me.Close()
            Exit Sub
        End If
        ' Nothing happens until a project is chosen.
        If ModuleCommon.ProjectId = "" Then
            Exit Sub
        End If

        Rows = ModuleCommon.DtFile.Tables("T_PROJECT").Select("PROJECT_ID like '" & ModuleCommon.ProjectId & "'")

        For i As Integer = 0 To Rows.Length - 1
            f.lblName.Text = Rows(i)("PROJECT_NAME").ToString
            f.txtDescription.Text = Rows(i)("PROJECT_DESCRIPTION").ToString
            f.txtDetail.Text = Rows(i)("PROJECT_DETAIL").ToString
            f.lblCreateUser.Text = Rows(i)("CREATE_USER_NAME").ToString
            f.lblCreateDate.Text = Rows(i)("CREATE_DATE").ToString
            strId = Rows(i)("CREATE_USER").ToString
            ' The dialog's Button1 is enabled only for the user who created the project.
            If ModuleCommon.UserId = strId Then
                f.Button1.Enabled = True
            Else
                f.Button1.Enabled = False
            End If
        Next

        f.ShowDialog()
        'ファイルデータセット取得
        ModuleCommon.DtFile = ws.GetFileData(ModuleCommon.ProjectId, ModuleCommon.DirectoryId, ModuleCommon.FileId)

    End Sub

    Private Sub btDirectory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDirectory.Click
        Dim f As New FormDirectoryInfo

        If ws.GetSession <> "" Then
            MessageBox.Show("セッションが切断されています。ログインしてください", "Session Error")
            Me.Close()
            Exit Sub
        End If
        ' The dialog gets the current directory id, which is empty when none is chosen; btTopDir
        ' always passes an empty id.
        f.strDirId = ModuleCommon.DirectoryId
        f.ShowDialog()

        'ツリービュー入れ替え
        DataToTreeView()

    End Sub

    Private Sub btUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btUser.Click
        If ws.GetSession <> "" Then
            MessageBox.Show("セッションが切断されています。ログインしてください", "Session Error")
            Me.Close()
            Exit Sub
        End If
        If ModuleCommon.FlgAdmin = True Then

            Dim f As New FormUserInfo
            f.ShowDialog()

        Else
            MsgBox("管理者権限が必要です！")
        End If

    End Sub

    Private Sub btTopDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTopDir.Click
        ' Here the admin check comes before the session check, the reverse of the other handlers.
        If ModuleCommon.FlgAdmin = True Then

            Dim f As New FormDirectoryInfo
            If ws.GetSession <> "" Then
                MessageBox.Show("セッションが切断されています。ログインしてください", "Session Error")
                Me.Close()
                Exit Sub
            End If
            f.strDirId = ""
            f.ShowDialog()

            'ツリービュー入れ替え
            DataToTreeView()

        Else
            MsgBox("管理者権限が必要です！")
        End If
    End Sub


    Private Sub ユーザ作成ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ユーザ作成ToolStripMenuItem.Click
        ' Calls the handler directly rather than through PerformClick, so it runs even while
        ' btUser is hidden; btUser_Click still checks FlgAdmin.
        btUser_Click(sender, e)

    End Sub
End Class
