''' <summary>
''' The first start creates the database with its Aircrafts and LogBook tables; a fresh main window
''' over an existing file, rows included, leaves every byte unchanged.
''' </summary>
Public Class StartTest
    Inherits ProgramTest

    <Fact>
    Public Sub FirstStartCreatesTheDatabaseAndLaterStartsLeaveItAsItIs()
        Forms.frmFSLogbook.Show()
        Assert.Equal({"Aircrafts", "LogBook"}, Query("SELECT name FROM sqlite_master WHERE type = 'table' ORDER BY name").Select(Function(row) row(0)))
        Query("INSERT INTO Aircrafts VALUES ('Cessna 172', 'Cessna', 1, 'Propeller')")
        Dim before As Byte() = File.ReadAllBytes(Database)
        Forms.frmFSLogbook = Nothing
        Forms.frmFSLogbook.Show()
        Assert.Equal(before, File.ReadAllBytes(Database))
    End Sub
End Class
