<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mail_template_add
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
        Me.lbl_subject = New System.Windows.Forms.Label()
        Me.subject = New System.Windows.Forms.TextBox()
        Me.lbl_content = New System.Windows.Forms.Label()
        Me.content = New System.Windows.Forms.TextBox()
        Me.bt_save = New System.Windows.Forms.Button()
        Me.bt_cancel = New System.Windows.Forms.Button()
        Me.pan_buttom = New System.Windows.Forms.Panel()
        Me.pan_buttom.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_subject
        '
        Me.lbl_subject.AutoSize = True
        Me.lbl_subject.Location = New System.Drawing.Point(34, 20)
        Me.lbl_subject.Name = "lbl_subject"
        Me.lbl_subject.Size = New System.Drawing.Size(65, 12)
        Me.lbl_subject.TabIndex = 0
        Me.lbl_subject.Text = "邮件主题"
        '
        'subject
        '
        Me.subject.Location = New System.Drawing.Point(112, 16)
        Me.subject.Name = "subject"
        Me.subject.Size = New System.Drawing.Size(537, 21)
        Me.subject.TabIndex = 1
        '
        'lbl_content
        '
        Me.lbl_content.AutoSize = True
        Me.lbl_content.Location = New System.Drawing.Point(34, 43)
        Me.lbl_content.Name = "lbl_content"
        Me.lbl_content.Size = New System.Drawing.Size(65, 12)
        Me.lbl_content.TabIndex = 2
        Me.lbl_content.Text = "邮件内容"
        '
        'content
        '
        Me.content.Location = New System.Drawing.Point(112, 39)
        Me.content.Multiline = True
        Me.content.Name = "content"
        Me.content.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.content.Size = New System.Drawing.Size(537, 447)
        Me.content.TabIndex = 3
        '
        'bt_save
        '
        Me.bt_save.Location = New System.Drawing.Point(253, 19)
        Me.bt_save.Name = "bt_save"
        Me.bt_save.Size = New System.Drawing.Size(71, 23)
        Me.bt_save.TabIndex = 58
        Me.bt_save.Text = "保存"
        '
        'bt_cancel
        '
        Me.bt_cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bt_cancel.Location = New System.Drawing.Point(359, 19)
        Me.bt_cancel.Name = "bt_cancel"
        Me.bt_cancel.Size = New System.Drawing.Size(71, 23)
        Me.bt_cancel.TabIndex = 59
        Me.bt_cancel.Text = "取消"
        '
        'pan_buttom
        '
        Me.pan_buttom.Controls.Add(Me.bt_cancel)
        Me.pan_buttom.Controls.Add(Me.bt_save)
        Me.pan_buttom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pan_buttom.Location = New System.Drawing.Point(0, 492)
        Me.pan_buttom.Name = "pan_buttom"
        Me.pan_buttom.Size = New System.Drawing.Size(682, 60)
        Me.pan_buttom.TabIndex = 4
        '
        'mail_template_add
        '
        Me.AcceptButton = Me.bt_save
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.bt_cancel
        Me.ClientSize = New System.Drawing.Size(682, 552)
        Me.Controls.Add(Me.pan_buttom)
        Me.Controls.Add(Me.lbl_subject)
        Me.Controls.Add(Me.subject)
        Me.Controls.Add(Me.lbl_content)
        Me.Controls.Add(Me.content)
        Me.Name = "mail_template_add"
        Me.ShowInTaskbar = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "添加访客邮件模版"
        Me.pan_buttom.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents lbl_subject As System.Windows.Forms.Label
    Friend WithEvents subject As System.Windows.Forms.TextBox
    Friend WithEvents lbl_content As System.Windows.Forms.Label
    Friend WithEvents content As System.Windows.Forms.TextBox
    Friend WithEvents bt_save As System.Windows.Forms.Button
    Friend WithEvents bt_cancel As System.Windows.Forms.Button
    Friend WithEvents pan_buttom As System.Windows.Forms.Panel

End Class
