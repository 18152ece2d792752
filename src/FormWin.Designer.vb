<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormWin
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormWin))
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.btFileRead = New System.Windows.Forms.Button
        Me.btFileUp = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ファイルToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ログインToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ファイル読込みToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ファイル登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ファイル削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.閉じるToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ツールToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.管理フォームToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.サイト情報ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ユーザ作成ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btWebform = New System.Windows.Forms.Button
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.lblStatus = New System.Windows.Forms.Label
        Me.btDelete = New System.Windows.Forms.Button
        Me.OpenFileDialogRead = New System.Windows.Forms.OpenFileDialog
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btUser = New System.Windows.Forms.Button
        Me.btTopDir = New System.Windows.Forms.Button
        Me.btProject = New System.Windows.Forms.Button
        Me.btDirectory = New System.Windows.Forms.Button
        Me.btFileInfo = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblDirPath = New System.Windows.Forms.Label
        Me.lblTrans = New System.Windows.Forms.Label
        Me.lblDisk = New System.Windows.Forms.Label
        Me.ProgressBarDisk = New System.Windows.Forms.ProgressBar
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TreeView1
        '
        Me.TreeView1.HideSelection = False
        Me.TreeView1.Location = New System.Drawing.Point(17, 64)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(221, 408)
        Me.TreeView1.TabIndex = 0
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btFileRead
        '
        Me.btFileRead.BackColor = System.Drawing.SystemColors.Control
        Me.btFileRead.Location = New System.Drawing.Point(672, 277)
        Me.btFileRead.Name = "btFileRead"
        Me.btFileRead.Size = New System.Drawing.Size(88, 23)
        Me.btFileRead.TabIndex = 34
        Me.btFileRead.Text = "ファイル読込"
        Me.btFileRead.UseVisualStyleBackColor = False
        '
        'btFileUp
        '
        Me.btFileUp.BackColor = System.Drawing.SystemColors.Control
        Me.btFileUp.Location = New System.Drawing.Point(672, 306)
        Me.btFileUp.Name = "btFileUp"
        Me.btFileUp.Size = New System.Drawing.Size(88, 23)
        Me.btFileUp.TabIndex = 33
        Me.btFileUp.Text = "ファイル登録"
        Me.btFileUp.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルToolStripMenuItem, Me.ツールToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(784, 24)
        Me.MenuStrip1.TabIndex = 37
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ファイルToolStripMenuItem
        '
        Me.ファイルToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ログインToolStripMenuItem, Me.ファイル読込みToolStripMenuItem, Me.ファイル登録ToolStripMenuItem, Me.ファイル削除ToolStripMenuItem, Me.閉じるToolStripMenuItem})
        Me.ファイルToolStripMenuItem.Name = "ファイルToolStripMenuItem"
        Me.ファイルToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
        Me.ファイルToolStripMenuItem.Text = "ファイル"
        '
        'ログインToolStripMenuItem
        '
        Me.ログインToolStripMenuItem.Name = "ログインToolStripMenuItem"
        Me.ログインToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.ログインToolStripMenuItem.Text = "ログイン"
        '
        'ファイル読込みToolStripMenuItem
        '
        Me.ファイル読込みToolStripMenuItem.Name = "ファイル読込みToolStripMenuItem"
        Me.ファイル読込みToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.ファイル読込みToolStripMenuItem.Text = "ファイル読込み"
        '
        'ファイル登録ToolStripMenuItem
        '
        Me.ファイル登録ToolStripMenuItem.Name = "ファイル登録ToolStripMenuItem"
        Me.ファイル登録ToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.ファイル登録ToolStripMenuItem.Text = "ファイル登録"
        '
        'ファイル削除ToolStripMenuItem
        '
        Me.ファイル削除ToolStripMenuItem.Name = "ファイル削除ToolStripMenuItem"
        Me.ファイル削除ToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.ファイル削除ToolStripMenuItem.Text = "ファイル削除"
        '
        '閉じるToolStripMenuItem
        '
        Me.閉じるToolStripMenuItem.Name = "閉じるToolStripMenuItem"
        Me.閉じるToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.閉じるToolStripMenuItem.Text = "閉じる"
        '
        'ツールToolStripMenuItem
        '
        Me.ツールToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.管理フォームToolStripMenuItem, Me.サイト情報ToolStripMenuItem, Me.ユーザ作成ToolStripMenuItem})
        Me.ツールToolStripMenuItem.Name = "ツールToolStripMenuItem"
        Me.ツールToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.ツールToolStripMenuItem.Text = "ツール"
        '
        '管理フォームToolStripMenuItem
        '
        Me.管理フォームToolStripMenuItem.Name = "管理フォームToolStripMenuItem"
        Me.管理フォームToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.管理フォームToolStripMenuItem.Text = "管理フォーム"
        '
        'サイト情報ToolStripMenuItem
        '
        Me.サイト情報ToolStripMenuItem.Name = "サイト情報ToolStripMenuItem"
        Me.サイト情報ToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.サイト情報ToolStripMenuItem.Text = "サイト情報"
        '
        'ユーザ作成ToolStripMenuItem
        '
        Me.ユーザ作成ToolStripMenuItem.Name = "ユーザ作成ToolStripMenuItem"
        Me.ユーザ作成ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ユーザ作成ToolStripMenuItem.Text = "ユーザ情報"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(90, 4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(401, 20)
        Me.ComboBox1.TabIndex = 38
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 12)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "プロジェクト"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 12)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "ディレクトリ"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(257, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 12)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "ファイル"
        '
        'btWebform
        '
        Me.btWebform.BackColor = System.Drawing.SystemColors.Control
        Me.btWebform.Location = New System.Drawing.Point(673, 93)
        Me.btWebform.Name = "btWebform"
        Me.btWebform.Size = New System.Drawing.Size(75, 23)
        Me.btWebform.TabIndex = 42
        Me.btWebform.Text = "管理ページ"
        Me.btWebform.UseVisualStyleBackColor = False
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(259, 64)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(397, 409)
        Me.ListView1.TabIndex = 45
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.ForeColor = System.Drawing.Color.Red
        Me.lblStatus.Location = New System.Drawing.Point(12, 517)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(38, 12)
        Me.lblStatus.TabIndex = 46
        Me.lblStatus.Text = "Label4"
        '
        'btDelete
        '
        Me.btDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btDelete.Location = New System.Drawing.Point(672, 335)
        Me.btDelete.Name = "btDelete"
        Me.btDelete.Size = New System.Drawing.Size(88, 23)
        Me.btDelete.TabIndex = 47
        Me.btDelete.Text = "ファイル削除"
        Me.btDelete.UseVisualStyleBackColor = False
        '
        'OpenFileDialogRead
        '
        Me.OpenFileDialogRead.FileName = "OpenFileDialogRead"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.SystemColors.Control
        Me.ProgressBar1.Location = New System.Drawing.Point(672, 399)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(100, 23)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 48
        Me.ProgressBar1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Azure
        Me.Panel1.Controls.Add(Me.btUser)
        Me.Panel1.Controls.Add(Me.btTopDir)
        Me.Panel1.Controls.Add(Me.btProject)
        Me.Panel1.Controls.Add(Me.btDirectory)
        Me.Panel1.Controls.Add(Me.btFileInfo)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.lblDirPath)
        Me.Panel1.Controls.Add(Me.lblTrans)
        Me.Panel1.Controls.Add(Me.lblDisk)
        Me.Panel1.Controls.Add(Me.ProgressBarDisk)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.ProgressBar1)
        Me.Panel1.Controls.Add(Me.btDelete)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btFileUp)
        Me.Panel1.Controls.Add(Me.btFileRead)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.ListView1)
        Me.Panel1.Controls.Add(Me.btWebform)
        Me.Panel1.Controls.Add(Me.TreeView1)
        Me.Panel1.Location = New System.Drawing.Point(0, 26)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(784, 488)
        Me.Panel1.TabIndex = 50
        '
        'btUser
        '
        Me.btUser.BackColor = System.Drawing.SystemColors.Control
        Me.btUser.Location = New System.Drawing.Point(673, 123)
        Me.btUser.Name = "btUser"
        Me.btUser.Size = New System.Drawing.Size(75, 23)
        Me.btUser.TabIndex = 62
        Me.btUser.Text = "ユーザ情報"
        Me.btUser.UseVisualStyleBackColor = False
        '
        'btTopDir
        '
        Me.btTopDir.BackColor = System.Drawing.SystemColors.Control
        Me.btTopDir.Location = New System.Drawing.Point(90, 38)
        Me.btTopDir.Name = "btTopDir"
        Me.btTopDir.Size = New System.Drawing.Size(52, 23)
        Me.btTopDir.TabIndex = 61
        Me.btTopDir.Text = "親新規"
        Me.ToolTip1.SetToolTip(Me.btTopDir, "ルート上に新しいディレクトリを作ります")
        Me.btTopDir.UseVisualStyleBackColor = False
        '
        'btProject
        '
        Me.btProject.BackColor = System.Drawing.SystemColors.Control
        Me.btProject.Location = New System.Drawing.Point(520, 4)
        Me.btProject.Name = "btProject"
        Me.btProject.Size = New System.Drawing.Size(88, 23)
        Me.btProject.TabIndex = 60
        Me.btProject.Text = "プロジェクト情報"
        Me.btProject.UseVisualStyleBackColor = False
        '
        'btDirectory
        '
        Me.btDirectory.BackColor = System.Drawing.SystemColors.Control
        Me.btDirectory.Location = New System.Drawing.Point(150, 38)
        Me.btDirectory.Name = "btDirectory"
        Me.btDirectory.Size = New System.Drawing.Size(88, 23)
        Me.btDirectory.TabIndex = 59
        Me.btDirectory.Text = "ディレクトリ情報"
        Me.btDirectory.UseVisualStyleBackColor = False
        '
        'btFileInfo
        '
        Me.btFileInfo.BackColor = System.Drawing.SystemColors.Control
        Me.btFileInfo.Location = New System.Drawing.Point(520, 38)
        Me.btFileInfo.Name = "btFileInfo"
        Me.btFileInfo.Size = New System.Drawing.Size(88, 23)
        Me.btFileInfo.TabIndex = 58
        Me.btFileInfo.Text = "ファイル情報"
        Me.btFileInfo.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Location = New System.Drawing.Point(672, 64)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 57
        Me.Button1.Text = "ログオフ"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 12)
        Me.Label4.TabIndex = 56
        Me.Label4.Text = "パス："
        '
        'lblDirPath
        '
        Me.lblDirPath.AutoSize = True
        Me.lblDirPath.BackColor = System.Drawing.Color.White
        Me.lblDirPath.Location = New System.Drawing.Point(48, 27)
        Me.lblDirPath.Name = "lblDirPath"
        Me.lblDirPath.Size = New System.Drawing.Size(43, 12)
        Me.lblDirPath.TabIndex = 55
        Me.lblDirPath.Text = "DirPath"
        '
        'lblTrans
        '
        Me.lblTrans.AutoSize = True
        Me.lblTrans.Location = New System.Drawing.Point(662, 384)
        Me.lblTrans.Name = "lblTrans"
        Me.lblTrans.Size = New System.Drawing.Size(86, 12)
        Me.lblTrans.TabIndex = 53
        Me.lblTrans.Text = "転送: 1/1000KB"
        Me.lblTrans.Visible = False
        '
        'lblDisk
        '
        Me.lblDisk.AutoSize = True
        Me.lblDisk.Location = New System.Drawing.Point(662, 429)
        Me.lblDisk.Name = "lblDisk"
        Me.lblDisk.Size = New System.Drawing.Size(86, 12)
        Me.lblDisk.TabIndex = 52
        Me.lblDisk.Text = "容量: 1/1000KB"
        '
        'ProgressBarDisk
        '
        Me.ProgressBarDisk.BackColor = System.Drawing.SystemColors.Control
        Me.ProgressBarDisk.Location = New System.Drawing.Point(672, 450)
        Me.ProgressBarDisk.Name = "ProgressBarDisk"
        Me.ProgressBarDisk.Size = New System.Drawing.Size(100, 23)
        Me.ProgressBarDisk.Step = 1
        Me.ProgressBarDisk.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBarDisk.TabIndex = 51
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(672, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 45)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 50
        Me.PictureBox1.TabStop = False
        '
        'FormWin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(784, 532)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.lblStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "FormWin"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "FennoNex(ファイル管理)"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btFileRead As System.Windows.Forms.Button
    Friend WithEvents btFileUp As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ファイルToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ログインToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 閉じるToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ツールToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btWebform As System.Windows.Forms.Button
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btDelete As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialogRead As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblDisk As System.Windows.Forms.Label
    Friend WithEvents ProgressBarDisk As System.Windows.Forms.ProgressBar
    Friend WithEvents lblTrans As System.Windows.Forms.Label
    Friend WithEvents lblDirPath As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ファイル読込みToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ファイル登録ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ファイル削除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 管理フォームToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents サイト情報ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btFileInfo As System.Windows.Forms.Button
    Friend WithEvents btProject As System.Windows.Forms.Button
    Friend WithEvents btDirectory As System.Windows.Forms.Button
    Friend WithEvents btTopDir As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ユーザ作成ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btUser As System.Windows.Forms.Button

End Class
