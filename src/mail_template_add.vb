''' <summary>
''' Form for creating or editing one row of the globalemail table; the caller sets flag and id
''' before showing it. On load in "修改" mode the row with gm_id = id fills the subject and content
''' boxes. Save trims both fields, passes them through DbHelper.ReplaceSqlChar and rejects either
''' one if empty. It then inserts a '自定义' row stamped with Now() for "新建", or updates row id for
''' "修改", and closes with DialogResult OK on success.
''' </summary>
Public Class mail_template_add

    Public flag As String
    Public flag_status As Boolean
    Public id As Integer

    Dim sql As String
    Dim dt As DataTable

    Private Sub mail_template_add_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A userID that converts to False skips loading and leaves both boxes empty.
        If Not CBool(DbHelper.userID) Then
            Return
        End If

        Try

            If (flag = "修改") Then
                sql = "select * from globalemail where gm_id=" & CStr(id)
                dt = DbHelper.ExcuteSelect(sql)
                ' Rows(0) throws if no row has this id, and the Catch below shows the error
                ' instead.
                subject.Text = dt.Rows(0)("gm_title").ToString()
                content.Text = dt.Rows(0)("gm_content").ToString()
            End If

        Catch ex As Exception
            MsgBox(ex.StackTrace & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub bt_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_save.Click
        Dim content_ As String
        Dim subject_ As String
        Dim sqlStr As String

        ' Set before any check, so even a rejected or failed save makes a later cancel report OK.
        flag_status = True
        If Not CBool(DbHelper.userID) Then
            Return
        End If

        subject_ = DbHelper.ReplaceSqlChar(subject.Text.Trim())
        content_ = DbHelper.ReplaceSqlChar(content.Text.Trim())

        If (subject_ = "") Then
            MessageBox.Show("邮件模版主题不能为空", "邮件模版保存", MessageBoxButtons.OK, MessageBoxIcon.Information)
            subject.Focus()
            Return
        End If

        If (content_ = "") Then
            MessageBox.Show("邮件模版内容不能为空", "邮件模版保存", MessageBoxButtons.OK, MessageBoxIcon.Information)
            content.Focus()
            Return
        End If

        ' Any other flag value saves nothing after the empty-field checks pass.
        If (flag = "新建") Then
            sqlStr = "insert into globalemail(gm_type,gm_title,gm_content,gm_time) values ('自定义','" & subject_ & "','" & content_ & "',Now())"
            If DbHelper.CheckExecuteSql(sqlStr) Then
                MessageBox.Show("邮件模版添加成功", "邮件模版保存", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If

        If (flag = "修改") Then
            sqlStr = "update globalemail set gm_title='" & subject_ & "',gm_content='" & content_ & "' where gm_id=" & CStr(id)
            If DbHelper.CheckExecuteSql(sqlStr) Then
                MessageBox.Show("邮件模版修改成功", "邮件模版保存", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    Private Sub bt_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_cancel.Click
        If (flag_status) Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
        Me.Close()
    End Sub
End Class
