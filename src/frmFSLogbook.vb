''' <summary>
''' Acts as a start screen: each picture click shows another form and hides this one. On load, it
''' makes sure the folder and Access database at a fixed path exist, creating the LogBook and
''' Aircrafts tables only when the database file is missing.
''' </summary>
Public Class frmFSLogbook

    '-----------------------------------------------------------------
    Private Sub picLogbook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picLogbook.Click
        frmLogBook.Show()
        Me.Hide()
    End Sub
    '-----------------------------------------------------------------
    Private Sub picKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picKey.Click
        frmNewAircraft.Show()
        Me.Hide()
    End Sub
    '-----------------------------------------------------------------
    Private Sub frmFSLogbook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim fso, cat, cn, cn1

        ' Late-bound COM objects are used through untyped variables, so this code compiles only
        ' with Option Strict off.
        fso = CreateObject("Scripting.FileSystemObject")

        If fso.FolderExists("C:\FS Logbook") Then
            'Do Nothing
        Else : fso.CreateFolder("C:\FS Logbook")
        End If
 
        ' An existing file is left as it is, so the tables are created just once and never checked
        ' or repaired.
        If fso.FileExists("C:\FS Logbook\FSLogbook.mdb") Then
            'Do Nothing
        Else
            cat = CreateObject("ADOX.Catalog")
            ' Create makes an empty Jet database file; the tables are added afterwards through ADO
            ' connections.
            cat.Create("Provider = Microsoft.Jet.OLEDB.4.0; Data Source = C:\FS Logbook\FSLogbook.mdb")
 
            cn = CreateObject("ADODB.Connection")
            cn.Open("Provider= Microsoft.Jet.OLEDB.4.0; Data Source= C:\FS Logbook\FSLogbook.mdb")
            cn.Execute("CREATE TABLE LogBook (FlightRegistry INTEGER, Aircraft TEXT(50), FlightRule TEXT(50), DepartureAirport TEXT(50), DepartureFuel TEXT(50), DepartureTime TEXT(50), ArrivalAirport TEXT(50), ArrivalFuel TEXT(50), ArrivalTime TEXT(50), FlightDescription MEMO)")
            cn.Close()

            cn1 = CreateObject("ADODB.Connection")
            cn1.Open("Provider= Microsoft.Jet.OLEDB.4.0; Data Source= C:\FS Logbook\FSLogbook.mdb")
            ' Each connection runs one statement and is closed before the next is opened.
            cn1.Execute("CREATE TABLE Aircrafts (Name TEXT(50), Manufacture TEXT(50), NumberofEngine INTEGER, EngineType TEXT(50))")
            cn1.Close()

        End If


    End Sub
    '-----------------------------------------------------------------
End Class
