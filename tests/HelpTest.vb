''' <summary>
''' Clicks the help picture of four windows and checks that each message box starts with the same
''' lead-in and ends with its own e-mail address, in click order. An aircraft and a flight are
''' stored, and the logbook's FlightRegistry is set to that flight before the change window is
''' shown.
''' </summary>
Public Class HelpTest
    Inherits ProgramTest

    <Fact>
    Public Sub TheHelpPictureShowsTheContactAddress()
        Forms.frmFSLogbook.Show()
        Query("INSERT INTO Aircrafts VALUES ('Cessna 172', 'Cessna', 1, 'Propeller')")
        AddFlight(1, "VFR", "40", #12/2/2026 9:00:00 AM#, "35", #12/2/2026 10:00:00 AM#)
        Forms.frmLogBook.Show()
        Forms.frmLogBook.FlightRegistry = 1
        Forms.frmNewAircraft.Show()
        Forms.frmNewFlight.Show()
        Forms.frmChangeFlight.Show()
        Click(Forms.frmLogBook.picHelp)
        Click(Forms.frmNewAircraft.picHelp)
        Click(Forms.frmNewFlight.picHelp)
        Click(Forms.frmChangeFlight.picHelp)
        Assert.Equal({"feedback@logbook-support.example", "support@mail.example", "flightlog.support@mail.example", "author@example.com"}, Messages.Select(Function(text) text.Split(" "c).Last()))
        Assert.All(Messages, Sub(text) Assert.StartsWith("Problems, suggestion or changes," & vbCrLf & "Please send an e-mail to ", text))
    End Sub
End Class
