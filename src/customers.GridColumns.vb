' Declares the grid layouts and the search and paging controls of the customers form, plus the
' Crystal Reports and paper-size namespaces it imports. A DataGrid shows a DataGridTableStyle's
' columns only when the style's MappingName matches the bound table. A DataGridTextBoxColumn takes
' effect only after it is added to a style's GridColumnStyles. Every field is declared WithEvents
' and stays Nothing until assigned. Handles clauses on these fields attach only once an instance
' is assigned, and they move to any replacement instance.
Imports LzmTW.ApplicationBase.CustomPaper       '顯示中文的紙張大小
Imports CrystalDecisions.Shared                 '表單列印需用到的 namespace
Imports CrystalDecisions.CrystalReports.Engine  '表單列印需用到的 namespace

Partial Public Class customers
    Inherits System.Windows.Forms.Form

#Region "#Windows Form Designer generated code "

    ''' <summary>
    ''' This field is Public while every other field here is Private or Friend, so code outside the
    ''' assembly can read or replace this text box. Replacing it moves any Handles-bound handlers to
    ''' the new box.
    ''' </summary>
    Public WithEvents keywords As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds one column layout for the customer grid. It applies only while its MappingName equals
    ''' the bound table's name.
    ''' </summary>
    Private WithEvents dgts_customers As System.Windows.Forms.DataGridTableStyle
    ''' <summary>
    ''' The column's MappingName must name a column of the bound table, or the column shows nothing
    ''' for it.
    ''' </summary>
    Private WithEvents dgc_id As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dgc_contact_man As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dgc_Email As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dgc_status As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dgc_country As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dgc_memo As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dgc_BD As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dgc_wechat As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dgc_addtime As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dgc_company As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dgc_number_talk_code As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dgc_number_talk As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dgc_address As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dgc_province As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dgc_town As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dgc_signature As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dgc_qq As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dgc_skype As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dgc_fax As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dgc_mobile As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dgc_industry As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dgc_data_input_man As System.Windows.Forms.DataGridTextBoxColumn

    ''' <summary>
    ''' The paging and search controls are Friend, so any code in the same assembly can reach them
    ''' directly.
    ''' </summary>
    Friend WithEvents lk_down_page As System.Windows.Forms.LinkLabel
    Friend WithEvents cb_tiao_page As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_country As System.Windows.Forms.Label
    Friend WithEvents lbl_status As System.Windows.Forms.Label
    Friend WithEvents lbl_keywords As System.Windows.Forms.Label
    Friend WithEvents lbl_email As System.Windows.Forms.Label
    Friend WithEvents lbl_name As System.Windows.Forms.Label
    Friend WithEvents bt_search_all_customers As System.Windows.Forms.Button
    Private WithEvents DataGridTextBoxColumn54 As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dgc_address1 As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dgc_record_type As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dgc_search_type As System.Windows.Forms.DataGridTextBoxColumn
    ''' <summary>
    ''' These two columns are Friend, unlike the Private columns around them.
    ''' </summary>
    Friend WithEvents dgc_datetime As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgc_role As System.Windows.Forms.DataGridTextBoxColumn
    ''' <summary>
    ''' Holds a second column layout. Whether a DataGrid uses this style or dgts_customers depends
    ''' on which style's MappingName matches the bound table's name.
    ''' </summary>
    Private WithEvents dgts_customers_small As System.Windows.Forms.DataGridTableStyle
    Private WithEvents DataGridTextBoxColumn29 As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents DataGridTextBoxColumn30 As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents DataGridTextBoxColumn31 As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents DataGridTextBoxColumn32 As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents DataGridTextBoxColumn1 As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents DataGridTextBoxColumn4 As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents DataGridTextBoxColumn6 As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents DataGridTextBoxColumn7 As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents DataGridTextBoxColumn8 As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents DataGridTextBoxColumn10 As System.Windows.Forms.DataGridTextBoxColumn

#End Region

End Class
