Imports System.Reflection

''' <summary>
''' Each test opens the change window the way a user does, by double-clicking a logged flight, and
''' checks what that window shows and what it saves.
''' </summary>
Public Class ChangeFlightTest
    Inherits ProgramTest

    ' Opens the logbook on two flights and double-clicks the second row, as a user does.
    Private Function OpenChangeFlight() As FS_Logbook.frmChangeFlight
        Forms.frmFSLogbook.Show()
        Query("INSERT INTO Aircrafts VALUES ('Cessna 172', 'Cessna', 1, 'Propeller'), ('Boeing 737', 'Boeing', 2, 'Jet')")
        AddFlight(1, "VFR", "40", #12/2/2026 9:00:00 AM#, "35", #12/2/2026 10:00:00 AM#)
        AddFlight(2, "IFR", "9000", #12/14/2026 10:00:00 PM#, "1200.5", #12/15/2026 6:45:00 AM#)
        Dim grid As DataGridView = OpenLogBook().DataGridView1
        ' Column 2 of row 1 is a cell of the second flight, and the event below gets the same
        ' indexes.
        grid.CurrentCell = grid.Item(2, 1)
        ' OnCellDoubleClick is protected, so reflection raises the grid's CellDoubleClick event as
        ' a real double-click would.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, New Object() {New DataGridViewCellEventArgs(2, 1)})
        Return Forms.frmChangeFlight
    End Function

    <Fact>
    Public Sub ShowsTheFlightAndSavesTheChangesToItAlone()
        Dim form As FS_Logbook.frmChangeFlight = OpenChangeFlight()
        Assert.True(form.Visible)
        ' The aircraft is AddFlight's Cessna 172, not the Boeing inserted with it, and 10:00 PM
        ' splits into hour 22 and minute 0.
        Assert.Equal({"Cessna 172", "True", "LPPT", "12/14/2026", "22", "0", "9000", "LPPR", "12/15/2026", "6", "45", "1200.5", "Training"},
                     {CStr(form.cboAircraft.SelectedItem), CStr(form.rdoIFR.Checked), form.txtDepartureAirport.Text, form.dataDeparture.Value.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture), form.txtDepartureHour.Text, form.txtDepartureMinute.Text, form.txtDepartureFuel.Text,
                      form.txtArrivalAirport.Text, form.dataArrival.Value.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture), form.txtArrivalHour.Text, form.txtArrivalMinute.Text, form.txtArrivalFuel.Text, form.txtFlightDescription.Text})
        form.cboAircraft.SelectedItem = "Boeing 737"
        form.rdoVFR.Checked = True
        form.txtDepartureAirport.Text = "KJFK"
        form.txtDepartureHour.Text = "21"
        form.txtArrivalAirport.Text = "EGLL"
        form.txtArrivalFuel.Text = "1500"
        form.txtFlightDescription.Text = "Transatlantic"
        ' Flight 1 is read before the save so the later comparison proves that only the
        ' double-clicked row changed.
        Dim first As Object() = Query("SELECT * FROM LogBook WHERE FlightRegistry = 1").Single()
        form.cmdSaveChanges.PerformClick()
        ' Only the hour changed, so the departure keeps its day and minute and moves from 22:00 to
        ' 21:00; the times are compared as CStr text, the form AddFlight stores them in.
        Assert.Equal({2L, "Boeing 737", "VFR", "KJFK", "9000", CStr(#12/14/2026 9:00:00 PM#), "EGLL", "1500", CStr(#12/15/2026 6:45:00 AM#), "Transatlantic"}, Query("SELECT * FROM LogBook WHERE FlightRegistry = 2").Single())
        Assert.Equal(first, Query("SELECT * FROM LogBook WHERE FlightRegistry = 1").Single())
        ' Saving closes the change window and shows the logbook's label asking for an update.
        Assert.True(form.IsDisposed)
        Assert.True(Forms.frmLogBook.lblClickHereToUpdate.Visible)
    End Sub

    <Fact>
    Public Sub SaveChecksTheFieldsAsANewFlightDoes()
        Dim form As FS_Logbook.frmChangeFlight = OpenChangeFlight()
        Dim before As List(Of Object()) = Query("SELECT * FROM LogBook")
        form.txtDepartureFuel.Text = ""
        form.txtArrivalHour.Text = "24"
        form.cmdSaveChanges.PerformClick()
        ' The range message comes before the blank-fields one, and the two faults get different
        ' colours: red for blank and green for out of range.
        Assert.Equal({"Arrival Hour must be between 00 and 23", "Please fill the blank fields"}, Messages)
        Assert.Equal(Color.Red, form.txtDepartureFuel.BackColor)
        Assert.Equal(Color.Green, form.txtArrivalHour.BackColor)
        form.txtDepartureFuel.Text = "9000"
        form.txtDepartureMinute.Text = "half"
        form.cmdSaveChanges.PerformClick()
        ' A filled field goes back to white; Skip(2) drops the first click's messages, leaving the
        ' text minute and the still bad arrival hour 24.
        Assert.Equal(Color.White, form.txtDepartureFuel.BackColor)
        Assert.Equal(Color.Green, form.txtDepartureMinute.BackColor)
        Assert.Equal({"Departure Minute must be between 00 and 59", "Arrival Hour must be between 00 and 23"}, Messages.Skip(2))
        ' Neither click saved anything, and the window stays open for correction.
        Assert.Equal(before, Query("SELECT * FROM LogBook"))
        Assert.True(form.Visible)
    End Sub
End Class
