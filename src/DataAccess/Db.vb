Imports calvara
Namespace Global.a
Partial Module o
    Public mk As Boolean
    Public ml As System.Data.OleDb.OleDbConnection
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
    Private Declare Function os Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal name As String, ByVal key As String, ByVal _default As String, ByVal retval As String, ByVal cb As Integer, ByVal file As String) As Integer
    Private Declare Function ot Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal name As String, ByVal key As String, ByVal str As String, ByVal file As String) As Integer
    Sub New()
        ' 初始化数据层
        pb()
        mk = False
        '存放连接语句
        ml = New System.Data.OleDb.OleDbConnection(pb(f.s.cqq(1220), dhg(), f.s.cqq(1224)))
        mm = ""
        mn = dhg() & f.s.cqq(1228)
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
        ne = dhh()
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
    Public Function ng(ByVal dt As DataTable, ByVal where As String, ByVal keyword As String) As DataTable
        Dim row As DataRow(), aa As DataTable, i As Integer
        aa = New DataTable
        aa = pb(dt)
        row = dhy(dt, where, keyword)
        For i = 0 To row.Length - 1
            pb(aa, row(i))
        Next
        Return aa
    End Function
    '<summary>
    '执行有结果的查询 如SELECT语句
    '</summary>
    ''' <param name="sql">
    '查询语句
    '</param>
    '返回DataTable
    Public Function ng(ByVal sql As String) As DataTable
        Dim oleDad As System.Data.OleDb.OleDbDataAdapter
        Dim _dt As New DataTable
        Try
            oleDad = New System.Data.OleDb.OleDbDataAdapter(New System.Data.OleDb.OleDbCommand(sql, ml))
            dkx(oleDad, _dt)
        Catch ex As System.Exception
            dkz(ex, sql)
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
    Public Function ng(ByVal strSQLCont As String, ByVal inSql As String, ByVal startPage As Integer, ByVal endPage As Integer) As DataTable
        Dim pageCount As DataSet
        Dim temp As DataTable
        temp = New DataTable
        pageCount = New DataSet

        Dim OleDad As System.Data.OleDb.OleDbDataAdapter
        Try
            OleDad = New System.Data.OleDb.OleDbDataAdapter(New System.Data.OleDb.OleDbCommand(inSql, ml))
            pb(OleDad, pageCount, startPage, endPage, strSQLCont) '这里是添加数据的，以pageCount为容器

            temp = dky(die(pageCount), strSQLCont) '这里返回有效的数据。

        Catch ex As Exception
            dkz(ex, inSql)
        End Try

        Return temp
    End Function
    '<summary>
    '执行更新或增加语句 如UPDATE或INSERT
    '</summary>
    ''' <param name="xuansql">
    '需执行的SQL语句
    '</param>
    '返回是否执行成功
    Public Function nh(ByVal xuansql As String) As Boolean
        Dim _Command As New System.Data.OleDb.OleDbCommand(xuansql, ml)
        Try
            If dig(ml) = ConnectionState.Open Then
                dih(ml)
            End If
            dii(ml)
            dij(_Command)
            dih(ml)
            nh = True
        Catch ex As System.Exception
            dkz(ex, xuansql)
            nh = False
        End Try
    End Function
    '<summary>
    ' 返回指定条件的记录数
    '</summary>
    '<param name="str">数据库表名</param>
    '<param name="condition">查询条件</param>
    '<returns>条件查询出的记录数</returns>
    Public Function ni(ByVal str As String, ByVal condition As String) As Integer
        Dim re As Integer
        Dim _dt As DataTable
        Dim _Command As New System.Data.OleDb.OleDbCommand(str, ml)
        Try
            If dig(ml) = ConnectionState.Open Then
                dih(ml)
            End If
            dii(ml)
            dij(_Command)
            dih(ml)
            _dt = dik(pb(f.s.cqq(1236), condition, f.s.cqq(1240)))
            If dil(_dt.Rows) > 0 Then
                re = din(dla(pb([dim](_dt), 0), f.s.cqq(1244)).ToString())
            Else
                re = 0
            End If
        Catch ex As System.Exception
            nn(ex, str)
            re = 0
        End Try
        Return re
    End Function
    Public Function nj(ByVal tableName As String, ByVal CardNumber As String) As String
        Dim sql As String
        Dim _dt As DataTable
        Dim re As String
        re = ""
        If pb(CardNumber, "", False) = 0 Then
            sql = dlb(f.s.cqq(1256), tableName)
        Else
            sql = f.s.cqq(1248) & tableName & f.s.cqq(1252) & CardNumber
        End If
        _dt = dik(sql)
        If dil([dim](_dt)) > 0 Then
            re = dio(dla(CType([dim](_dt), DataRowCollection)(0), f.s.cqq(1260)))
        End If
        Return re
    End Function
    Public Function nk(ByVal tableName As String, ByVal CardNumber As String, ByVal cardkind As String) As String
        Dim _sql As String
        Dim _dt As DataTable
        Dim _str As String
        Dim _strrr As String()
        _str = ""
        If cardkind = "" Then
            _sql = pb(f.s.cqq(1276), CardNumber, f.s.cqq(1280), tableName)
        Else
            _strrr = New String(5) {}
            _strrr(0) = f.s.cqq(1264)
            _strrr(1) = CardNumber
            _strrr(2) = f.s.cqq(1268)
            _strrr(3) = tableName
            _strrr(4) = f.s.cqq(1272)
            _strrr(5) = cardkind
            _sql = dip(_strrr)
        End If
        _dt = dik(_sql)
        If dil([dim](_dt)) > 0 Then
            _str = dla(pb([dim](_dt), 0), f.s.cqq(1284)).ToString()
        End If
        If _str = "" Then
            _str = f.s.cqq(1288)
        End If
        Return _str
    End Function
    Public Function nl(ByVal tableName As String, ByVal CardNumber As String, ByVal cardkind As String) As String
        Dim _sql As String
        Dim _dt As DataTable
        Dim re As String
        Dim _strrr As String()
        re = ""
        If pb(cardkind, "", False) = 0 Then
            _sql = pb(f.s.cqq(1304), CardNumber, f.s.cqq(1308), tableName)
        Else
            _strrr = New String(5) {}
            _strrr(0) = f.s.cqq(1292)
            _strrr(1) = CardNumber
            _strrr(2) = f.s.cqq(1296)
            _strrr(3) = tableName
            _strrr(4) = f.s.cqq(1300)
            _strrr(5) = cardkind
            _sql = dip(_strrr)
        End If
        _dt = dik(_sql)
        If dil(_dt.Rows) <= 0 Then
            re = f.s.cqq(1312)
        Else
            re = dio(dla(CType([dim](_dt), DataRowCollection)(0), CardNumber))
        End If
        Return re
    End Function
    Public Function nm(ByVal sql As String) As String
        sql = dhz(sql, f.s.cqq(1316), f.s.cqq(1320))
        Return sql
    End Function
    Public Sub nn(ByVal ex As Exception, ByVal sql As String)
        Dim de As calvara.dlg_error
        Dim str, path As String
        de = New calvara.dlg_error
        dlc(diq(de), pb(f.s.cqq(1324), sql, f.s.cqq(1328), dir(ex)))
        dis(de)
        path = dlb(dhg(), f.s.cqq(1332))
        If Not System.IO.File.Exists(path) Then
            dit(path)
        End If
        str = dlb(f.s.cqq(1336), dhj())
        str = pb(str, dhk().ToString(), dhj())
        str = pb(str, f.s.cqq(1340), sql, dhj())
        str = pb(str, f.s.cqq(1344), diu(ex), System.Environment.NewLine)
        str = pb(str, "", System.Environment.NewLine)
        dld(path, str)
    End Sub
    Public Sub no(ByVal listBox As CheckedListBox, ByVal tableName As String, ByVal textField As String, ByVal valueField As String, ByVal filter As String, ByVal condition As String, ByVal other As String)
        Dim _dt As DataTable
        Dim _sql As String
        Dim _strrr As String()
        If pb(condition, "", False) <> 0 Then
            condition = dlb(f.s.cqq(1348), condition)
        End If
        If pb(filter, "", False) = 0 Then
            _strrr = New String(6) {}
            _strrr(0) = f.s.cqq(1352)
            _strrr(1) = valueField
            _strrr(2) = f.s.cqq(1356)
            _strrr(3) = textField
            _strrr(4) = f.s.cqq(1360)
            _strrr(5) = tableName
            _strrr(6) = condition
            _sql = dip(_strrr)
        Else
            _strrr = New String(8) {}
            _strrr(0) = f.s.cqq(1364)
            _strrr(1) = valueField
            _strrr(2) = f.s.cqq(1368)
            _strrr(3) = textField
            _strrr(4) = f.s.cqq(1372)
            _strrr(5) = tableName
            _strrr(6) = f.s.cqq(1376)
            _strrr(7) = filter
            _strrr(8) = condition
            _sql = dip(_strrr)
        End If
        _dt = dik(_sql)
        dle(listBox, _dt)
        listBox.DisplayMember = textField
        dlf(listBox, valueField)
    End Sub
    Public Sub np(ByVal listBox As CheckedListBox, ByVal field As String, ByVal checkedValues As String)
        Dim _values As String()
        Dim i, j As Integer
        Dim _item As Object
        If diw(div(listBox)) > 0 And pb(checkedValues, "", False) = 0 Then
            dmk(listBox, 0)
        End If
        _values = dlg(checkedValues, New Char() {","c})
        For i = 0 To diw(div(listBox)) - 1
            _item = dml(listBox.Items, i)
            If Not diy(dix(dia(_item, New Object() {field}, Nothing))) Then
                For j = 0 To _values.Length - 1
                    If dmx(dia(CType(div(listBox), ListBox.ObjectCollection)(i), New Object() {field}, Nothing), _values(j), False) Then
                        pb(listBox, i, True)
                    End If
                Next
            End If
        Next
    End Sub
End Module
End Namespace
