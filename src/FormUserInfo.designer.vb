<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUserInfo
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUserInfo))
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtPass = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtName1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.btSetup = New System.Windows.Forms.Button
        Me.btDel = New System.Windows.Forms.Button
        Me.txtName2 = New System.Windows.Forms.TextBox
        Me.rbAdmin = New System.Windows.Forms.RadioButton
        Me.rbUser = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtName
        '
        Me.txtName.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtName.Location = New System.Drawing.Point(72, 17)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(320, 19)
        Me.txtName.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 12)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "ユーザＩＤ"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.btSetup)
        Me.Panel1.Controls.Add(Me.txtName2)
        Me.Panel1.Controls.Add(Me.txtName1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtPass)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtName)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(12, 52)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(417, 144)
        Me.Panel1.TabIndex = 32
        '
        'txtPass
        '
        Me.txtPass.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtPass.Location = New System.Drawing.Point(72, 42)
        Me.txtPass.Name = "txtPass"
        Me.txtPass.Size = New System.Drawing.Size(320, 19)
        Me.txtPass.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 12)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "パスワード"
        '
        'txtName1
        '
        Me.txtName1.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        Me.txtName1.Location = New System.Drawing.Point(72, 67)
        Me.txtName1.Name = "txtName1"
        Me.txtName1.Size = New System.Drawing.Size(149, 19)
        Me.txtName1.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "姓名（漢字）"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(13, 13)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(301, 20)
        Me.ComboBox1.TabIndex = 8
        Me.ComboBox1.Text = "削除ユーザーを選択してください"
        '
        'btSetup
        '
        Me.btSetup.BackColor = System.Drawing.SystemColors.Control
        Me.btSetup.Location = New System.Drawing.Point(294, 103)
        Me.btSetup.Name = "btSetup"
        Me.btSetup.Size = New System.Drawing.Size(75, 23)
        Me.btSetup.TabIndex = 7
        Me.btSetup.Text = "新規登録"
        Me.btSetup.UseVisualStyleBackColor = False
        '
        'btDel
        '
        Me.btDel.Location = New System.Drawing.Point(329, 13)
        Me.btDel.Name = "btDel"
        Me.btDel.Size = New System.Drawing.Size(75, 23)
        Me.btDel.TabIndex = 9
        Me.btDel.Text = "ユーザ削除"
        Me.btDel.UseVisualStyleBackColor = True
        '
        'txtName2
        '
        Me.txtName2.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        Me.txtName2.Location = New System.Drawing.Point(227, 67)
        Me.txtName2.Name = "txtName2"
        Me.txtName2.Size = New System.Drawing.Size(165, 19)
        Me.txtName2.TabIndex = 4
        '
        'rbAdmin
        '
        Me.rbAdmin.AutoSize = True
        Me.rbAdmin.Location = New System.Drawing.Point(16, 15)
        Me.rbAdmin.Name = "rbAdmin"
        Me.rbAdmin.Size = New System.Drawing.Size(59, 16)
        Me.rbAdmin.TabIndex = 5
        Me.rbAdmin.Text = "管理者"
        Me.rbAdmin.UseVisualStyleBackColor = True
        '
        'rbUser
        '
        Me.rbUser.AutoSize = True
        Me.rbUser.Checked = True
        Me.rbUser.Location = New System.Drawing.Point(103, 18)
        Me.rbUser.Name = "rbUser"
        Me.rbUser.Size = New System.Drawing.Size(53, 16)
        Me.rbUser.TabIndex = 6
        Me.rbUser.TabStop = True
        Me.rbUser.Text = "ユーザ"
        Me.rbUser.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbAdmin)
        Me.GroupBox1.Controls.Add(Me.rbUser)
        Me.GroupBox1.Location = New System.Drawing.Point(72, 92)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(196, 40)
        Me.GroupBox1.TabIndex = 40
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "権限"
        '
        'FormUserInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(441, 208)
        Me.Controls.Add(Me.btDel)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormUserInfo"
        Me.Text = "FennoNex(ユーザ情報)"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtName1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents btSetup As System.Windows.Forms.Button
    Friend WithEvents btDel As System.Windows.Forms.Button
    Friend WithEvents rbUser As System.Windows.Forms.RadioButton
    Friend WithEvents rbAdmin As System.Windows.Forms.RadioButton
    Friend WithEvents txtName2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
