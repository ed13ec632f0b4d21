' Converts print settings between the application's PrintOptions, Papersize and Margins types,
' Crystal Reports print options, and System.Drawing.Printing paper sizes and margins. Paper sizes
' cross between the Crystal and Drawing forms by matching RawKind or PaperName against the list
' that Printing.Papersizes returns for a named printer, so those lookups depend on that printer.
' Margins go through the Crystal PrintingConverter to move between PageMargins and Drawing
' Margins. The unit helpers treat the default unit as hundredths of an inch.
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports LzmTW.ApplicationBase.CustomPaper
Namespace Document
Public Class Converter
    ''' <summary>
    ''' The paper size is passed over as the stored RawKind with no printer lookup.
    ''' </summary>
    Public Shared Sub DocumentPrintOptionsToCryPrintOptions(ByVal printOptions As PrintOptions, ByVal cryPrintOptions As CrystalDecisions.CrystalReports.Engine.PrintOptions)
        Try
            With cryPrintOptions
                .PrinterName = printOptions.PrinterName
                If printOptions.Papersize.IsLandscape Then
                    .PaperOrientation = PaperOrientation.Landscape
                Else
                    .PaperOrientation = PaperOrientation.Portrait
                End If
                .PaperSize = DocumentPapersizeToCryPapersize(printOptions.Papersize)
                .ApplyPageMargins(DocumentMarginsToCryMargins(printOptions.Margins))
            End With
        Catch ex As Exception
            ' A bare Throw rethrows the original exception with its stack trace, so failures from
            ' the Crystal setters reach the caller unchanged.
            Throw
        End Try
    End Sub
    Public Shared Sub CryPrintOptionsToDocumentPrintOptions(ByVal cryPrintOptions As CrystalDecisions.CrystalReports.Engine.PrintOptions, ByVal printOptions As PrintOptions)
        ' When Crystal has no printer name, one is derived from the paper kind and written back
        ' onto the Crystal options, so the source object is modified too.
        If cryPrintOptions.PrinterName = "" Then
            cryPrintOptions.PrinterName = Printing.PrinterName(cryPrintOptions.PaperSize)
        End If
        With printOptions
            .PrinterName = cryPrintOptions.PrinterName
            ' The paper size is looked up against the printer name assigned just above, so these
            ' two assignments must stay in this order.
            .Papersize = CryPapersizeToDocumentPapersize(.PrinterName, cryPrintOptions.PaperSize)
            ' The orientation is set after the paper size is assigned because that assignment
            ' replaces the Papersize object and would discard an earlier flag.
            .Papersize.IsLandscape = cryPrintOptions.PaperOrientation = PaperOrientation.Landscape
            .Margins = CryMarginsToDocumentMargins(cryPrintOptions.PageMargins)
        End With
    End Sub
    ''' <summary>
    ''' Returns the first paper on the printer whose RawKind equals the Crystal value, or a
    ''' default-constructed PaperSize when none matches.
    ''' </summary>
    Public Shared Function CryPapersizeToDrawingPapersize(ByVal PrinterName As String, ByVal cryPapersize As Integer) As System.Drawing.Printing.PaperSize
        Dim result As New System.Drawing.Printing.PaperSize
        Dim DrawingPapersizes As System.Drawing.Printing.PaperSize() = Printing.Papersizes(PrinterName)
        Dim DrawingPapersize As System.Drawing.Printing.PaperSize
        For i As Integer = 0 To DrawingPapersizes.Length() - 1
            DrawingPapersize = DrawingPapersizes(i)
            If DrawingPapersize.RawKind = cryPapersize Then Return DrawingPapersize
        Next
        Return result
    End Function
    Public Shared Function CryPapersizeToDocumentPapersize(ByVal PrinterName As String, ByVal cryPapersize As Integer) As Papersize
        Return DrawingPapersizeToDocumentPapersize(CryPapersizeToDrawingPapersize(PrinterName, cryPapersize))
    End Function
    ''' <summary>
    ''' Matches by PaperName and returns the first match's RawKind, or 0 when no name matches.
    ''' </summary>
    Public Shared Function DrawingPapersizeToCryPapersize(ByVal PrinterName As String, ByVal Papersize As System.Drawing.Printing.PaperSize) As Integer
        Dim DrawingPapersizes As System.Drawing.Printing.PaperSize() = Printing.Papersizes(PrinterName)
        Dim DrawingPapersize As System.Drawing.Printing.PaperSize
        For i As Integer = 0 To DrawingPapersizes.Length() - 1
            DrawingPapersize = DrawingPapersizes(i)
            If DrawingPapersize.PaperName = Papersize.PaperName Then Return DrawingPapersize.RawKind
        Next
        Return 0
    End Function
    Public Shared Function DrawingPapersizeToDocumentPapersize(ByVal papersize As System.Drawing.Printing.PaperSize) As Papersize
        Dim result As New Papersize
        With result
            .PaperName = papersize.PaperName
            .RawKind = papersize.RawKind
            .Height = papersize.Height
            .Width = papersize.Width
            ' IsCustom is true only when Kind is PaperKind.Custom.
            .IsCustom = papersize.Kind = PaperKind.Custom
        End With
        Return result
    End Function
    ''' <summary>
    ''' The loop does not stop at a match, so the last paper with the same name wins; a
    ''' default-constructed PaperSize comes back when nothing matches.
    ''' </summary>
    Public Shared Function DocumentPapersizeToDrawingPapersize(ByVal PrinterName As String, ByVal papersize As Papersize) As System.Drawing.Printing.PaperSize
        Dim result As New System.Drawing.Printing.PaperSize
        Dim DrawingPapersizes As System.Drawing.Printing.PaperSize() = Printing.Papersizes(PrinterName)
        Dim DrawingPapersize As System.Drawing.Printing.PaperSize
        For i As Integer = 0 To DrawingPapersizes.Length() - 1
            DrawingPapersize = DrawingPapersizes(i)
            If DrawingPapersize.PaperName = papersize.PaperName Then
                result = DrawingPapersize
            End If
        Next
        Return result
    End Function
    Public Shared Function DocumentPapersizeToCryPapersize(ByVal papersize As Papersize) As Integer
        Return papersize.RawKind
    End Function
    Public Shared Function DrawingMarginsToDocumentMargins(ByVal margins As System.Drawing.Printing.Margins) As Margins
        Dim result As New Margins
        result.Bottom = margins.Bottom
        result.Left = margins.Left
        result.Right = margins.Right
        result.Top = margins.Top
        Return result
    End Function
    Public Shared Function CryMarginsToDocumentMargins(ByVal margins As CrystalDecisions.Shared.PageMargins) As Margins
        Dim result As New Margins
        ' Crystal's converter produces Drawing margins, whose four sides are then copied.
        Dim drawingMargins As System.Drawing.Printing.Margins = CrystalDecisions.CrystalReports.Engine.PrintingConverter.PageMarginsToMargins(margins)
        result.Bottom = drawingMargins.Bottom
        result.Left = drawingMargins.Left
        result.Right = drawingMargins.Right
        result.Top = drawingMargins.Top
        Return result
    End Function
    Public Shared Function DocumentMarginsToCryMargins(ByVal margins As Margins) As CrystalDecisions.Shared.PageMargins
        Dim result As New System.Drawing.Printing.Margins
        result.Bottom = margins.Bottom
        result.Left = margins.Left
        result.Right = margins.Right
        result.Top = margins.Top
        Return CrystalDecisions.CrystalReports.Engine.PrintingConverter.MarginsToPageMargins(result)
    End Function
    Public Shared Function UnitDefaultToInch(ByVal Value As Integer) As String
        ' For example, 250 becomes "2.50".
        Return (Value / 100).ToString("0.00")
    End Function
    Public Shared Function UnitDefaultToCm(ByVal Value As Integer) As String
        ' For example, 100 becomes 2.54 and formats as "2.54", and 250 gives "6.35".
        Return Math.Round(Value * 2.54 / 100, 2).ToString("0.00")
    End Function
    Public Shared Function InchToUnitDefault(ByVal Value As String) As Integer
        ' A trailing inch mark is removed, and Replace removes every quote in the string. For
        ' example, 2.5" parses to 2.5 and returns 250.
        If Value.EndsWith("""") Then Value = Value.Replace("""", "")
        Return CInt(CDbl(Value) * 100)
    End Function
    Public Shared Function CmToUnitDefault(ByVal Value As String) As Integer
        If Value.EndsWith("cm") Then Value = Value.Replace("cm", "")
        ' For example, "2.54cm" becomes 2.54, then 254 / 2.54 gives 100. CDbl parses using the
        ' current culture, so the decimal separator must match it.
        Return CInt(CDbl(Value) * 100 / 2.54)
    End Function
End Class
End Namespace
