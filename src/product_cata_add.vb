''' <summary>
''' Dialog form that adds a subject or edits an existing one, depending on the public flag and id
''' the caller sets before showing it. In update mode, loading reads the row for id and shows its
''' subject text. Saving trims the text, passes it through ReplaceSqlChar, and builds and runs an
''' insert or an update keyed on id. It sets DialogResult.OK and closes only when the statement
''' succeeds.
''' </summary>
Public Class product_cata_add

    Public flag As String
    Public id As Integer
    Dim sql As String
    Dim dt As DataTable
    Private Sub product_cata_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Does nothing unless DbHelper.userID converts to True.
        If CBool(DbHelper.userID) = False Then Exit Sub
        Try
            If flag = f.s.cqq(14360) Then 'update
                sql = f.s.cqq(14364) & id
                dt = DataAccess.Db.GetDataTable(sql)
                ' If the query returns no rows, Rows(0) throws and the Catch below reports it.
                subject.Text = dt.Rows(0).Item(f.s.cqq(14368)).ToString 'this must be subject ,not subject id , subject id need not to display
            End If
        Catch ex As Exception
            MsgBox(ex.StackTrace & f.s.cqq(14372) & ex.Message)
        End Try
    End Sub

    Private Sub bt_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_cancel.Click
        Me.Close()
    End Sub

    Private Sub bt_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_save.Click
        Dim subject_ As String
        Dim sql_ As String

        If CBool(DbHelper.userID) = False Then Exit Sub
        subject_ = DataAccess.Db.ReplaceSqlChar(subject.Text.Trim)
        ' Whitespace-only input becomes empty after Trim and is rejected before any SQL runs.
        If subject_ = "" Then
            MessageBox.Show(f.s.cqq(14376), f.s.cqq(14380), MessageBoxButtons.OK, MessageBoxIcon.Information)
            subject.Focus()
            Exit Sub
        End If

        If flag = f.s.cqq(14384) Then 'add
            sql_ = f.s.cqq(14388) & subject_ & f.s.cqq(14392)
            ' When ExecuteSql returns False the dialog stays open, so the user can retry.
            If DataAccess.Db.ExecuteSql(sql_) Then
                DbHelper.RunCommand(f.s.cqq(14396))
                MessageBox.Show(f.s.cqq(14400), f.s.cqq(14404), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If

        If flag = f.s.cqq(14408) Then
            ' The id appended here is the same one used to load the row, so the edit targets that
            ' record.
            sql_ = f.s.cqq(14412) & subject_ & f.s.cqq(14416) & id
            If DataAccess.Db.ExecuteSql(sql_) Then
                DbHelper.RunCommand(f.s.cqq(14420))
                MessageBox.Show(f.s.cqq(14424), f.s.cqq(14428), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub
End Class
