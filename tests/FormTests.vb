''' <summary>
''' Window-level checks of the start-up path and two forms. Start.Main blocks in Application.Run, so
''' a 50 ms Windows Forms timer ticking on that same thread finds the Job_log_add it opened and
''' closes it. Main then returns, and the flag and id passed as arguments can be checked. The
''' customers check counts the grid's three table styles and their columns and requires the search
''' and paging controls to be visible. With userID at 0, clicking save on product_cata_add must show
''' no dialog and leave the form open.
''' </summary>
Public Class FormTests
    <Fact>
    Public Sub StartRunsTheNamedFormWithItsFlagAndId()
        DbHelper.userID = 0
        Dim opened As Job_log_add = Nothing
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       opened = Application.OpenForms.OfType(Of Job_log_add).FirstOrDefault()
                                       If opened IsNot Nothing Then opened.Close()
                                   End Sub
            timer.Start()
            Start.Main({"Job_log_add", "update", "7"})
        End Using
        Assert.Equal("update", opened.flag)
        Assert.Equal(7, opened.id)
    End Sub

    <Fact>
    Public Sub CustomersScreenOpensWithItsGridAndControls()
        Using form As New customers
            form.Show()
            Dim grid = Modals.Find(Of DataGrid)(form, "DataGrid1")
            Dim styles = grid.TableStyles
            Assert.Equal(3, styles.Count)
            Assert.Equal(31, styles("customers").GridColumnStyles.Count)
            Assert.Equal("company", styles("customers").GridColumnStyles("company").MappingName)
            Assert.Equal(11, styles("customers_small").GridColumnStyles.Count)
            Assert.Equal(2, styles("customers_company").GridColumnStyles.Count)
            For Each name In {"keywords", "txt_keywords", "province", "city", "level", "status", "bt_search", "bt_search_all_customers",
                              "lbl_total", "lbl_page_tip", "cb_page", "cb_tiao_page", "lk_first", "lk_previous", "lk_next", "lk_last", "lk_down_page"}
                Assert.True(Modals.Find(Of Control)(form, name).Visible, name)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ProductCataAddOpensAndStopsAtTheLicenceCheck()
        DbHelper.userID = 0
        Using form As New product_cata_add With {.flag = "add"}
            form.Show()
            Assert.NotNull(form.Icon)
            Modals.Run(Sub() Modals.Find(Of Button)(form, "bt_save").PerformClick())
            Assert.Empty(Modals.Seen)
            Assert.True(form.Visible)
        End Using
    End Sub
End Class
