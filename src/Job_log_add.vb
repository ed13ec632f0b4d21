''' <summary>
''' Dialog that creates or edits one row of the log_job table. The caller sets flag ("add" or
''' "update") and, for an update, id before showing it. On load, an update fills the text box and
''' date picker from that row. Save runs an insert or an update. After a successful insert the form
''' reads back the newest id and switches flag to "update", so later saves edit that same row.
''' </summary>
Public Class Job_log_add
    '自定義數據
    Public flag As String   '往面板傳遞參數：add為新增，update為修改
    ''' <summary>
    ''' Key of the row being edited, used in both the select and the update statements.
    ''' </summary>
    Public id As Integer

    Dim Sql As String
    Dim dt As DataTable

    Private Sub Job_log_add_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If userID Then
            Try
                ' Any flag other than "update" leaves the controls at their designer defaults.
                If StrComp(flag, "update") = 0 Then
                    Sql = "select * from log_job where id=" & id
                    dt = ExcuteSelect(Sql)

                    ' Rows(0) needs the id to exist; an empty result throws, and the catch below
                    ' reports it.
                    content.Text = dt.Rows(0).Item("content").ToString
                    addtime.Value = dt.Rows(0).Item("addtime")
                End If
            Catch ex As Exception
                MsgBox(ex.StackTrace & vbCrLf & ex.Message, , Nothing)
            End Try
        End If
    End Sub

    Private Sub bt_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_cancel.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub bt_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_save.Click
        Dim content As String
        Dim addtime As String
        Dim strSql As String

        If userID Then
            content = ReplaceSqlChar(Me.content.Text.Trim)

            ' Parts are not zero-padded, e.g. March 5 at 9:07:03 becomes "year-3-5 9:7:3".
            addtime = Me.addtime.Value.Year & "-" & Me.addtime.Value.Month & "-" & Me.addtime.Value.Day & " " & Me.addtime.Value.Hour & ":" & Me.addtime.Value.Minute & ":" & Me.addtime.Value.Second

            If StrComp(content, "") = 0 Then
                MessageBox.Show("請輸入工作內容！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.content.Focus()
                Exit Sub
            End If

            If StrComp(addtime, "") = 0 Then
                MessageBox.Show("請選擇時間！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.addtime.Focus()
                Exit Sub
            End If

            If StrComp(flag, "add") = 0 Then
                strSql = "insert into log_job (content,addtime) values('" & content & "','" & addtime & "')"
                If CheckExecuteSql(strSql) Then
                    ' The largest id is taken as the new row's key, with "0" as the fallback
                    ' value.
                    id = GetSelectRecordsOneValue("select max(id) as id from log_job", "id", "0")
                    MessageBox.Show("成功！！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    flag = "update"
                    ' Leaving here stops the update block below from also running on the same
                    ' click.
                    Exit Sub
                End If
            End If

            If StrComp(flag, "update") = 0 Then
                strSql = "update log_job set content='" & content & "',addtime='" & addtime & "' where id=" & id
                If CheckExecuteSql(strSql) Then
                    MessageBox.Show("成功！！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If

    End Sub

    Private Sub lbl_content_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
