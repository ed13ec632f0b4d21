' Stand-in for Crystal Reports (CrystalDecisions.*), the report renderer, which is not on NuGet:
' only the print options and the margin conversion that src/Document/Converter.vb calls.
Namespace CrystalDecisions.Shared
    ''' <summary>
    ''' Crystal Reports' enum also has DefaultPaperOrientation, 0, which this stub leaves out.
    ''' </summary>
    Public Enum PaperOrientation
        Portrait = 1
        Landscape = 2
    End Enum

    ''' <summary>Page margins in twips (1/1440 inch).</summary>
    Public Structure PageMargins
        Public Left As Integer
        Public Top As Integer
        Public Right As Integer
        Public Bottom As Integer

        Public Sub New(ByVal left As Integer, ByVal top As Integer, ByVal right As Integer, ByVal bottom As Integer)
            Me.Left = left
            Me.Top = top
            Me.Right = right
            Me.Bottom = bottom
        End Sub
    End Structure
End Namespace

Namespace CrystalDecisions.CrystalReports.Engine
    Public Class PrintOptions
        Public Property PrinterName As String = ""
        Public Property PaperOrientation As CrystalDecisions.Shared.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
        ''' <summary>The paper's raw kind.</summary>
        Public Property PaperSize As Integer
        ''' <summary>
        ''' This property is settable here, whereas in Crystal Reports it only reads and
        ''' ApplyPageMargins is how margins change.
        ''' </summary>
        Public Property PageMargins As CrystalDecisions.Shared.PageMargins

        Public Sub ApplyPageMargins(ByVal margins As CrystalDecisions.Shared.PageMargins)
            PageMargins = margins
        End Sub
    End Class

    ''' <summary>Converts between the engine's twips and System.Drawing's hundredths of an inch.</summary>
    Public Class PrintingConverter
        Private Const TwipsPerHundredth As Double = 14.4

        Public Shared Function PageMarginsToMargins(ByVal margins As CrystalDecisions.Shared.PageMargins) As System.Drawing.Printing.Margins
            Return New System.Drawing.Printing.Margins(CInt(margins.Left / TwipsPerHundredth), CInt(margins.Right / TwipsPerHundredth),
                                                       CInt(margins.Top / TwipsPerHundredth), CInt(margins.Bottom / TwipsPerHundredth))
        End Function

        Public Shared Function MarginsToPageMargins(ByVal margins As System.Drawing.Printing.Margins) As CrystalDecisions.Shared.PageMargins
            Return New CrystalDecisions.Shared.PageMargins(CInt(margins.Left * TwipsPerHundredth), CInt(margins.Top * TwipsPerHundredth),
                                                           CInt(margins.Right * TwipsPerHundredth), CInt(margins.Bottom * TwipsPerHundredth))
        End Function
    End Class
End Namespace
