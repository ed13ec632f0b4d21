Imports calvara
Namespace Global.DataAccess
''' <summary>
''' Module state shared by the whole process: one OleDb connection, created but not opened, that
''' every query here uses, and public fields most of which Sub New gives starting values; a Module's
''' Sub New runs once, before any member is first used.
''' </summary>
Module Db
    Public mk As Boolean
    Public connection As System.Data.OleDb.OleDbConnection
    Public mm As String
    Public mn As String
    Public mo As String
    Public mp As String
    Public mq As String
    Public mr As String
    Public ms As String
    Public mt As String
    Public mu As String
    Public mv As String
    Public mw As String
    Public mx As String
    Public my As String
    Public mz As System.Drawing.Rectangle
    Public na As Boolean
    Public nb As DataSet
    Public nc As String
    Public nd As Integer
    Public ne As Date
    Public nf As Boolean
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal name As String, ByVal key As String, ByVal _default As String, ByVal retval As String, ByVal cb As Integer, ByVal file As String) As Integer
    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal name As String, ByVal key As String, ByVal str As String, ByVal file As String) As Integer
    Sub New()
        ' 初始化数据层
        mk = False
        '存放连接语句
        connection = New System.Data.OleDb.OleDbConnection(f.s.cqq(1220) & Application.StartupPath & f.s.cqq(1224))
        mm = ""
        mn = Application.StartupPath & f.s.cqq(1228)
        mo = ""
        mp = ""
        mq = ""
        mr = ""
        ms = f.s.cqq(1232)
        mt = ""
        mw = ""
        mx = ""
        my = ""
        na = False
        nb = New DataSet
        nc = ""
        nd = 1
        ne = Today
        nf = True
    End Sub
    ''' <summary>
    ''' 返回一个DataTable
    ''' </summary>
    ''' <param name="dt">需要检索的datatable</param>
    ''' <param name="where">根据哪个字段检索</param>
    ''' <param name="keyword">
    ''' 需要检索的值
    ''' </param>
    ''' <returns>dt</returns>
    Public Function GetDataTable(ByVal dt As DataTable, ByVal where As String, ByVal keyword As String) As DataTable
        ' Filters rows already in memory, with no database call: where is the Select filter, and
        ' keyword goes to Select's second parameter, which is a sort expression. Example: where
        ' "qty > 5" with keyword "name DESC" gives copies of the rows with qty above 5, ordered by
        ' name descending; an empty where keeps every row.
        Dim row As DataRow(), result As DataTable, i As Integer
        result = dt.Clone()
        row = dt.Select(where, keyword)
        For i = 0 To row.Length - 1
            result.ImportRow(row(i))
        Next
        Return result
    End Function
    '<summary>
    '执行有结果的查询 如SELECT语句
    '</summary>
    ''' <param name="sql">
    '查询语句
    '</param>
    '返回DataTable
    Public Function GetDataTable(ByVal sql As String) As DataTable
        ' Fill opens the connection if it is closed and closes it again afterwards; on any error
        ' ShowError reports it, and the caller still gets a table, either empty or partly filled,
        ' never Nothing.
        Dim oleDad As System.Data.OleDb.OleDbDataAdapter
        Dim _dt As New DataTable
        Try
            oleDad = New System.Data.OleDb.OleDbDataAdapter(New System.Data.OleDb.OleDbCommand(sql, connection))
            oleDad.Fill(_dt)
        Catch ex As System.Exception
            ShowError(ex, sql)
        End Try
        Return _dt
    End Function
    '<summary>
    '执行有结果的查询 如SELECT语句 带分页功能哈
    '</summary>
    ''' <param name="inSql">原始SQL语句</param>
    ''' <param name="strSQLCont">count的SQL语句</param>
    ''' <param name="startPage">开始页码数</param>
    ''' <param name="endPage">结束页码数</param>
    ''' <returns>不为null，DataTable</returns>
    Public Function GetDataTable(ByVal strSQLCont As String, ByVal inSql As String, ByVal startPage As Integer, ByVal endPage As Integer) As DataTable
        ' The arguments feed Fill(dataSet, startRecord, maxRecords, srcTable): startPage is the
        ' zero-based first record, endPage the most records kept (0 keeps all the rest), and
        ' strSQLCont names the new table, which is looked up by that name below. Example: 20 and
        ' 10 keep records 21 to 30.
        Dim pageCount As DataSet
        Dim temp As DataTable
        temp = New DataTable
        pageCount = New DataSet

        Dim OleDad As System.Data.OleDb.OleDbDataAdapter
        Try
            OleDad = New System.Data.OleDb.OleDbDataAdapter(New System.Data.OleDb.OleDbCommand(inSql, connection))
            OleDad.Fill(pageCount, startPage, endPage, strSQLCont) '这里是添加数据的，以pageCount为容器

            temp = pageCount.Tables(strSQLCont) '这里返回有效的数据。

        Catch ex As Exception
            ShowError(ex, inSql)
        End Try

        Return temp
    End Function
    '<summary>
    '执行更新或增加语句 如UPDATE或INSERT
    '</summary>
    ''' <param name="sql">
    '需执行的SQL语句
    '</param>
    '返回是否执行成功
    Public Function ExecuteSql(ByVal sql As String) As Boolean
        ' Closing first gives each statement a fresh Open, and True only means ExecuteNonQuery did
        ' not throw. If it throws, the Close after it is skipped, and the state check at the next
        ' call closes the connection.
        Dim _Command As New System.Data.OleDb.OleDbCommand(sql, connection)
        Try
            If connection.State = ConnectionState.Open Then
                connection.Close()
            End If
            connection.Open()
            _Command.ExecuteNonQuery()
            connection.Close()
            ExecuteSql = True
        Catch ex As System.Exception
            ShowError(ex, sql)
            ExecuteSql = False
        End Try
    End Function
    '<summary>
    ' 返回指定条件的记录数
    '</summary>
    '<param name="str">数据库表名</param>
    '<param name="condition">查询条件</param>
    '<returns>条件查询出的记录数</returns>
    Public Function GetRecordCount(ByVal str As String, ByVal condition As String) As Integer
        ' str runs first as a plain statement, and the count then comes from a second query built
        ' around condition and read through GetDataTable. If that query fails, GetDataTable has
        ' already reported it and returned an empty table, so the result is 0 with no second
        ' dialog.
        Dim re As Integer
        Dim _dt As DataTable
        Dim _Command As New System.Data.OleDb.OleDbCommand(str, connection)
        Try
            If connection.State = ConnectionState.Open Then
                connection.Close()
            End If
            connection.Open()
            _Command.ExecuteNonQuery()
            connection.Close()
            _dt = GetDataTable(f.s.cqq(1236) & condition & f.s.cqq(1240))
            If _dt.Rows.Count > 0 Then
                ' A DBNull count becomes an empty string, which CInt rejects, so the Catch returns
                ' 0.
                re = CInt(_dt.Rows(0)(f.s.cqq(1244)).ToString())
            Else
                re = 0
            End If
        Catch ex As System.Exception
            ShowError(ex, str)
            re = 0
        End Try
        Return re
    End Function
    ''' <summary>
    ''' With an empty CardNumber the query holds only tableName. When there is no row, or the query
    ''' fails inside GetDataTable, the result is an empty string.
    ''' </summary>
    Public Function nj(ByVal tableName As String, ByVal CardNumber As String) As String
        Dim sql As String
        Dim _dt As DataTable
        Dim re As String
        re = ""
        If CardNumber = "" Then
            sql = f.s.cqq(1256) & tableName
        Else
            sql = f.s.cqq(1248) & tableName & f.s.cqq(1252) & CardNumber
        End If
        _dt = GetDataTable(sql)
        If _dt.Rows.Count > 0 Then
            re = CStr(_dt.Rows(0)(f.s.cqq(1260)))
        End If
        Return re
    End Function
    ''' <summary>
    ''' cardkind extends the query only when it is not empty. ToString turns DBNull into an empty
    ''' string, so no row, a failed query and a null value all give the f.s.cqq(1288) text.
    ''' </summary>
    Public Function nk(ByVal tableName As String, ByVal CardNumber As String, ByVal cardkind As String) As String
        Dim _sql As String
        Dim _dt As DataTable
        Dim _str As String
        _str = ""
        If cardkind = "" Then
            _sql = f.s.cqq(1276) & CardNumber & f.s.cqq(1280) & tableName
        Else
            _sql = f.s.cqq(1264) & CardNumber & f.s.cqq(1268) & tableName & f.s.cqq(1272) & cardkind
        End If
        _dt = GetDataTable(_sql)
        If _dt.Rows.Count > 0 Then
            _str = _dt.Rows(0)(f.s.cqq(1284)).ToString()
        End If
        If _str = "" Then
            _str = f.s.cqq(1288)
        End If
        Return _str
    End Function
    ''' <summary>
    ''' This is built like nk, but the value comes from the column named by CardNumber itself, which
    ''' must be one of the returned columns. Only a missing row gets the f.s.cqq(1312) text.
    ''' </summary>
    Public Function nl(ByVal tableName As String, ByVal CardNumber As String, ByVal cardkind As String) As String
        Dim _sql As String
        Dim _dt As DataTable
        Dim re As String
        re = ""
        If cardkind = "" Then
            _sql = f.s.cqq(1304) & CardNumber & f.s.cqq(1308) & tableName
        Else
            _sql = f.s.cqq(1292) & CardNumber & f.s.cqq(1296) & tableName & f.s.cqq(1300) & cardkind
        End If
        _dt = GetDataTable(_sql)
        If _dt.Rows.Count <= 0 Then
            re = f.s.cqq(1312)
        Else
            re = CStr(_dt.Rows(0)(CardNumber))
        End If
        Return re
    End Function
    ''' <summary>
    ''' Replace is case-sensitive by default and changes every occurrence; an empty sql comes back
    ''' as Nothing.
    ''' </summary>
    Public Function ReplaceSqlChar(ByVal sql As String) As String
        sql = Replace(sql, f.s.cqq(1316), f.s.cqq(1320))
        Return sql
    End Function
    ''' <summary>
    ''' The dialog is modal, so the log entry waits until the user closes it. The entry, appended to
    ''' a file under the startup folder, holds the time, the SQL and ex.ToString with its stack
    ''' trace, then a blank line.
    ''' </summary>
    Public Sub ShowError(ByVal ex As Exception, ByVal sql As String)
        Dim de As calvara.dlg_error
        Dim str, path As String
        de = New calvara.dlg_error
        de.txt_error.Text = f.s.cqq(1324) & sql & f.s.cqq(1328) & ex.Message
        de.ShowDialog()
        path = Application.StartupPath & f.s.cqq(1332)
        If Not System.IO.File.Exists(path) Then
            System.IO.File.Create(path).Close()
        End If
        str = f.s.cqq(1336) & System.Environment.NewLine
        str = str & Now.ToString() & System.Environment.NewLine
        str = str & f.s.cqq(1340) & sql & System.Environment.NewLine
        str = str & f.s.cqq(1344) & ex.ToString() & System.Environment.NewLine
        str = str & System.Environment.NewLine
        System.IO.File.AppendAllText(path, str)
    End Sub
    ''' <summary>
    ''' filter is used only when it is not empty, and condition follows it with the f.s.cqq(1348)
    ''' string put in front. Binding a DataTable makes each item a DataRowView, which
    ''' SetCheckedItems reads fields from by name.
    ''' </summary>
    Public Sub FillCheckedListBox(ByVal listBox As CheckedListBox, ByVal tableName As String, ByVal textField As String, ByVal valueField As String, ByVal filter As String, ByVal condition As String, ByVal other As String)
        Dim _dt As DataTable
        Dim _sql As String
        If condition <> "" Then
            condition = f.s.cqq(1348) & condition
        End If
        If filter = "" Then
            _sql = f.s.cqq(1352) & valueField & f.s.cqq(1356) & textField & f.s.cqq(1360) & tableName & condition
        Else
            _sql = f.s.cqq(1364) & valueField & f.s.cqq(1368) & textField & f.s.cqq(1372) & tableName & f.s.cqq(1376) & filter & condition
        End If
        _dt = GetDataTable(_sql)
        listBox.DataSource = _dt
        listBox.DisplayMember = textField
        listBox.ValueMember = valueField
    End Sub
    ''' <summary>
    ''' This only checks items and never unchecks them. checkedValues is split on commas alone, so
    ''' "2,5" gives "2" and "5"; each item whose field equals any entry is checked, and DBNull
    ''' fields are skipped.
    ''' </summary>
    Public Sub SetCheckedItems(ByVal listBox As CheckedListBox, ByVal field As String, ByVal checkedValues As String)
        Dim _values As String()
        Dim i, j As Integer
        Dim _item As Object
        ' An empty checkedValues selects the first item rather than checking it, and the split
        ' still yields one empty entry.
        If listBox.Items.Count > 0 And checkedValues = "" Then
            listBox.SelectedIndex = 0
        End If
        _values = checkedValues.Split(New Char() {","c})
        For i = 0 To listBox.Items.Count - 1
            _item = listBox.Items(i)
            If Not IsDBNull(_item(field)) Then
                For j = 0 To _values.Length - 1
                    If listBox.Items(i)(field) = _values(j) Then
                        listBox.SetItemChecked(i, True)
                    End If
                Next
            End If
        Next
    End Sub
End Module
End Namespace
