Namespace Global.a
Partial Module o
    Public Sub pb()
        ' 初始化数据层
    End Sub
    Public Function dhg() As String
        Return Application.StartupPath
    End Function
    Public Function dhh() As Date
        Return Today
    End Function
    Public Function dhk() As Date
        Return Now
    End Function
    Public Function dhj() As String
        Return Environment.NewLine
    End Function
    Public Function pb(ByVal s1 As String, ByVal s2 As String, ByVal s3 As String) As String
        Return s1 & s2 & s3
    End Function
    Public Function pb(ByVal s1 As String, ByVal s2 As String, ByVal s3 As String, ByVal s4 As String) As String
        Return s1 & s2 & s3 & s4
    End Function
    Public Function dlb(ByVal s1 As String, ByVal s2 As String) As String
        Return s1 & s2
    End Function
    Public Function dip(ByVal values As String()) As String
        Return String.Concat(values)
    End Function
    Public Function dhz(ByVal s As String, ByVal find As String, ByVal replacement As String) As String
        Return Replace(s, find, replacement)
    End Function
    Public Function pb(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer
        Return CompilerServices.Operators.CompareString(left, right, textCompare)
    End Function
    Public Function pb(ByVal dt As DataTable) As DataTable
        Return dt.Clone()
    End Function
    Public Sub pb(ByVal dt As DataTable, ByVal row As DataRow)
        dt.ImportRow(row)
    End Sub
    Public Function dhy(ByVal dt As DataTable, ByVal filter As String, ByVal sort As String) As DataRow()
        Return dt.Select(filter, sort)
    End Function
    Public Function dkx(ByVal adapter As System.Data.Common.DbDataAdapter, ByVal dt As DataTable) As Integer
        Return adapter.Fill(dt)
    End Function
    Public Function pb(ByVal adapter As System.Data.Common.DbDataAdapter, ByVal ds As DataSet, ByVal start As Integer, ByVal max As Integer, ByVal srcTable As String) As Integer
        Return adapter.Fill(ds, start, max, srcTable)
    End Function
    Public Function die(ByVal ds As DataSet) As DataTableCollection
        Return ds.Tables
    End Function
    Public Function dky(ByVal tables As DataTableCollection, ByVal name As String) As DataTable
        Return tables(name)
    End Function
    Public Function dig(ByVal conn As System.Data.Common.DbConnection) As ConnectionState
        Return conn.State
    End Function
    Public Sub dih(ByVal conn As System.Data.Common.DbConnection)
        conn.Close()
    End Sub
    Public Sub dii(ByVal conn As System.Data.Common.DbConnection)
        conn.Open()
    End Sub
    Public Function dij(ByVal cmd As System.Data.Common.DbCommand) As Integer
        Return cmd.ExecuteNonQuery()
    End Function
    Public Function dik(ByVal sql As String) As DataTable
        Return ng(sql)
    End Function
    Public Sub dkz(ByVal ex As Exception, ByVal sql As String)
        nn(ex, sql)
    End Sub
    Public Function [dim](ByVal dt As DataTable) As DataRowCollection
        Return dt.Rows
    End Function
    Public Function dil(ByVal rows As DataRowCollection) As Integer
        Return rows.Count
    End Function
    Public Function pb(ByVal rows As DataRowCollection, ByVal i As Integer) As DataRow
        Return rows(i)
    End Function
    Public Function dla(ByVal row As DataRow, ByVal field As String) As Object
        Return row(field)
    End Function
    Public Function din(ByVal s As String) As Integer
        Return CInt(s)
    End Function
    Public Function dio(ByVal o As Object) As String
        Return CStr(o)
    End Function
    Public Function dir(ByVal ex As Exception) As String
        Return ex.Message
    End Function
    Public Function diu(ByVal ex As Exception) As String
        Return ex.ToString()
    End Function
    Public Sub dit(ByVal path As String)
        System.IO.File.Create(path).Close()
    End Sub
    Public Sub dld(ByVal path As String, ByVal text As String)
        System.IO.File.AppendAllText(path, text)
    End Sub
    Public Function diq(ByVal de As calvara.dlg_error) As TextBox
        Return de.txt_error
    End Function
    Public Sub dlc(ByVal control As Control, ByVal text As String)
        control.Text = text
    End Sub
    Public Function dis(ByVal de As calvara.dlg_error) As DialogResult
        Return de.ShowDialog()
    End Function
    Public Sub dle(ByVal list As ListControl, ByVal dt As DataTable)
        list.DataSource = dt
    End Sub
    Public Sub dlf(ByVal list As ListControl, ByVal field As String)
        list.ValueMember = field
    End Sub
    Public Function div(ByVal list As CheckedListBox) As CheckedListBox.ObjectCollection
        Return list.Items
    End Function
    Public Function diw(ByVal items As ListBox.ObjectCollection) As Integer
        Return items.Count
    End Function
    Public Function dml(ByVal items As ListBox.ObjectCollection, ByVal i As Integer) As Object
        Return items(i)
    End Function
    Public Sub dmk(ByVal list As ListControl, ByVal i As Integer)
        list.SelectedIndex = i
    End Sub
    Public Function dlg(ByVal s As String, ByVal chars As Char()) As String()
        Return s.Split(chars)
    End Function
    Public Sub pb(ByVal list As CheckedListBox, ByVal i As Integer, ByVal value As Boolean)
        list.SetItemChecked(i, value)
    End Sub
    Public Function dia(ByVal obj As Object, ByVal args As Object(), ByVal names As String()) As Object
        Return CompilerServices.NewLateBinding.LateIndexGet(obj, args, names)
    End Function
    Public Function dix(ByVal o As Object) As Object
        Return System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(o)
    End Function
    Public Function diy(ByVal o As Object) As Boolean
        Return IsDBNull(o)
    End Function
    Public Function dmx(ByVal a As Object, ByVal b As Object, ByVal textCompare As Boolean) As Boolean
        Return CompilerServices.Operators.ConditionalCompareObjectEqual(a, b, textCompare)
    End Function
End Module
End Namespace
