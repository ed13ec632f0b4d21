''' <summary>
''' Shows a form for adding a contract record or editing an existing one, and the public flag field
''' chooses which. On load in edit mode, it reads the contract_info row with the given id and fills
''' the controls. On save, it reads the controls, checks them in order, and builds an insert or
''' update statement. It runs the statement through DbHelper. When that succeeds, it sets
''' DialogResult to OK and closes. Callers must set flag, and id when editing, before the form
''' loads.
''' </summary>
Public Class contract_add

    ''' <summary>
    ''' Compared with "修改" (edit) and "新建" (new). Any other value loads nothing and saves nothing.
    ''' </summary>
    Public flag As String
    ''' <summary>
    ''' Key of the contract_info row to load and update. It is used only when flag is "修改".
    ''' </summary>
    Public id As Integer
    Private ask_sql As String
    Private dt_contract As DataTable

    Private Sub contract_add_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When CBool(DbHelper.userID) is False, the fields stay empty.
        If Not CBool(DbHelper.userID) Then
            Exit Sub
        End If
        Try
            If flag = "修改" Then
                ask_sql = "select * from contract_info where id = " & CStr(id)
                dt_contract = DbHelper.ExcuteSelect(ask_sql)
                ' Rows(0) assumes the id matched a row. If none did, the exception goes to the
                ' Catch below.
                company.Text = dt_contract.Rows(0)("company").ToString
                total_money.Text = dt_contract.Rows(0)("total_money").ToString
                write_time.Value = CDate(dt_contract.Rows(0)("write_time"))
                Me.addtime.Value = CDate(dt_contract.Rows(0)("addtime"))
                content.Text = dt_contract.Rows(0)("content").ToString
            End If
        Catch ex As Exception
            ' Shows the stack trace followed by the message. The form stays open with whatever
            ' fields were filled before the failure.
            MsgBox(ex.StackTrace + "" + ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Sub bt_cancel_Click(ByVal s As Object, ByVal e As System.EventArgs) Handles bt_cancel.Click
        Me.Close()
    End Sub

    Private Sub bt_save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_save.Click
        Dim temp_addtime_to_sql As String
        Dim temp_company As String
        Dim temp_relation_info As String
        Dim temp_total_money As String
        Dim temp_write_time_to_sql As String
        Dim temp_sql As String
        ' The same userID test as on load. When it fails, saving silently does nothing.
        If Not CBool(DbHelper.userID) Then
            Exit Sub
        End If
        temp_company = DbHelper.ReplaceSqlChar(Me.company.Text.Trim)
        temp_total_money = DbHelper.ReplaceSqlChar(Me.total_money.Text.Trim)
        ' The parts are joined without zero padding, so month 3 and minute 7 appear as "3" and
        ' "7".
        temp_write_time_to_sql = CStr(Me.write_time.Value.Year) + "-" + CStr(Me.write_time.Value.Month) + "-" + CStr(Me.write_time.Value.Day) + " " + CStr(Me.write_time.Value.Hour) + ":" + CStr(Me.write_time.Value.Minute) + ":" + CStr(Me.write_time.Value.Second)
        temp_addtime_to_sql = CStr(Me.addtime.Value.Year) + "-" + CStr(Me.addtime.Value.Month) + "-" + CStr(Me.addtime.Value.Day) + " " + CStr(Me.addtime.Value.Hour) + ":" + CStr(Me.addtime.Value.Minute) + ":" + CStr(Me.addtime.Value.Second)
        temp_relation_info = DbHelper.ReplaceSqlChar(Me.content.Text.Trim)
        ' Checks run in order and stop at the first failure, which focuses the offending control.
        If temp_company = "" Then
            MessageBox.Show("未填写合同单位名称,请重新填写后保存.", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.company.Focus()
            Exit Sub
        End If
        If temp_total_money = "" Then
            MessageBox.Show("未填写合同金额,请重新填写后保存.", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            total_money.Focus()
            Exit Sub
        End If
        ' The amount goes into the SQL unquoted, so it must pass IsNumeric first.
        If Not IsNumeric(temp_total_money) Then
            MessageBox.Show("合同金额只能输入整数和小数,请重新填写后保存", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            total_money.Focus()
            Exit Sub
        End If
        If temp_write_time_to_sql = "" Then
            MessageBox.Show("未填写起草时间,请重新填写.", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.write_time.Focus()
            Exit Sub
        End If
        If temp_addtime_to_sql = "" Then
            MessageBox.Show("未填写添加时间,请重新填写.", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.addtime.Focus()
            Exit Sub
        End If

        If flag = "新建" Then
            temp_sql = "insert into contract_info (company,total_money,write_time,addtime,content) values ('" + temp_company + "'," + temp_total_money + ",'" + temp_write_time_to_sql + "','" + temp_addtime_to_sql + "','" + temp_relation_info + "')"
            ' If CheckExecuteSql returns False, the form stays open and this method shows no
            ' message.
            If DbHelper.CheckExecuteSql(temp_sql) Then
                DbHelper.RunCommand("")
                MessageBox.Show("操作成功", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' OK tells the caller that a save took place.
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If

        If flag = "修改" Then
            ' The where clause on id limits the update to the row loaded in contract_add_Load.
            temp_sql = "update contract_info set company='" + temp_company + "',total_money=" + temp_total_money + ",write_time='" + temp_write_time_to_sql + "',addtime='" + temp_addtime_to_sql + "',content='" + temp_relation_info + "' where id = " + CStr(id)
            If DbHelper.CheckExecuteSql(temp_sql) Then
                DbHelper.RunCommand("")
                MessageBox.Show("操作成功", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    Private Sub pan_buttom_Paint(ByVal s As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pan_buttom.Paint

    End Sub

End Class
