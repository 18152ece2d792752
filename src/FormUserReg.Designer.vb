<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUserReg
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUserReg))
        Me._Label1_0 = New System.Windows.Forms.Label
        Me._Label1_1 = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.Panel
        Me.txtKey = New System.Windows.Forms.TextBox
        Me.lblKey = New System.Windows.Forms.Label
        Me.CheckBoxChk = New System.Windows.Forms.CheckBox
        Me.txtComp = New System.Windows.Forms.TextBox
        Me.lblOid = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.txtId = New System.Windows.Forms.TextBox
        Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.BtCancel = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtOk = New System.Windows.Forms.Button
        Me.Frame1.SuspendLayout()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.GrayText
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
        Me._Label1_0.Location = New System.Drawing.Point(17, 78)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(94, 21)
        Me._Label1_0.TabIndex = 9
        Me._Label1_0.Text = "ユーザID"
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.GrayText
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
        Me._Label1_1.Location = New System.Drawing.Point(18, 114)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(94, 19)
        Me._Label1_1.TabIndex = 8
        Me._Label1_1.Text = "パスワード"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.GrayText
        Me.Frame1.Controls.Add(Me.txtKey)
        Me.Frame1.Controls.Add(Me.lblKey)
        Me.Frame1.Controls.Add(Me.CheckBoxChk)
        Me.Frame1.Controls.Add(Me.txtComp)
        Me.Frame1.Controls.Add(Me.lblOid)
        Me.Frame1.Controls.Add(Me.txtPassword)
        Me.Frame1.Controls.Add(Me.txtId)
        Me.Frame1.Controls.Add(Me._Label1_0)
        Me.Frame1.Controls.Add(Me._Label1_1)
        Me.Frame1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(14, 24)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(309, 155)
        Me.Frame1.TabIndex = 17
        '
        'txtKey
        '
        Me.txtKey.AcceptsReturn = True
        Me.txtKey.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtKey.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKey.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKey.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKey.Location = New System.Drawing.Point(112, 46)
        Me.txtKey.MaxLength = 60
        Me.txtKey.Name = "txtKey"
        Me.txtKey.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKey.Size = New System.Drawing.Size(163, 19)
        Me.txtKey.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtKey, "ユーザアカウントＩＤを入力してください。")
        Me.txtKey.Visible = False
        '
        'lblKey
        '
        Me.lblKey.BackColor = System.Drawing.SystemColors.GrayText
        Me.lblKey.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKey.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKey.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKey.Location = New System.Drawing.Point(3, 33)
        Me.lblKey.Name = "lblKey"
        Me.lblKey.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblKey.Size = New System.Drawing.Size(109, 21)
        Me.lblKey.TabIndex = 14
        Me.lblKey.Text = "ライセンスキー"
        '
        'CheckBoxChk
        '
        Me.CheckBoxChk.AutoSize = True
        Me.CheckBoxChk.Location = New System.Drawing.Point(240, 139)
        Me.CheckBoxChk.Name = "CheckBoxChk"
        Me.CheckBoxChk.Size = New System.Drawing.Size(66, 16)
        Me.CheckBoxChk.TabIndex = 3
        Me.CheckBoxChk.Text = "Not SSL"
        Me.ToolTip1.SetToolTip(Me.CheckBoxChk, "ユーザ認証がエラーになる場合にチェックしてください。")
        Me.CheckBoxChk.UseVisualStyleBackColor = True
        Me.CheckBoxChk.Visible = False
        '
        'txtComp
        '
        Me.txtComp.AcceptsReturn = True
        Me.txtComp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtComp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtComp.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtComp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComp.Location = New System.Drawing.Point(112, 12)
        Me.txtComp.MaxLength = 0
        Me.txtComp.Name = "txtComp"
        Me.txtComp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtComp.Size = New System.Drawing.Size(163, 19)
        Me.txtComp.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtComp, "指定された会社ＩＤを入力してください。")
        '
        'lblOid
        '
        Me.lblOid.BackColor = System.Drawing.SystemColors.GrayText
        Me.lblOid.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOid.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOid.Location = New System.Drawing.Point(18, 12)
        Me.lblOid.Name = "lblOid"
        Me.lblOid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOid.Size = New System.Drawing.Size(94, 21)
        Me.lblOid.TabIndex = 12
        Me.lblOid.Text = "OID　または"
        '
        'txtPassword
        '
        Me.txtPassword.AcceptsReturn = True
        Me.txtPassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtPassword.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPassword.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPassword.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPassword.Location = New System.Drawing.Point(112, 114)
        Me.txtPassword.MaxLength = 60
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPassword.Size = New System.Drawing.Size(163, 19)
        Me.txtPassword.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtPassword, "ユーザアカウントのパスワードを入力してください。")
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'txtId
        '
        Me.txtId.AcceptsReturn = True
        Me.txtId.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtId.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtId.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtId.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtId.Location = New System.Drawing.Point(111, 78)
        Me.txtId.MaxLength = 60
        Me.txtId.Name = "txtId"
        Me.txtId.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtId.Size = New System.Drawing.Size(163, 19)
        Me.txtId.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txtId, "ユーザアカウントＩＤを入力してください。")
        '
        'BtCancel
        '
        Me.BtCancel.BackColor = System.Drawing.SystemColors.Control
        Me.BtCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtCancel.Location = New System.Drawing.Point(215, 197)
        Me.BtCancel.Name = "BtCancel"
        Me.BtCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtCancel.Size = New System.Drawing.Size(73, 25)
        Me.BtCancel.TabIndex = 5
        Me.BtCancel.Text = "キャンセル"
        Me.ToolTip1.SetToolTip(Me.BtCancel, "キャンセル終了します。")
        Me.BtCancel.UseVisualStyleBackColor = False
        '
        'BtOk
        '
        Me.BtOk.BackColor = System.Drawing.SystemColors.Control
        Me.BtOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtOk.Location = New System.Drawing.Point(57, 197)
        Me.BtOk.Name = "BtOk"
        Me.BtOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtOk.Size = New System.Drawing.Size(84, 25)
        Me.BtOk.TabIndex = 4
        Me.BtOk.Text = "登録"
        Me.ToolTip1.SetToolTip(Me.BtOk, "設定内容をサーバーに登録します")
        Me.BtOk.UseVisualStyleBackColor = False
        '
        'FormUserReg
        '
        Me.AcceptButton = Me.BtOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(345, 244)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.BtCancel)
        Me.Controls.Add(Me.BtOk)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(353, 271)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(353, 271)
        Me.Name = "FormUserReg"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FennoNex (登録)"
        Me.TopMost = True
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.Panel
    Public WithEvents txtPassword As System.Windows.Forms.TextBox
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents txtId As System.Windows.Forms.TextBox
    Public WithEvents BtCancel As System.Windows.Forms.Button
    Public WithEvents BtOk As System.Windows.Forms.Button
    Public WithEvents txtComp As System.Windows.Forms.TextBox
    Public WithEvents lblOid As System.Windows.Forms.Label
    Friend WithEvents CheckBoxChk As System.Windows.Forms.CheckBox
    Public WithEvents txtKey As System.Windows.Forms.TextBox
    Public WithEvents lblKey As System.Windows.Forms.Label
End Class
