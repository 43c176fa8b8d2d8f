''' <summary>
''' Checks the logbook window against flights stored straight into the database. Flight time is
''' arrival minus departure with unpadded minutes: 22:00 to 00:05 the next day shows 2:5, and 8:00
''' to 10:05 a day later shows 26:5. Fuel spent shows as a whole number, so 50.7 minus 20.2 gives
''' 30. The totals add the times per rule (30:40 in all, 2:30 IFR), sum the fuel spent to 55 and
''' count 3 landings. An empty logbook keeps its 9 columns and blank totals.
''' </summary>
Public Class LogBookTest
    Inherits ProgramTest

    Private Shared Function Cells(ByVal grid As DataGridView, ByVal column As String) As IEnumerable(Of String)
        Return Enumerable.Range(0, grid.RowCount).Select(Function(row) CStr(grid.Item(column, row).Value))
    End Function

    <Fact>
    Public Sub ListsEveryFlightWithItsTimeAndFuelAndTheTotals()
        Forms.frmFSLogbook.Show()
        AddFlight(1, "IFR", "50.7", #12/1/2026 9:00:00 AM#, "20.2", #12/1/2026 11:30:00 AM#)
        AddFlight(2, "VFR", "40", #12/2/2026 10:00:00 PM#, "35", #12/3/2026 12:05:00 AM#)
        AddFlight(3, "VFR", "30", #12/4/2026 8:00:00 AM#, "10", #12/5/2026 10:05:00 AM#)
        Dim form As FS_Logbook.frmLogBook = OpenLogBook()
        Assert.False(Forms.frmFSLogbook.Visible)
        Assert.Equal({"1", "2", "3"}, Cells(form.DataGridView1, "Flight Registry"))
        Assert.Equal({"2:30", "2:5", "26:5"}, Cells(form.DataGridView1, "Flight Time"))
        Assert.Equal({"30", "5", "20"}, Cells(form.DataGridView1, "Fuel Spent"))
        Assert.Equal({"30:40", "2:30", "28:10", "55", "3"}, {form.txtTotalFlightHours.Text, form.txtTotalIFRFlightHours.Text, form.txtTotalVFRFlightHours.Text, form.txtTotalFuel.Text, form.txtTotalLandings.Text})
        form.Close()
        Assert.True(Forms.frmFSLogbook.Visible)
    End Sub

    <Fact>
    Public Sub AnEmptyLogbookShowsNoRowsAndNoTotals()
        Dim form As FS_Logbook.frmLogBook = OpenLogBook()
        Assert.Equal(0, form.DataGridView1.RowCount)
        Assert.Equal(9, form.DataGridView1.ColumnCount)
        Assert.Equal("", form.txtTotalFlightHours.Text & form.txtTotalLandings.Text)
    End Sub

    <Fact>
    Public Sub ClickHereToUpdateRebuildsTheGridAndTotals()
        Forms.frmFSLogbook.Show()
        AddFlight(1, "IFR", "50", #12/1/2026 9:00:00 AM#, "20", #12/1/2026 11:30:00 AM#)
        Dim form As FS_Logbook.frmLogBook = OpenLogBook()
        ' Stored after the logbook opened, this flight shows only once the label is clicked; the
        ' rebuild keeps 9 columns and totals 2:30 plus 1:00 as 3:30.
        AddFlight(2, "VFR", "40", #12/2/2026 9:00:00 AM#, "35", #12/2/2026 10:00:00 AM#)
        form.lblClickHereToUpdate.Visible = True
        Click(form.lblClickHereToUpdate)
        Assert.False(form.lblClickHereToUpdate.Visible)
        Assert.Equal(9, form.DataGridView1.ColumnCount)
        Assert.Equal({"1", "2"}, Cells(form.DataGridView1, "Flight Registry"))
        Assert.Equal({"3:30", "2"}, {form.txtTotalFlightHours.Text, form.txtTotalLandings.Text})
    End Sub
End Class
