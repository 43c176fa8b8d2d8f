''' <summary>
''' Records flights through the window that the logbook's new-log picture opens, and checks the row
''' written to LogBook. A valid form stores the next registry number and the times as date text,
''' disposes the window and shows the logbook's update label. Blank fields turn red under one
''' message. Hours outside 0 to 23 and minutes outside 0 to 59, text included, turn green with one
''' message each. Either way nothing is saved and the window stays open.
''' </summary>
Public Class NewFlightTest
    Inherits ProgramTest

    Private Function OpenNewFlight() As FS_Logbook.frmNewFlight
        Click(OpenLogBook().picNewLog)
        Return Forms.frmNewFlight
    End Function

    Private Function OpenFilledNewFlight() As FS_Logbook.frmNewFlight
        Forms.frmFSLogbook.Show()
        Query("INSERT INTO Aircrafts VALUES ('Cessna 172', 'Cessna', 1, 'Propeller'), ('Boeing 737', 'Boeing', 2, 'Jet')")
        Dim form As FS_Logbook.frmNewFlight = OpenNewFlight()
        ' The aircraft list is sorted by name, Boeing 737 before Cessna 172 though inserted after
        ' it, so index 1 picks the Cessna.
        form.cboAircraft.SelectedIndex = 1
        form.rdoIFR.Checked = True
        form.txtDepartureAirport.Text = "LPPT"
        form.dataDeparture.Value = #12/14/2026#
        form.txtDepartureHour.Text = "9"
        form.txtDepartureMinute.Text = "5"
        form.txtDepartureFuel.Text = "50.7"
        form.txtArrivalAirport.Text = "LPPR"
        form.dataArrival.Value = #12/15/2026#
        ' Hour 0 and minute 59 are the edges of their ranges and store 12:59 AM on the arrival
        ' day.
        form.txtArrivalHour.Text = "0"
        form.txtArrivalMinute.Text = "59"
        form.txtArrivalFuel.Text = "20.2"
        ' The apostrophe in the description has to reach the table unchanged.
        form.txtFlightDescription.Text = "Pilot's first night"
        Return form
    End Function

    <Fact>
    Public Sub RecordsAFlightAndAsksTheLogbookToUpdate()
        Dim form As FS_Logbook.frmNewFlight = OpenFilledNewFlight()
        Assert.Equal({"Boeing 737", "Cessna 172"}, form.cboAircraft.Items.Cast(Of String)())
        form.cmdRecordLog.PerformClick()
        Assert.Empty(Messages)
        Assert.Equal({1L, "Cessna 172", "IFR", "LPPT", "50.7", CStr(#12/14/2026 9:05:00 AM#), "LPPR", "20.2", CStr(#12/15/2026 12:59:00 AM#), "Pilot's first night"}, Query("SELECT * FROM LogBook").Single())
        Assert.True(form.IsDisposed)
        Assert.True(Forms.frmLogBook.lblClickHereToUpdate.Visible)
    End Sub

    <Fact>
    Public Sub TheFlightRegistryIsOneMoreThanTheHighest()
        Forms.frmFSLogbook.Show()
        AddFlight(7, "VFR", "40", #12/2/2026 9:00:00 AM#, "35", #12/2/2026 10:00:00 AM#)
        ' Registries 7 then 3 are stored, so the next number must come from the highest, giving 8,
        ' not from the last row stored or the row count.
        AddFlight(3, "VFR", "40", #12/3/2026 9:00:00 AM#, "35", #12/3/2026 10:00:00 AM#)
        OpenFilledNewFlight().cmdRecordLog.PerformClick()
        Assert.Equal({3L, 7L, 8L}, Query("SELECT FlightRegistry FROM LogBook ORDER BY FlightRegistry").Select(Function(row) row(0)))
    End Sub

    <Fact>
    Public Sub WithNoAircraftTheWindowClosesWithItsMessage()
        ' With an empty Aircrafts table the window shows its message and hides as it opens.
        Dim form As FS_Logbook.frmNewFlight = OpenNewFlight()
        Assert.Equal({"Please Register at least one Aircraft"}, Messages)
        Assert.False(form.Visible)
    End Sub

    <Fact>
    Public Sub BlankFieldsTurnRedAndNothingIsSaved()
        Dim form As FS_Logbook.frmNewFlight = OpenFilledNewFlight()
        form.txtDepartureAirport.Text = ""
        form.txtArrivalMinute.Text = ""
        form.txtArrivalFuel.Text = ""
        form.cmdRecordLog.PerformClick()
        Assert.Equal({"Please fill the blank fields"}, Messages)
        Assert.All({form.txtDepartureAirport, form.txtArrivalMinute, form.txtArrivalFuel}, Sub(field) Assert.Equal(Color.Red, field.BackColor))
        Assert.All({form.txtArrivalAirport, form.txtDepartureHour, form.txtDepartureFuel}, Sub(field) Assert.Equal(Color.White, field.BackColor))
        Assert.Empty(Query("SELECT * FROM LogBook"))
        Assert.True(form.Visible)
    End Sub

    <Fact>
    Public Sub AnHourOrMinuteOutOfRangeTurnsGreenAndNothingIsSaved()
        Dim form As FS_Logbook.frmNewFlight = OpenFilledNewFlight()
        form.txtDepartureHour.Text = "24"
        form.txtDepartureMinute.Text = "-1"
        form.txtArrivalHour.Text = "23"
        form.txtArrivalMinute.Text = "60"
        form.cmdRecordLog.PerformClick()
        ' Messages follow field order, one per bad field, and the valid arrival hour 23 raises
        ' none.
        Assert.Equal({"Departure Hour must be between 00 and 23", "Departure Minute must be between 00 and 59", "Arrival Minute must be between 00 and 59"}, Messages)
        Assert.All({form.txtDepartureHour, form.txtDepartureMinute, form.txtArrivalMinute}, Sub(field) Assert.Equal(Color.Green, field.BackColor))
        Assert.Equal(Color.White, form.txtArrivalHour.BackColor)
        form.txtDepartureHour.Text = "9"
        form.txtDepartureMinute.Text = "5"
        ' A word fails the same check as a number out of range.
        form.txtArrivalHour.Text = "nine"
        form.txtArrivalMinute.Text = "59"
        form.cmdRecordLog.PerformClick()
        Assert.Equal("Arrival Hour must be between 00 and 23", Messages.Last())
        Assert.Equal(Color.Green, form.txtArrivalHour.BackColor)
        Assert.Empty(Query("SELECT * FROM LogBook"))
        Assert.True(form.Visible)
    End Sub
End Class
