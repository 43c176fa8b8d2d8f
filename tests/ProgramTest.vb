Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's forms as a user does, through their default instances, each test on an
''' empty FSLOGBOOK_DRIVES folder of its own. Every message box the program shows is closed and
''' its text kept in Messages.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected ReadOnly Drives As String = Path.Combine(Path.GetTempPath(), "fslogbook-" & Guid.NewGuid().ToString("N"))
    Protected ReadOnly Messages As New List(Of String)
    Private WithEvents Closer As New Timer With {.Interval = 20}

    Protected Sub New()
        Directory.CreateDirectory(Drives)
        Environment.SetEnvironmentVariable("FSLOGBOOK_DRIVES", Drives)
        Closer.Start()
    End Sub

    Friend ReadOnly Property Forms() As FS_Logbook.My.MyProject.MyForms
        Get
            Return FS_Logbook.My.MyProject.Forms
        End Get
    End Property

    Protected ReadOnly Property Database() As String
        Get
            Return Path.Combine(Drives, "C", "FS Logbook", "FSLogbook.mdb")
        End Get
    End Property

    Private Sub Closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Closer.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Text = "FS Logbook Assitent").ToList()
            Messages.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
            box.Close()
        Next
    End Sub

    ' The main window, then its Logbook picture.
    Friend Function OpenLogBook() As FS_Logbook.frmLogBook
        Forms.frmFSLogbook.Show()
        Click(Forms.frmFSLogbook.picLogbook)
        Return Forms.frmLogBook
    End Function

    ' A user's click on a picture, label or button.
    Protected Shared Sub Click(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, New Object() {EventArgs.Empty})
    End Sub

    ' Runs sql on the database file, its values bound as @p0, @p1...
    Protected Function Query(ByVal sql As String, ByVal ParamArray values As Object()) As List(Of Object())
        Dim rows As New List(Of Object())
        Using db As New SqliteConnection("Data Source=" & Database & ";Pooling=False"), command As New SqliteCommand(sql, db)
            db.Open()
            For i As Integer = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Using reader As SqliteDataReader = command.ExecuteReader()
                While reader.Read()
                    Dim row(reader.FieldCount - 1) As Object
                    reader.GetValues(row)
                    rows.Add(row)
                End While
            End Using
        End Using
        Return rows
    End Function

    ' A flight stored as frmNewFlight stores it, the times as their text.
    Protected Sub AddFlight(ByVal registry As Integer, ByVal rule As String, ByVal departureFuel As String, ByVal departure As Date, ByVal arrivalFuel As String, ByVal arrival As Date)
        Query("INSERT INTO LogBook VALUES (@p0, 'Cessna 172', @p1, 'LPPT', @p2, @p3, 'LPPR', @p4, @p5, 'Training')", registry, rule, departureFuel, CStr(departure), arrivalFuel, CStr(arrival))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Closer.Stop()
        With Forms
            .frmChangeFlight = Nothing
            .frmNewFlight = Nothing
            .frmLogBook = Nothing
            .frmNewAircraft = Nothing
            .frmFSLogbook = Nothing
        End With
        Directory.Delete(Drives, True)
    End Sub
End Class
