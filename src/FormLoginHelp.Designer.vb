<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLoginHelp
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLoginHelp))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPageInitialize = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtLicence = New System.Windows.Forms.TextBox
        Me.btChiket = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.CbxCompany = New System.Windows.Forms.ComboBox
        Me.BtnRegReset = New System.Windows.Forms.Button
        Me.btnClose2 = New System.Windows.Forms.Button
        Me.BtnRegistryClear = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPageInitialize.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageInitialize)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(539, 207)
        Me.TabControl1.TabIndex = 5
        '
        'TabPageInitialize
        '
        Me.TabPageInitialize.Controls.Add(Me.Label1)
        Me.TabPageInitialize.Controls.Add(Me.txtLicence)
        Me.TabPageInitialize.Controls.Add(Me.btChiket)
        Me.TabPageInitialize.Controls.Add(Me.Button1)
        Me.TabPageInitialize.Controls.Add(Me.Label16)
        Me.TabPageInitialize.Controls.Add(Me.CbxCompany)
        Me.TabPageInitialize.Controls.Add(Me.BtnRegReset)
        Me.TabPageInitialize.Controls.Add(Me.btnClose2)
        Me.TabPageInitialize.Controls.Add(Me.BtnRegistryClear)
        Me.TabPageInitialize.Location = New System.Drawing.Point(4, 21)
        Me.TabPageInitialize.Name = "TabPageInitialize"
        Me.TabPageInitialize.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageInitialize.Size = New System.Drawing.Size(531, 182)
        Me.TabPageInitialize.TabIndex = 0
        Me.TabPageInitialize.Text = "端末設定"
        Me.TabPageInitialize.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 12)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = "延長ライセンスキー"
        '
        'txtLicence
        '
        Me.txtLicence.Location = New System.Drawing.Point(31, 143)
        Me.txtLicence.Name = "txtLicence"
        Me.txtLicence.Size = New System.Drawing.Size(175, 19)
        Me.txtLicence.TabIndex = 56
        '
        'btChiket
        '
        Me.btChiket.Location = New System.Drawing.Point(223, 140)
        Me.btChiket.Name = "btChiket"
        Me.btChiket.Size = New System.Drawing.Size(134, 25)
        Me.btChiket.TabIndex = 55
        Me.btChiket.Text = "延長登録"
        Me.ToolTip1.SetToolTip(Me.btChiket, "チケットの購入により使用期間を延長します。ただし容量、クラスは同一になります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.btChiket.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(81, 83)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(158, 29)
        Me.Button1.TabIndex = 54
        Me.Button1.Text = "新規登録"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(18, 18)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 53
        Me.Label16.Text = "組織切替"
        '
        'CbxCompany
        '
        Me.CbxCompany.FormattingEnabled = True
        Me.CbxCompany.Location = New System.Drawing.Point(31, 36)
        Me.CbxCompany.Name = "CbxCompany"
        Me.CbxCompany.Size = New System.Drawing.Size(298, 20)
        Me.CbxCompany.TabIndex = 52
        '
        'BtnRegReset
        '
        Me.BtnRegReset.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnRegReset.Location = New System.Drawing.Point(355, 36)
        Me.BtnRegReset.Name = "BtnRegReset"
        Me.BtnRegReset.Size = New System.Drawing.Size(134, 30)
        Me.BtnRegReset.TabIndex = 1
        Me.BtnRegReset.Text = "指定組織情報初期化"
        Me.BtnRegReset.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.BtnRegReset, "現在の組織情報のみ削除します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "初期化後は再度端末情報の登録が必要となります。")
        Me.BtnRegReset.UseVisualStyleBackColor = True
        '
        'btnClose2
        '
        Me.btnClose2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose2.Location = New System.Drawing.Point(423, 137)
        Me.btnClose2.Name = "btnClose2"
        Me.btnClose2.Size = New System.Drawing.Size(67, 25)
        Me.btnClose2.TabIndex = 3
        Me.btnClose2.TabStop = False
        Me.btnClose2.Text = "閉じる"
        Me.btnClose2.UseVisualStyleBackColor = True
        '
        'BtnRegistryClear
        '
        Me.BtnRegistryClear.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnRegistryClear.Location = New System.Drawing.Point(355, 82)
        Me.BtnRegistryClear.Name = "BtnRegistryClear"
        Me.BtnRegistryClear.Size = New System.Drawing.Size(134, 30)
        Me.BtnRegistryClear.TabIndex = 2
        Me.BtnRegistryClear.Text = "全組織情報初期化"
        Me.BtnRegistryClear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.BtnRegistryClear, "全組織情報を削除します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "初期化後は再度端末情報の登録が必要となります。")
        Me.BtnRegistryClear.UseVisualStyleBackColor = True
        '
        'FormLoginHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(539, 207)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormLoginHelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FennoNex (ヘルプ)"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageInitialize.ResumeLayout(False)
        Me.TabPageInitialize.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageInitialize As System.Windows.Forms.TabPage
    Friend WithEvents BtnRegistryClear As System.Windows.Forms.Button
    Friend WithEvents btnClose2 As System.Windows.Forms.Button
    Friend WithEvents BtnRegReset As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CbxCompany As System.Windows.Forms.ComboBox
    Friend WithEvents btChiket As System.Windows.Forms.Button
    Friend WithEvents txtLicence As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
