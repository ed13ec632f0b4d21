<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg_error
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txt_error = New System.Windows.Forms.TextBox()
        Me.bt_close = New System.Windows.Forms.Button()
        Me.pan_buttom = New System.Windows.Forms.Panel()
        Me.pan_buttom.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_error
        '
        Me.txt_error.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_error.Multiline = True
        Me.txt_error.Name = "txt_error"
        Me.txt_error.ReadOnly = True
        Me.txt_error.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txt_error.TabIndex = 1
        '
        'bt_close
        '
        Me.bt_close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bt_close.Location = New System.Drawing.Point(200, 10)
        Me.bt_close.Name = "bt_close"
        Me.bt_close.Size = New System.Drawing.Size(71, 23)
        Me.bt_close.TabIndex = 2
        Me.bt_close.Text = "关闭"
        '
        'pan_buttom
        '
        Me.pan_buttom.Controls.Add(Me.bt_close)
        Me.pan_buttom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pan_buttom.Name = "pan_buttom"
        Me.pan_buttom.Size = New System.Drawing.Size(470, 43)
        Me.pan_buttom.TabIndex = 3
        '
        'dlg_error
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.bt_close
        Me.ClientSize = New System.Drawing.Size(470, 300)
        Me.Controls.Add(Me.txt_error)
        Me.Controls.Add(Me.pan_buttom)
        Me.Name = "dlg_error"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "错误"
        Me.pan_buttom.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_error As System.Windows.Forms.TextBox
    Friend WithEvents bt_close As System.Windows.Forms.Button
    Friend WithEvents pan_buttom As System.Windows.Forms.Panel
End Class
