Partial Class customers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets methods of this class handle these controls' events through Handles clauses;
    ''' each DataGridTextBoxColumn is a text column style for a DataGrid table style.
    ''' </summary>
    Friend WithEvents dgc_postcode As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgc_phone As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgc_level As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgc_xh As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents bt_search As System.Windows.Forms.Button
    Friend WithEvents txt_keywords As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents province As System.Windows.Forms.ComboBox
    Friend WithEvents city As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' This combo box is a separate field from the grid column dgc_level, despite the shared name.
    ''' </summary>
    Friend WithEvents level As System.Windows.Forms.ComboBox
    Friend WithEvents status As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
