Partial Class customers
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents lbl_total As System.Windows.Forms.Label
    Friend WithEvents lbl_page_tip As System.Windows.Forms.Label
    Friend WithEvents cb_page As System.Windows.Forms.ComboBox
    Friend WithEvents lk_last As System.Windows.Forms.LinkLabel
    Friend WithEvents lk_next As System.Windows.Forms.LinkLabel
    Friend WithEvents lk_previous As System.Windows.Forms.LinkLabel
    Friend WithEvents lk_first As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bt_add As System.Windows.Forms.Button
    Friend WithEvents bt_print As System.Windows.Forms.Button
    Friend WithEvents bt_out_excel As System.Windows.Forms.Button
    Friend WithEvents bt_close As System.Windows.Forms.Button
    Friend WithEvents bt_refresh As System.Windows.Forms.Button
    Friend WithEvents bt_del As System.Windows.Forms.Button
    Friend WithEvents bt_edit As System.Windows.Forms.Button
    Friend WithEvents bt_seek As System.Windows.Forms.Button
    Friend WithEvents bt_select As System.Windows.Forms.Button
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents dgc_company_name As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgc_city As System.Windows.Forms.DataGridTextBoxColumn
End Class
