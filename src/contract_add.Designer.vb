<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class contract_add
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
        Me.lbl_company = New System.Windows.Forms.Label()
        Me.company = New System.Windows.Forms.TextBox()
        Me.lbl_total_money = New System.Windows.Forms.Label()
        Me.total_money = New System.Windows.Forms.TextBox()
        Me.lbl_write_time = New System.Windows.Forms.Label()
        Me.write_time = New System.Windows.Forms.DateTimePicker()
        Me.lbl_addtime = New System.Windows.Forms.Label()
        Me.addtime = New System.Windows.Forms.DateTimePicker()
        Me.lbl_content = New System.Windows.Forms.Label()
        Me.content = New System.Windows.Forms.TextBox()
        Me.bt_save = New System.Windows.Forms.Button()
        Me.bt_cancel = New System.Windows.Forms.Button()
        Me.pan_buttom = New System.Windows.Forms.Panel()
        Me.pan_buttom.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_company
        '
        Me.lbl_company.AutoSize = True
        Me.lbl_company.Location = New System.Drawing.Point(64, 20)
        Me.lbl_company.Name = "lbl_company"
        Me.lbl_company.Size = New System.Drawing.Size(71, 12)
        Me.lbl_company.TabIndex = 2
        Me.lbl_company.Text = "客户名称："
        '
        'company
        '
        Me.company.Location = New System.Drawing.Point(135, 16)
        Me.company.Name = "company"
        Me.company.Size = New System.Drawing.Size(271, 21)
        Me.company.TabIndex = 1
        '
        'lbl_total_money
        '
        Me.lbl_total_money.AutoSize = True
        Me.lbl_total_money.Location = New System.Drawing.Point(64, 43)
        Me.lbl_total_money.Name = "lbl_total_money"
        Me.lbl_total_money.Size = New System.Drawing.Size(65, 12)
        Me.lbl_total_money.TabIndex = 2
        Me.lbl_total_money.Text = "合同金额："
        '
        'total_money
        '
        Me.total_money.Location = New System.Drawing.Point(135, 39)
        Me.total_money.Name = "total_money"
        Me.total_money.Size = New System.Drawing.Size(160, 21)
        Me.total_money.TabIndex = 2
        Me.total_money.Text = ""
        '
        'lbl_write_time
        '
        Me.lbl_write_time.AutoSize = True
        Me.lbl_write_time.Location = New System.Drawing.Point(64, 66)
        Me.lbl_write_time.Name = "lbl_write_time"
        Me.lbl_write_time.Size = New System.Drawing.Size(65, 12)
        Me.lbl_write_time.TabIndex = 2
        Me.lbl_write_time.Text = "起草时间："
        '
        'write_time
        '
        Me.write_time.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.write_time.Location = New System.Drawing.Point(135, 62)
        Me.write_time.Name = "write_time"
        Me.write_time.Size = New System.Drawing.Size(141, 21)
        Me.write_time.TabIndex = 3
        '
        'lbl_addtime
        '
        Me.lbl_addtime.AutoSize = True
        Me.lbl_addtime.Location = New System.Drawing.Point(64, 89)
        Me.lbl_addtime.Name = "lbl_addtime"
        Me.lbl_addtime.Size = New System.Drawing.Size(65, 12)
        Me.lbl_addtime.TabIndex = 2
        Me.lbl_addtime.Text = "添加时间："
        '
        'addtime
        '
        Me.addtime.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.addtime.Location = New System.Drawing.Point(135, 85)
        Me.addtime.Name = "addtime"
        Me.addtime.Size = New System.Drawing.Size(141, 21)
        Me.addtime.TabIndex = 4
        '
        'lbl_content
        '
        Me.lbl_content.AutoSize = True
        Me.lbl_content.Location = New System.Drawing.Point(64, 108)
        Me.lbl_content.Name = "lbl_content"
        Me.lbl_content.Size = New System.Drawing.Size(65, 12)
        Me.lbl_content.TabIndex = 2
        Me.lbl_content.Text = "合同内容："
        '
        'content
        '
        Me.content.Location = New System.Drawing.Point(135, 108)
        Me.content.Multiline = True
        Me.content.Name = "content"
        Me.content.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.content.Size = New System.Drawing.Size(271, 171)
        Me.content.TabIndex = 5
        '
        'bt_save
        '
        Me.bt_save.Location = New System.Drawing.Point(147, 10)
        Me.bt_save.Name = "bt_save"
        Me.bt_save.Size = New System.Drawing.Size(71, 23)
        Me.bt_save.TabIndex = 58
        Me.bt_save.Text = "确定"
        '
        'bt_cancel
        '
        Me.bt_cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bt_cancel.Location = New System.Drawing.Point(253, 10)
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
        Me.pan_buttom.Location = New System.Drawing.Point(0, 298)
        Me.pan_buttom.Name = "pan_buttom"
        Me.pan_buttom.Size = New System.Drawing.Size(470, 47)
        Me.pan_buttom.TabIndex = 60
        '
        'contract_add
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.bt_cancel
        Me.ClientSize = New System.Drawing.Size(470, 345)
        Me.Controls.Add(Me.pan_buttom)
        Me.Controls.Add(Me.lbl_company)
        Me.Controls.Add(Me.company)
        Me.Controls.Add(Me.lbl_total_money)
        Me.Controls.Add(Me.total_money)
        Me.Controls.Add(Me.lbl_write_time)
        Me.Controls.Add(Me.write_time)
        Me.Controls.Add(Me.lbl_addtime)
        Me.Controls.Add(Me.addtime)
        Me.Controls.Add(Me.lbl_content)
        Me.Controls.Add(Me.content)
        Me.Name = "contract_add"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "合同添加"
        Me.pan_buttom.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_company As System.Windows.Forms.Label
    Friend WithEvents company As System.Windows.Forms.TextBox
    Friend WithEvents lbl_total_money As System.Windows.Forms.Label
    Friend WithEvents total_money As System.Windows.Forms.TextBox
    Friend WithEvents lbl_write_time As System.Windows.Forms.Label
    Friend WithEvents write_time As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_addtime As System.Windows.Forms.Label
    Friend WithEvents addtime As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_content As System.Windows.Forms.Label
    Friend WithEvents content As System.Windows.Forms.TextBox
    Friend WithEvents bt_save As System.Windows.Forms.Button
    Friend WithEvents bt_cancel As System.Windows.Forms.Button
    Friend WithEvents pan_buttom As System.Windows.Forms.Panel
End Class
