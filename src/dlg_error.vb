''' <summary>
''' Modal error dialog that ShowError fills and shows; bt_close closes it.
''' </summary>
Public Class dlg_error

    Private Sub bt_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_close.Click
        Me.Close()
    End Sub
End Class
