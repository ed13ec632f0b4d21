''' <summary>
''' Tests the data layer and three editing forms against a live database. xUnit builds a new
''' instance for each test, so the constructor gives every test a userID of 1 and empty log_job,
''' contract_info and globalemail tables. Forms are filled through Modals.Find by control name and
''' saved with bt_save through Modals.Run. Dialog texts are then checked in Modals.Seen, and saved
''' rows are read back through ExcuteSelect.
''' </summary>
Public Class DataTests
    Public Sub New()
        DbHelper.userID = 1
        For Each table In {"log_job", "contract_info", "globalemail"}
            DbHelper.CheckExecuteSql("delete from " & table)
        Next
    End Sub

    ''' <summary>
    ''' The click goes through Modals.Run, so a message the save shows can be checked afterwards in
    ''' Modals.Seen.
    ''' </summary>
    Private Shared Sub Save(ByVal form As Form)
        Modals.Run(Sub() Modals.Find(Of Button)(form, "bt_save").PerformClick())
    End Sub

    Private Shared Function Rows(ByVal sql As String) As DataRowCollection
        Return DbHelper.ExcuteSelect(sql).Rows
    End Function

    <Fact>
    Public Sub JobLogAddsThenUpdatesAndLoads()
        ' The time has no fraction of a second, so the value read back from addtime must match it
        ' exactly.
        Dim time As New Date(2026, 3, 4, 5, 6, 7)
        Using form As New Job_log_add With {.flag = "add"}
            form.Show()
            Modals.Find(Of TextBox)(form, "content").Text = "first"
            Modals.Find(Of DateTimePicker)(form, "addtime").Value = time
            Save(form)
            ' The first save switches the form to update mode, so the second save must change the
            ' same row; the count of 1 below checks this.
            Assert.Equal("update", form.flag)
            ' A quote and a backslash check that the text is stored unchanged by the form's SQL.
            Modals.Find(Of TextBox)(form, "content").Text = "it's C:\temp"
            Save(form)
            Dim saved = Rows("select * from log_job")
            Assert.Equal(1, saved.Count)
            Assert.Equal("it's C:\temp", saved(0)("content"))
            Assert.Equal(time, saved(0)("addtime"))
            Assert.Equal(CInt(saved(0)("id")), form.id)
        End Using
        Using form As New Job_log_add With {.flag = "update", .id = Rows("select id from log_job")(0)("id")}
            form.Show()
            Assert.Equal("it's C:\temp", Modals.Find(Of TextBox)(form, "content").Text)
            Assert.Equal(time, Modals.Find(Of DateTimePicker)(form, "addtime").Value)
        End Using
    End Sub

    <Fact>
    Public Sub JobLogWithEmptyContentSavesNothing()
        Using form As New Job_log_add With {.flag = "add"}
            form.Show()
            Save(form)
            ' The flag still being add shows nothing was inserted, and the single dialog must be
            ' the form's message for missing content.
            Assert.Equal("add", form.flag)
            Assert.Contains("請輸入工作內容！", Modals.Seen.Single())
        End Using
        Assert.Equal(0, Rows("select * from log_job").Count)
    End Sub

    <Fact>
    Public Sub ContractAddsThenLoadsAndUpdates()
        Using form As New contract_add With {.flag = "新建"}
            form.Show()
            Modals.Find(Of TextBox)(form, "company").Text = "O'Brien Ltd"
            Modals.Find(Of TextBox)(form, "total_money").Text = "1234.5"
            Modals.Find(Of TextBox)(form, "content").Text = "first"
            Save(form)
            Assert.Equal(DialogResult.OK, form.DialogResult)
        End Using
        Dim id As Integer = Rows("select id from contract_info")(0)("id")
        Using form As New contract_add With {.flag = "修改", .id = id}
            form.Show()
            Assert.Equal("O'Brien Ltd", Modals.Find(Of TextBox)(form, "company").Text)
            ' The values are compared as numbers, so how the form formats 1234.5 in the box does
            ' not matter.
            Assert.Equal(1234.5D, CDec(Modals.Find(Of TextBox)(form, "total_money").Text))
            Modals.Find(Of TextBox)(form, "content").Text = "changed"
            Save(form)
            Assert.Equal(DialogResult.OK, form.DialogResult)
        End Using
        Dim saved = Rows("select * from contract_info")
        Assert.Equal(1, saved.Count)
        Assert.Equal("changed", saved(0)("content"))
    End Sub

    ''' <summary>
    ''' The cases are no company with valid money, and a company with non-numeric money; both must
    ''' leave contract_info empty without an OK result.
    ''' </summary>
    <Theory>
    <InlineData("", "10")>
    <InlineData("ACME", "ten")>
    Public Sub ContractWithoutCompanyOrNumericMoneySavesNothing(ByVal company As String, ByVal money As String)
        Using form As New contract_add With {.flag = "新建"}
            form.Show()
            Modals.Find(Of TextBox)(form, "company").Text = company
            Modals.Find(Of TextBox)(form, "total_money").Text = money
            Save(form)
            Assert.NotEqual(DialogResult.OK, form.DialogResult)
        End Using
        Assert.Equal(0, Rows("select * from contract_info").Count)
    End Sub

    <Fact>
    Public Sub MailTemplateAddsThenLoadsAndUpdates()
        Using form As New mail_template_add With {.flag = "新建"}
            form.Show()
            Modals.Find(Of TextBox)(form, "subject").Text = "Welcome"
            Modals.Find(Of TextBox)(form, "content").Text = "Hello"
            Save(form)
            Assert.Equal(DialogResult.OK, form.DialogResult)
        End Using
        Dim saved = Rows("select * from globalemail")(0)
        Assert.Equal("自定义", saved("gm_type"))
        ' The form stamps gm_time itself, so the test only requires it to fall within five minutes
        ' of now either way.
        Assert.InRange(CDate(saved("gm_time")), Now.AddMinutes(-5), Now.AddMinutes(5))
        Using form As New mail_template_add With {.flag = "修改", .id = saved("gm_id")}
            form.Show()
            Assert.Equal("Hello", Modals.Find(Of TextBox)(form, "content").Text)
            Modals.Find(Of TextBox)(form, "subject").Text = "Hi"
            Save(form)
        End Using
        Assert.Equal("Hi", Rows("select gm_title from globalemail")(0)("gm_title"))
    End Sub

    <Fact>
    Public Sub MailTemplateWithoutSubjectSavesNothing()
        Using form As New mail_template_add With {.flag = "新建"}
            form.Show()
            Modals.Find(Of TextBox)(form, "content").Text = "Hello"
            Save(form)
        End Using
        Assert.Equal(0, Rows("select * from globalemail").Count)
    End Sub

    <Fact>
    Public Sub WithoutLicenceNothingLoadsOrSaves()
        ' The row is inserted while the constructor's licence is still set; only afterwards does
        ' userID drop to 0.
        DbHelper.CheckExecuteSql("insert into log_job (content) values ('kept')")
        DbHelper.userID = 0
        Using form As New Job_log_add With {.flag = "update", .id = Rows("select id from log_job")(0)("id")}
            form.Show()
            ' Without the licence the form loads nothing, and the save below must leave kept in
            ' place.
            Assert.Equal("", Modals.Find(Of TextBox)(form, "content").Text)
            Modals.Find(Of TextBox)(form, "content").Text = "changed"
            Save(form)
        End Using
        Assert.Equal("kept", Rows("select content from log_job")(0)("content"))
    End Sub

    <Fact>
    Public Sub FailingStatementShowsItInTheErrorDialog()
        Dim ok As Boolean = True
        Modals.Run(Sub() ok = DbHelper.CheckExecuteSql("insert into no_such_table values (1)"))
        Assert.False(ok)
        Assert.Contains("insert into no_such_table values (1)", Modals.Seen.Single())
        ' With the SQL text removed, no_such_table must still appear, so it also comes from the
        ' database's error message.
        Assert.Contains("no_such_table", Modals.Seen.Single().Replace("insert into no_such_table values (1)", ""))
    End Sub

    <Fact>
    Public Sub OneValueFallsBackToTheDefault()
        ' max over an empty table returns one row holding NULL, while a plain select returns no
        ' rows; both must give the default.
        Assert.Equal("0", DbHelper.GetSelectRecordsOneValue("select max(id) as id from log_job", "id", "0"))
        Assert.Equal("0", DbHelper.GetSelectRecordsOneValue("select id from log_job", "id", "0"))
        Dim rows As Integer = -1
        ' A failing select still returns a table with no rows and shows its dialog.
        Modals.Run(Sub() rows = DbHelper.ExcuteSelect("select * from no_such_table").Rows.Count)
        Assert.Equal(0, rows)
        Assert.Contains("select * from no_such_table", Modals.Seen.Single())
    End Sub
End Class
