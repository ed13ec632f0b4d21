''' <summary>Closes each modal form (a MessageBox, dlg_error) that an action opens, and records its texts.</summary>
Public Class Modals
    Public Shared ReadOnly Seen As New List(Of String)

    Public Shared Sub Run(ByVal action As Action)
        Seen.Clear()
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each form As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
                                           Seen.Add(String.Join("|", Texts(form)))
                                           form.Close()
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
    End Sub

    ' The form's caption, its controls' texts and the texts it holds in fields (a MessageBox's message).
    Private Shared Iterator Function Texts(ByVal control As Control) As IEnumerable(Of String)
        For Each field In control.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.DeclaredOnly)
            If field.FieldType Is GetType(String) Then Yield CStr(field.GetValue(control))
        Next
        Yield control.Text
        For Each child As Control In control.Controls
            For Each s As String In Texts(child)
                Yield s
            Next
        Next
    End Function

    Public Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function
End Class
