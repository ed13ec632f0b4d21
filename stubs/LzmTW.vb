' Stand-in for LzmTW, a third-party library that is not on NuGet: the configuration entry types that
' src/Document/CCurrentConfigState.vb uses, and the print spooler's custom paper forms (a device's),
' kept here per printer in memory.
Namespace LzmTW.SerialConfig
    Public Interface IConfigInformation
        Property Name As String
        Property FileName As String
        Function Clone() As Object
    End Interface

    Public MustInherit Class ConfigInformationCollectionBase(Of T As IConfigInformation)
        Public MustOverride Sub Initialize()
    End Class
End Namespace

Namespace LzmTW.ApplicationBase
    Public Class CustomPaper
        ''' <summary>The custom sizes of each printer, by paper name: width, height, left, top, right, bottom in cm.</summary>
        Private Shared ReadOnly Papers As New Dictionary(Of String, Dictionary(Of String, Single()))

        Public Shared Sub AddCustomPaperSize(ByVal printerName As String, ByVal paperName As String, ByVal widthCm As Single, ByVal heightCm As Single,
                                             ByVal left As Single, ByVal top As Single, ByVal right As Single, ByVal bottom As Single)
            If Not Papers.ContainsKey(printerName) Then Papers(printerName) = New Dictionary(Of String, Single())
            Papers(printerName)(paperName) = New Single() {widthCm, heightCm, left, top, right, bottom}
        End Sub

        Public Shared Sub DeletePaperSize(ByVal printerName As String, ByVal paperName As String)
            If Papers.ContainsKey(printerName) Then Papers(printerName).Remove(paperName)
        End Sub
    End Class
End Namespace
