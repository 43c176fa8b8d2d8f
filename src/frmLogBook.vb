''' <summary>
''' Shows each record of the LogBook table from a Jet database in a grid and totals landings, flight
''' hours overall and split by IFR and VFR, and fuel spent. FillTable runs on load: it adds the nine
''' columns, then walks the recordset, filling one grid row per record and adding each flight's span
''' to running totals. ClearTable, reached from the update label, removes those columns before
''' calling FillTable again, because every fill adds them anew. Double-clicking a row stores its
''' registry in FlightRegistry and opens the change form, and closing this form shows frmFSLogbook.
''' </summary>
Public Class frmLogBook
    Public FlightRegistry As Object

    Private Sub LogBook_Report_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillTable()

    End Sub

    Private Sub picNewLog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picNewLog.Click

        frmNewFlight.Show()

    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick

        ' With no rows there is no current row to read, so the handler stops here.
        If DataGridView1.RowCount = 0 Then

            Return

        End If

        ' Uses the current row, not e.RowIndex, so double-clicking a header still picks the
        ' selected row.
        ' Set before frmChangeFlight is shown.
        FlightRegistry = DataGridView1.Item("Flight Registry", DataGridView1.CurrentRow.Index).Value

        frmChangeFlight.Show()

    End Sub


    Private Sub lblClickHereToUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblClickHereToUpdate.Click

        ClearTable()

    End Sub

    Private Sub frmLogBook_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        frmFSLogbook.Show()

    End Sub

    Private Sub FillTable()

        ' Any runtime error, such as a missing database file or an unreadable field, makes the
        ' failing statement be skipped and the routine carry on with the next one.
        On Error Resume Next

        Dim DataCon = CreateObject("ADODB.Connection")
        Dim ObjRS = CreateObject("ADODB.Recordset")
        Dim Row As Object = 0
        Dim DepartureTime As Date
        Dim ArrivalTime As Date
        Dim TotalIFRTime As Object = TimeSpan.Zero, FlightTime
        Dim TotalFlightTime
        Dim TotalFuel As Object = 0
        Dim TotalVFRTime As Object = TimeSpan.Zero

        DataCon.Open("Provider = Microsoft.Jet.OLEDB.4.0; Data Source = C:\FS Logbook\FSLogbook.mdb")
        ' The cursor and lock arguments 3, 3 are the ADO values for a static cursor with
        ' optimistic locking.
        ObjRS.Open("SELECT * FROM LogBook", DataCon, 3, 3)

        ' Columns are added by name on every call, and the cell writes below address them by these
        ' names.
        DataGridView1.Columns.Add("Flight Registry", "Flight Registry")
        DataGridView1.Columns.Add("Flight Rule", "Flight Rule")
        DataGridView1.Columns.Add("Aircraft", "Aircraft")
        DataGridView1.Columns.Add("Departure Data", "Departure Data")
        DataGridView1.Columns.Add("Departure Airport", "Departure Airport")
        DataGridView1.Columns.Add("Arrival Data", "Arrival Data")
        DataGridView1.Columns.Add("Arrival Airport", "Arrival Airport")
        DataGridView1.Columns.Add("Flight Time", "Flight Time")
        DataGridView1.Columns.Add("Fuel Spent", "Fuel Spent")

        ' Do...Loop Until reads a record before testing EOF, so an empty table must return here;
        ' the columns stay and the total boxes are left untouched.
        If ObjRS.EOF Then

            ObjRS.Close()
            DataCon.Close()
            Return

        End If

        Do

            ArrivalTime = ObjRS("ArrivalTime").Value
            DepartureTime = ObjRS("DepartureTime").Value

            ' For departure 08:00 and arrival 10:30 the next day, the span is 1 day 2:30, shown
            ' below as 1*24+2 & ":" & 30, giving "26:30".
            FlightTime = ArrivalTime - DepartureTime

            ' Rows are appended in order from index 0, so Row is the index of the row just added.
            DataGridView1.Rows.Add()

            DataGridView1.Item("Flight Registry", Row).Value = ObjRS("FlightRegistry").Value
            DataGridView1.Item("Flight Rule", Row).Value = ObjRS("FlightRule").Value
            DataGridView1.Item("Aircraft", Row).Value = ObjRS("Aircraft").Value
            DataGridView1.Item("Departure Data", Row).Value = ObjRS("DepartureTime").Value
            DataGridView1.Item("Departure Airport", Row).Value = ObjRS("DepartureAirport").Value
            DataGridView1.Item("Arrival Data", Row).Value = ObjRS("ArrivalTime").Value
            DataGridView1.Item("Arrival Airport", Row).Value = ObjRS("ArrivalAirport").Value
            DataGridView1.Item("Flight Time", Row).Value = FlightTime.Days * 24 + FlightTime.Hours & ":" & FlightTime.Minutes
            ' Int drops the fraction of each reading before subtracting, for example 120.7 and
            ' 95.2 give 120 - 95 = 25.
            DataGridView1.Item("Fuel Spent", Row).Value = Int(ObjRS("DepartureFuel").Value) - Int(ObjRS("ArrivalFuel").Value)
            DataGridView1.AutoResizeColumns()

            If IsDBNull(TotalFlightTime) Then

                TotalFlightTime = FlightTime

            Else

                TotalFlightTime = TotalFlightTime + FlightTime

            End If

            ' Records whose rule is neither "IFR" nor "VFR" count only toward the overall flight
            ' time.
            Select Case ObjRS("FlightRule").Value

                Case "IFR"

                    If IsDBNull(TotalIFRTime) Then

                        TotalIFRTime = FlightTime

                    Else

                        TotalIFRTime = TotalIFRTime + FlightTime

                    End If
                Case "VFR"
                    If IsDBNull(TotalVFRTime) Then

                        TotalVFRTime = FlightTime

                    Else

                        TotalVFRTime = TotalVFRTime + FlightTime

                    End If

            End Select

            ' Reads the fuel back from the cell just filled, so the total matches the truncated
            ' figure shown in the grid.
            TotalFuel = TotalFuel + DataGridView1.Item("Fuel Spent", Row).Value

            ObjRS.MoveNext()
            Row = Row + 1

        Loop Until ObjRS.EOF

        ObjRS.Close()
        DataCon.Close()

        ' After the loop Row equals the number of records read, which is shown as the landing
        ' count.
        txtTotalLandings.Text = Row
        txtTotalFlightHours.Text = TotalFlightTime.Days * 24 + TotalFlightTime.Hours & ":" & TotalFlightTime.Minutes
        txtTotalIFRFlightHours.Text = TotalIFRTime.Days * 24 + TotalIFRTime.Hours & ":" & TotalIFRTime.Minutes
        txtTotalVFRFlightHours.Text = TotalVFRTime.Days * 24 + TotalVFRTime.Hours & ":" & TotalVFRTime.Minutes
        txtTotalFuel.Text = TotalFuel

    End Sub

    Private Sub ClearTable()

        ' Removing every column also empties the grid's rows, so the next FillTable starts from a
        ' blank grid instead of adding a second set of columns.
        DataGridView1.Columns.Remove("Flight Registry")
        DataGridView1.Columns.Remove("Flight Rule")
        DataGridView1.Columns.Remove("Aircraft")
        DataGridView1.Columns.Remove("Departure Data")
        DataGridView1.Columns.Remove("Departure Airport")
        DataGridView1.Columns.Remove("Arrival Data")
        DataGridView1.Columns.Remove("Arrival Airport")
        DataGridView1.Columns.Remove("Flight Time")
        DataGridView1.Columns.Remove("Fuel Spent")

        ' The label is hidden after one refresh, so this path runs once per form instance.
        lblClickHereToUpdate.Visible = False

        FillTable()

    End Sub

    Private Sub picHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picHelp.Click

        MsgBox("Problems, suggestion or changes," & vbCrLf & "Please send an e-mail to feedback@logbook-support.example", MsgBoxStyle.Exclamation, "FS Logbook Assitent")

    End Sub
End Class
