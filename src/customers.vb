' Declares the designer-generated part of a Windows Forms form, holding fields for passing values
' and query paging state, and releasing designer components when the form is disposed.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class customers
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '定义，传值时用到的标识符
    Public flag As String
    Public returnField As String
    Public selectValue As String

    '定义一些保存查询状态的变量
    Private where_sql As String
    Private is_desc As String
    Private order_field As String
    Private total As Integer
    ''' <summary>
    ''' Paging starts on page 1 with 25 rows per page, and max_page begins at 0.
    ''' </summary>
    Private page_size As Integer = 25
    Private max_page As Integer = 0
    Private cur_page As Integer = 1
    Private isCanEdit As Boolean
    Private isCanDel As Boolean

    Private bindingManager As BindingManagerBase
    Private dt As DataTable

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on explicit disposal and only when a container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes the base Form's cleanup run even if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
