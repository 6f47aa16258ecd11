<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfig
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.rdoRT2 = New System.Windows.Forms.RadioButton
        Me.txtRT2 = New System.Windows.Forms.TextBox
        Me.btnRT2 = New System.Windows.Forms.Button
        Me.rdoTSC = New System.Windows.Forms.RadioButton
        Me.txtTSC = New System.Windows.Forms.TextBox
        Me.btnTSC = New System.Windows.Forms.Button
        Me.rdoPLAT = New System.Windows.Forms.RadioButton
        Me.txtPLAT = New System.Windows.Forms.TextBox
        Me.btnPLAT = New System.Windows.Forms.Button
        Me.chk自动载入预设文件 = New System.Windows.Forms.CheckBox
        Me.btn = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'rdoRT2
        '
        Me.rdoRT2.AutoSize = True
        Me.rdoRT2.Location = New System.Drawing.Point(6, 6)
        Me.rdoRT2.Name = "rdoRT2"
        Me.rdoRT2.Size = New System.Drawing.Size(41, 16)
        Me.rdoRT2.TabIndex = 0
        Me.rdoRT2.Text = "RT2"
        '
        'txtRT2
        '
        Me.txtRT2.Location = New System.Drawing.Point(4, 26)
        Me.txtRT2.Name = "txtRT2"
        Me.txtRT2.ReadOnly = True
        Me.txtRT2.Size = New System.Drawing.Size(246, 21)
        Me.txtRT2.TabIndex = 1
        '
        'btnRT2
        '
        Me.btnRT2.Image = My.Resources.Resources.Fn_Open
        Me.btnRT2.Location = New System.Drawing.Point(252, 25)
        Me.btnRT2.Name = "btnRT2"
        Me.btnRT2.Size = New System.Drawing.Size(24, 23)
        Me.btnRT2.TabIndex = 2
        Me.btnRT2.UseVisualStyleBackColor = True
        '
        'rdoTSC
        '
        Me.rdoTSC.AutoSize = True
        Me.rdoTSC.Enabled = False
        Me.rdoTSC.Location = New System.Drawing.Point(6, 50)
        Me.rdoTSC.Name = "rdoTSC"
        Me.rdoTSC.Size = New System.Drawing.Size(65, 16)
        Me.rdoTSC.TabIndex = 3
        Me.rdoTSC.Text = "RT2_TSC"
        '
        'txtTSC
        '
        Me.txtTSC.Location = New System.Drawing.Point(4, 70)
        Me.txtTSC.Name = "txtTSC"
        Me.txtTSC.ReadOnly = True
        Me.txtTSC.Size = New System.Drawing.Size(246, 21)
        Me.txtTSC.TabIndex = 4
        '
        'btnTSC
        '
        Me.btnTSC.Enabled = False
        Me.btnTSC.Image = My.Resources.Resources.Fn_Open
        Me.btnTSC.Location = New System.Drawing.Point(252, 69)
        Me.btnTSC.Name = "btnTSC"
        Me.btnTSC.Size = New System.Drawing.Size(24, 23)
        Me.btnTSC.TabIndex = 5
        Me.btnTSC.UseVisualStyleBackColor = True
        '
        'rdoPLAT
        '
        Me.rdoPLAT.AutoSize = True
        Me.rdoPLAT.Enabled = False
        Me.rdoPLAT.Location = New System.Drawing.Point(6, 94)
        Me.rdoPLAT.Name = "rdoPLAT"
        Me.rdoPLAT.Size = New System.Drawing.Size(71, 16)
        Me.rdoPLAT.TabIndex = 6
        Me.rdoPLAT.Text = "RT2_PLAT"
        '
        'txtPLAT
        '
        Me.txtPLAT.Location = New System.Drawing.Point(4, 114)
        Me.txtPLAT.Name = "txtPLAT"
        Me.txtPLAT.ReadOnly = True
        Me.txtPLAT.Size = New System.Drawing.Size(246, 21)
        Me.txtPLAT.TabIndex = 7
        '
        'btnPLAT
        '
        Me.btnPLAT.Enabled = False
        Me.btnPLAT.Image = My.Resources.Resources.Fn_Open
        Me.btnPLAT.Location = New System.Drawing.Point(252, 113)
        Me.btnPLAT.Name = "btnPLAT"
        Me.btnPLAT.Size = New System.Drawing.Size(24, 23)
        Me.btnPLAT.TabIndex = 8
        Me.btnPLAT.UseVisualStyleBackColor = True
        '
        'chk自动载入预设文件
        '
        Me.chk自动载入预设文件.AutoSize = True
        Me.chk自动载入预设文件.Location = New System.Drawing.Point(6, 144)
        Me.chk自动载入预设文件.Name = "chk自动载入预设文件"
        Me.chk自动载入预设文件.Size = New System.Drawing.Size(120, 16)
        Me.chk自动载入预设文件.TabIndex = 9
        Me.chk自动载入预设文件.Text = "自动载入预设文件"
        Me.chk自动载入预设文件.UseVisualStyleBackColor = True
        '
        'btn
        '
        Me.btn.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btn.Image = My.Resources.Resources.img_OK
        Me.btn.Location = New System.Drawing.Point(236, 148)
        Me.btn.Name = "btn"
        Me.btn.Size = New System.Drawing.Size(40, 23)
        Me.btn.TabIndex = 10
        Me.btn.UseVisualStyleBackColor = True
        '
        'frmConfig
        '
        Me.AcceptButton = Me.btn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn
        Me.ClientSize = New System.Drawing.Size(280, 175)
        Me.Controls.Add(Me.btn)
        Me.Controls.Add(Me.chk自动载入预设文件)
        Me.Controls.Add(Me.btnPLAT)
        Me.Controls.Add(Me.txtPLAT)
        Me.Controls.Add(Me.rdoPLAT)
        Me.Controls.Add(Me.btnTSC)
        Me.Controls.Add(Me.txtTSC)
        Me.Controls.Add(Me.rdoTSC)
        Me.Controls.Add(Me.btnRT2)
        Me.Controls.Add(Me.txtRT2)
        Me.Controls.Add(Me.rdoRT2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = My.Resources.Resources.Icon
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfig"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "设置"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rdoRT2 As System.Windows.Forms.RadioButton
    Friend WithEvents txtRT2 As System.Windows.Forms.TextBox
    Friend WithEvents btnRT2 As System.Windows.Forms.Button
    Friend WithEvents rdoTSC As System.Windows.Forms.RadioButton
    Friend WithEvents txtTSC As System.Windows.Forms.TextBox
    Friend WithEvents btnTSC As System.Windows.Forms.Button
    Friend WithEvents rdoPLAT As System.Windows.Forms.RadioButton
    Friend WithEvents txtPLAT As System.Windows.Forms.TextBox
    Friend WithEvents btnPLAT As System.Windows.Forms.Button
    Friend WithEvents chk自动载入预设文件 As System.Windows.Forms.CheckBox
    Friend WithEvents btn As System.Windows.Forms.Button
End Class
