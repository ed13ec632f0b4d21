Public Module Start
    ''' <summary>
    ''' No arguments: the customers screen. FORM FLAG [ID]: the form whose class is FORM, with its
    ''' flag and, where given, its id set, as its caller opens it.
    ''' </summary>
    Public Sub Main(ByVal args As String())
        Dim form As Form
        If args.Length > 0 Then
            form = CType(Activator.CreateInstance(Type.GetType("calvara." & args(0), True, True)), Form)
            CallByName(form, "flag", CallType.Let, args(1))
            If args.Length > 2 Then CallByName(form, "id", CallType.Let, args(2))
        Else
            form = New customers
        End If
        Application.Run(form)
    End Sub
End Module
