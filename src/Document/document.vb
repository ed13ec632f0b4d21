' Holds a document's printer, paper and margin settings in two serializable classes that can be
' cloned and compared. PrintOptions owns one Papersize and one Margins object, both created in its
' constructor. DefaultPrintOptions fills a fresh instance from the default printer's page
' settings. The setters store a new value only when it differs, and an empty printer name falls
' back to the default printer's name.
Imports System.ComponentModel

Namespace Document
<Serializable, _
AttributeUsage(AttributeTargets.All)> _
Public Class Papersize
    ''' <summary>
    ''' A new paper size starts marked as custom, and DefaultPrintOptions overwrites this flag from
    ''' the printer's paper kind.
    ''' </summary>
    Public Sub New()
        IsCustom = True
    End Sub

    ''' <summary>
    ''' Copies through Serialize.Clone and casts the result back to Papersize.
    ''' </summary>
    Public Function Clone() As Papersize
        Return DirectCast(Serialize.Clone(Me), Papersize)
    End Function

    ''' <summary>
    ''' Compares name, raw kind, orientation, width and height but not IsCustom, so two sizes that
    ''' differ only in that flag count as equal. This overload takes a Papersize and does not
    ''' override Object.Equals.
    ''' </summary>
    Public Function Equals(ByVal Value As Papersize) As Boolean
        With Me
            Return .PaperName = Value.PaperName AndAlso _
            .RawKind = Value.RawKind AndAlso _
            .IsLandscape = Value.IsLandscape AndAlso _
            .Width = Value.Width AndAlso _
            .Height = Value.Height
        End With
    End Function

    <Category("纸张格式"), Description("名称")> _
    Public Property PaperName() As String

    <Category("纸张格式"), Description("自定义")> _
    Public Property IsCustom() As Boolean

    <Category("纸张格式"), Description("RawKind值")> _
    Public Property RawKind() As Integer

    <Description("宽度"), Category("纸张格式")> _
    Public Property Width() As Integer

    <Description("高度"), Category("纸张格式")> _
    Public Property Height() As Integer

    <Description("横向"), Category("纸张格式")> _
    Public Property IsLandscape() As Boolean
End Class

<Serializable, _
AttributeUsage(AttributeTargets.All)> _
Public Class PrintOptions
    <Description("打印机"), Category("打印设置")> _
    Public Property PrinterName() As String
        Get
            Return _printerName
        End Get
        Set(ByVal value As String)
            ' An empty name is replaced by the default printer's name, and getting it builds a
            ' full default options object on each such call.
            If value = "" Then value = DefaultPrintOptions.PrinterName
            If Not _printerName.Equals(value) Then _printerName = value
        End Set
    End Property

    <Description("纸张"), Category("打印设置")> _
    Public Property Papersize() As Papersize
        Get
            Return _papersize
        End Get
        Set(ByVal value As Papersize)
            ' When all five fields match, the existing instance is kept. The caller's object is
            ' then not stored, so later edits to it do not reach these options.
            If _papersize.PaperName <> value.PaperName OrElse _
            _papersize.Height <> value.Height OrElse _
            _papersize.IsLandscape <> value.IsLandscape OrElse _
            _papersize.Width <> value.Width OrElse _
            _papersize.RawKind <> value.RawKind Then _papersize = value
        End Set
    End Property

    <Description("打印边距"), Category("打印设置")> _
    Public Property Margins() As Margins
        Get
            Return _margins
        End Get
        Set(ByVal value As Margins)
            ' The new object is stored only when at least one side differs, so changing Left from
            ' 100 to 80 replaces it.
            If _margins.Left <> value.Left OrElse _
            _margins.Top <> value.Top OrElse _
            _margins.Right <> value.Right OrElse _
            _margins.Bottom <> value.Bottom Then
                _margins = value
            End If
        End Set
    End Property

    Private _printerName As String
    Private _papersize As Papersize
    Private _margins As Margins

    Public Function Clone() As PrintOptions
        Return DirectCast(Serialize.Clone(Me), PrintOptions)
    End Function

    ''' <summary>
    ''' Each field gets a non-null starting value so the setters' comparisons have something to
    ''' compare against.
    ''' </summary>
    Public Sub New()
        _printerName = ""
        _papersize = New Papersize
        _margins = New Margins
    End Sub

    Public Shared Function DefaultPrintOptions() As PrintOptions
        Dim ps As New System.Drawing.Printing.PageSettings
        Dim po As New PrintOptions

        With ps.PrinterSettings.DefaultPageSettings
            ' The setter sends an empty name back into this method, so the name is stored directly.
            po._printerName = .PrinterSettings.PrinterName
            po.Papersize.PaperName = .PaperSize.PaperName
            po.Papersize.RawKind = .PaperSize.RawKind
            po.Papersize.Height = .PaperSize.Height
            po.Papersize.Width = .PaperSize.Width
            ' IsCustom is true only when the printer reports the Custom paper kind.
            po.Papersize.IsCustom = (.PaperSize.Kind = System.Drawing.Printing.PaperKind.Custom)
            po.Papersize.IsLandscape = .Landscape
            po.Margins.Bottom = .Margins.Bottom
            po.Margins.Left = .Margins.Left
            po.Margins.Right = .Margins.Right
            po.Margins.Top = .Margins.Top
        End With

        Return po
    End Function

    ''' <summary>
    ''' Paper sizes are compared without IsCustom, because Papersize.Equals leaves that flag out.
    ''' </summary>
    Public Function Equals(ByVal Value As PrintOptions) As Boolean
        Return Me.PrinterName = Value.PrinterName AndAlso _
        Me.Papersize.Equals(Value.Papersize) AndAlso _
        Me.Margins.Equals(Value.Margins)
    End Function
End Class
End Namespace
