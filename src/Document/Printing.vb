' Answers questions about printers and paper sizes through System.Drawing.Printing, and adds or
' deletes custom paper forms through LzmTW.ApplicationBase.CustomPaper. The shared constructor
' takes the list of installed printers once, so printers added later stay out of InstallPrinters
' for the life of the process. The paper-size lookups return a fallback entry when no name
' matches. PrinterName scans each installed printer's paper list for a RawKind.
Option Explicit On 

Imports System.Threading
Imports System.Drawing.Printing

Namespace Document
Public Class Printing
    Private Shared _InstallPrinters() As String = New String() {}

    Public Shared ReadOnly Property InstallPrinters() As String()
        Get
            Return _InstallPrinters
        End Get
    End Property

    Private Sub New()
    End Sub

    Shared Sub New()
        Dim PS As New PageSettings
        ' ReDim to Count - 1 makes the array exactly as long as the list, and an empty array when
        ' there are no printers.
        ReDim _InstallPrinters(PrinterSettings.InstalledPrinters.Count - 1)
        ' Through ICollection: Mono does not implement the typed CopyTo.
        CType(PrinterSettings.InstalledPrinters, ICollection).CopyTo(_InstallPrinters, 0)
    End Sub

    Public Shared Function DefaultPrinterName() As String
        Dim PS As New PrinterSettings
        Return PS.DefaultPageSettings.PrinterSettings.PrinterName
    End Function

    Public Shared Function DefaultPapersize(ByVal PrinterName As String) As System.Drawing.Printing.PaperSize
        Dim PS As New PrinterSettings
        PS.PrinterName = PrinterName
        Return PS.DefaultPageSettings.PaperSize
    End Function
    Public Shared Function Papersize(ByVal Papersizes() As System.Drawing.Printing.PaperSize, ByVal PaperName As String) As System.Drawing.Printing.PaperSize
        ' With no matching name, the first entry is returned. An empty array fails here, before
        ' the loop runs.
        Papersize = Papersizes(0)
        For Each Pa As System.Drawing.Printing.PaperSize In Papersizes
            If Pa.PaperName = PaperName Then Return Pa
        Next
    End Function

    Public Shared Function Papersize(ByVal PrinterName As String, ByVal PaperName As String) As System.Drawing.Printing.PaperSize
        ' With no matching name, the printer's default paper size is returned.
        Papersize = DefaultPapersize(PrinterName)
        For Each Pa As System.Drawing.Printing.PaperSize In Papersizes(PrinterName)
            If Pa.PaperName = PaperName Then Return Pa
        Next
    End Function

    Public Shared Function PrinterName(ByVal RawKind As Integer) As String
        Dim Pa As System.Drawing.Printing.PaperSize, PN As String
        PrinterName = DefaultPrinterName()
        For Each PN In InstallPrinters
            For Each Pa In Printing.Papersizes(PN)
                If Pa.RawKind = RawKind Then
                    PrinterName = PN
                    ' Exit For leaves only the inner loop, so the later printers are still
                    ' scanned. If printers A and B both offer RawKind 9, the result is B.
                    Exit For
                End If
            Next
        Next
    End Function

    Public Shared Function Papersizes(ByVal PrinterName As String) As System.Drawing.Printing.PaperSize()
        Dim PS As New PageSettings
        ' Each call builds new settings, so the named printer's paper list is read again.
        PS.PrinterSettings.PrinterName = PrinterName
        Dim Pas(PS.PrinterSettings.PaperSizes.Count - 1) As System.Drawing.Printing.PaperSize
        CType(PS.PrinterSettings.PaperSizes, ICollection).CopyTo(Pas, 0)
        Return Pas
    End Function

    Public Shared Sub DeleteCustomPapersize(ByVal PrinterName As String, ByVal PaperName As String)
        LzmTW.ApplicationBase.CustomPaper.DeletePaperSize(PrinterName, PaperName)
        ' The caller's thread is blocked for 2000 ms, so each delete or add takes at least two
        ' seconds.
        System.Threading.Thread.Sleep(2000)
    End Sub

    Public Shared Sub AddCustomPapersize(ByVal PrinterName As String, ByVal PaperName As String, ByVal WidthCm As Single, ByVal HeightCm As Single)
        LzmTW.ApplicationBase.CustomPaper.AddCustomPaperSize(PrinterName, PaperName, WidthCm, HeightCm, 0, 0, 0, 0)
        System.Threading.Thread.Sleep(2000)
    End Sub
End Class
End Namespace
