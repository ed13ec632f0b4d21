' Stand-in for the program's hidden-string table, which is not in the first commit: it serves no string.
Namespace f
    Public Class s
        Public Shared Function cqq(ByVal n As Integer) As String
            Throw New InvalidOperationException("String " & n & " is hidden.")
        End Function
    End Class
End Namespace
