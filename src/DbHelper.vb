Imports MySqlConnector

''' <summary>
''' The data layer of Job_log_add, contract_add, mail_template_add and product_cata_add, over the
''' database named by the connection setting "calvara" in App.config.
''' </summary>
Public Module DbHelper
    ''' <summary>The licence check: nothing in the program sets it, so it loads and saves nothing.</summary>
    Public userID As Integer

    Private ReadOnly Property ConnectionString() As String
        Get
            Return System.Configuration.ConfigurationManager.ConnectionStrings("calvara").ConnectionString
        End Get
    End Property

    '执行有结果的查询，出错时显示错误并返回空表
    Public Function ExcuteSelect(ByVal sql As String) As DataTable
        Dim dt As New DataTable
        Try
            Using adapter As New MySqlDataAdapter(sql, ConnectionString)
                adapter.Fill(dt)
            End Using
        Catch ex As Exception
            ShowError(sql, ex)
        End Try
        Return dt
    End Function

    '执行更新或增加语句，返回是否成功
    Public Function CheckExecuteSql(ByVal sql As String) As Boolean
        Try
            Using conn As New MySqlConnection(ConnectionString), cmd As New MySqlCommand(sql, conn)
                conn.Open()
                cmd.ExecuteNonQuery()
            End Using
            Return True
        Catch ex As Exception
            ShowError(sql, ex)
            Return False
        End Try
    End Function

    Private Sub ShowError(ByVal sql As String, ByVal ex As Exception)
        Dim de As New dlg_error
        de.txt_error.Text = sql & vbCrLf & ex.Message
        de.ShowDialog()
    End Sub

    Public Function ReplaceSqlChar(ByVal s As String) As String
        Return s.Replace("'", "''")
    End Function

    '第一行的字段值，无记录或为空时返回默认值
    Public Function GetSelectRecordsOneValue(ByVal sql As String, ByVal field As String, ByVal defaultValue As String) As String
        Dim dt As DataTable = ExcuteSelect(sql)
        If dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)(field)) Then Return defaultValue
        Return dt.Rows(0)(field).ToString()
    End Function

    Public Sub RunCommand(ByVal command As String)
        If command <> "" Then CheckExecuteSql(command)
    End Sub
End Module
