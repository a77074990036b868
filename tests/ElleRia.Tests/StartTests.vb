

''' <summary>The module starts the way the suite starts it and shows the open purchase documents.</summary>
Public Class StartTests
    <Fact>
    Public Sub ModuleStartsOnFreshDatabaseAndListsOpenDocuments()
        ' With POSetup empty, the check below shows that starting the module writes exactly one
        ' setup row.
        Db.Exec(Db.Buy, "DELETE FROM POSetup")
        ' Status 0 counts as open and Status 3 as closed in the query below, so only START-1
        ' should be listed.
        Db.Exec(Db.Buy, "INSERT INTO Purchase (UniqueID, PONum, Status, DocType, Date) VALUES (@p0, 'START-1', 0, 1, @p1)", Guid.NewGuid(), Date.Today)
        Db.Exec(Db.Buy, "INSERT INTO Purchase (UniqueID, PONum, Status, DocType, Date) VALUES (@p0, 'START-2', 3, 1, @p1)", Guid.NewGuid(), Date.Today)

        Dim frm = OpenMain()
        ' The rights named on the test command line must grant all three flags.
        Assert.True(Rt_Admin And Rt_Edit And Rt_Mail)
        Try
            Assert.Equal(1, CInt(Db.Scalar(Db.Buy, "SELECT COUNT(*) FROM POSetup")))
            ' The expected count comes from the database, so open rows left by other tests are
            ' counted as well.
            Dim open = CInt(Db.Scalar(Db.Buy, "SELECT COUNT(*) FROM Purchase WHERE Status < 3 OR Status IS NULL"))
            Assert.Equal(open, frm.GridView2.DataRowCount)
            Dim shown = Enumerable.Range(0, frm.GridView2.DataRowCount).Select(Function(i) CStr(frm.GridView2.GetRowCellValue(i, "PONum"))).ToList()
            Assert.Contains("START-1", shown)
            Assert.DoesNotContain("START-2", shown)
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>The window closes after the Details tab was shown with empty numeric fields.</summary>
    <Fact>
    Public Sub ModuleClosesAfterDetailsShown()
        Dim frm = OpenMain()
        ' Index 1 selects the second tab page, and DoEvents lets it be shown before Close.
        frm.TabControl.SelectedTabPageIndex = 1
        Application.DoEvents()
        frm.Close()
        Application.DoEvents()
        Assert.True(frm.IsDisposed)
    End Sub
End Class
