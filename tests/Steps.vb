''' <summary>
''' What a user does on the way to a job: register this terminal, log in, click in the main window.
''' </summary>
Public Module Steps

    ''' <summary>
    ''' Registers org in reg, a registration window the program opened, or else in a new one.
    ''' </summary>
    Public Sub Register(ByVal org As String, ByVal id As String, ByVal password As String, Optional ByVal reg As FormUserReg = Nothing)
        If reg Is Nothing Then
            reg = New FormUserReg
            reg.Show()
        End If
        reg.txtComp.Text = org
        reg.txtId.Text = id
        reg.txtPassword.Text = password
        Answer(Sub() reg.BtOk.PerformClick(), Says("登録が完了しました。"))
    End Sub

    ''' <summary>
    ''' Logs in from the login window of a terminal registered with org (its seed admin registers it).
    ''' </summary>
    Public Function Login(ByVal id As String, ByVal password As String, Optional ByVal org As String = "1001") As FormWin
        If GetSetting("FennoNex", "User", "OrgID", "") <> org Then Register(org, "admin", If(org = "1001", "admin123", "north123"))
        Dim window As FormUserLogin = Global.FennoNex.My.MyProject.Forms.FormUserLogin
        window.Show()
        window.txtId.Text = id
        window.txtPassword.Text = password
        window.BtLogin.PerformClick()
        Return Application.OpenForms.OfType(Of FormWin).Single()
    End Function

    Public Sub ClickNode(ByVal win As FormWin, ByVal path As String)
        Dim nodes As TreeNodeCollection = win.TreeView1.Nodes
        Dim node As TreeNode = Nothing
        For Each name As String In path.Split("\"c)
            node = nodes.Cast(Of TreeNode).First(Function(n) n.Text = name)
            nodes = node.Nodes
        Next
        Raise(win.TreeView1, "OnAfterSelect", New TreeViewEventArgs(node, TreeViewAction.ByMouse))
    End Sub

    Public Sub SelectFile(ByVal win As FormWin, ByVal name As String)
        win.ListView1.Items.Cast(Of ListViewItem).First(Function(i) i.Text = name).Selected = True
    End Sub

    Public Function FileNames(ByVal win As FormWin) As String()
        Return win.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray
    End Function

    Public Function NewFile(ByVal name As String, ByVal size As Integer) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(path)
        path = IO.Path.Combine(path, name)
        Dim bytes(size - 1) As Byte
        Call New Random(size).NextBytes(bytes)
        IO.File.WriteAllBytes(path, bytes)
        Return path
    End Function

    Public Sub Upload(ByVal win As FormWin, ByVal path As String)
        Answer(Sub() win.btFileUp.PerformClick(), PickFile(path))
    End Sub
End Module
