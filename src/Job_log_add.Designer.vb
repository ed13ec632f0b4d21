<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Job_log_add
    Inherits System.Windows.Forms.Form

    'Form 重寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_content = New System.Windows.Forms.Label
        Me.content = New System.Windows.Forms.TextBox
        Me.lbl_addtime = New System.Windows.Forms.Label
        Me.addtime = New System.Windows.Forms.DateTimePicker
        Me.bt_save = New System.Windows.Forms.Button
        Me.bt_cancel = New System.Windows.Forms.Button
        Me.pan_buttom = New System.Windows.Forms.Panel
        Me.pan_buttom.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_content
        '
        Me.lbl_content.AutoSize = True
        Me.lbl_content.Location = New System.Drawing.Point(32, 20)
        Me.lbl_content.Name = "lbl_content"
        Me.lbl_content.Size = New System.Drawing.Size(65, 12)
        Me.lbl_content.TabIndex = 2
        Me.lbl_content.Text = "工作內容："
        '
        'content
        '
        Me.content.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.content.Location = New System.Drawing.Point(110, 20)
        Me.content.Multiline = True
        Me.content.Name = "content"
        Me.content.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.content.Size = New System.Drawing.Size(498, 281)
        Me.content.TabIndex = 1
        '
        'lbl_addtime
        '
        Me.lbl_addtime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_addtime.AutoSize = True
        Me.lbl_addtime.Location = New System.Drawing.Point(32, 311)
        Me.lbl_addtime.Name = "lbl_addtime"
        Me.lbl_addtime.Size = New System.Drawing.Size(65, 12)
        Me.lbl_addtime.TabIndex = 2
        Me.lbl_addtime.Text = "時間："
        '
        'addtime
        '
        Me.addtime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.addtime.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.addtime.Location = New System.Drawing.Point(110, 307)
        Me.addtime.Name = "addtime"
        Me.addtime.Size = New System.Drawing.Size(165, 21)
        Me.addtime.TabIndex = 2
        '
        'bt_save
        '
        Me.bt_save.Location = New System.Drawing.Point(110, 10)
        Me.bt_save.Name = "bt_save"
        Me.bt_save.Size = New System.Drawing.Size(71, 23)
        Me.bt_save.TabIndex = 58
        Me.bt_save.Text = "保存"
        '
        'bt_cancel
        '
        Me.bt_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bt_cancel.Location = New System.Drawing.Point(537, 10)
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
        Me.pan_buttom.Location = New System.Drawing.Point(0, 343)
        Me.pan_buttom.Name = "pan_buttom"
        Me.pan_buttom.Size = New System.Drawing.Size(641, 60)
        Me.pan_buttom.TabIndex = 60
        '
        'Job_log_add
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.bt_cancel
        Me.ClientSize = New System.Drawing.Size(641, 403)
        Me.Controls.Add(Me.pan_buttom)
        Me.Controls.Add(Me.lbl_content)
        Me.Controls.Add(Me.content)
        Me.Controls.Add(Me.lbl_addtime)
        Me.Controls.Add(Me.addtime)
        Me.Name = "Job_log_add"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "工作日誌"
        Me.pan_buttom.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_content As System.Windows.Forms.Label
    Friend WithEvents content As System.Windows.Forms.TextBox
    Friend WithEvents lbl_addtime As System.Windows.Forms.Label
    Friend WithEvents addtime As System.Windows.Forms.DateTimePicker
    Friend WithEvents bt_save As System.Windows.Forms.Button
    Friend WithEvents bt_cancel As System.Windows.Forms.Button
    Friend WithEvents pan_buttom As System.Windows.Forms.Panel
End Class
