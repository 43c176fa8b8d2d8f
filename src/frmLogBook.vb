Public Class frmLogBook
    Public FlightRegistry As Object

    Private Sub LogBook_Report_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillTable()

    End Sub

    Private Sub picNewLog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picNewLog.Click

        frmNewFlight.Show()

    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick

        If DataGridView1.RowCount = 0 Then

            Return

        End If

        ' Uses the current row, not e.RowIndex, so double-clicking a header still picks the
        ' selected row.
        Dim n As Object = DataGridView1.CurrentRow.Index

        ' Set before frmChangeFlight is shown.
        FlightRegistry = DataGridView1.Item("Flight Registry", n).Value

        frmChangeFlight.Show()

    End Sub


    Private Sub lblClickHereToUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblClickHereToUpdate.Click

        ClearTable()

    End Sub

    ''' <summary>
    ''' Closing this form shows frmFSLogbook again.
    ''' </summary>
    Private Sub frmLogBook_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        frmFSLogbook.Show()

    End Sub

    ''' <summary>
    ''' Errors are ignored under On Error Resume Next, so a missing database or field skips that
    ''' line silently and leaves totals unset or partial.
    ''' </summary>
    Private Sub FillTable()

        On Error Resume Next

        Dim DataCon = CreateObject("ADODB.Connection")
        Dim ObjRS = CreateObject("ADODB.Recordset")
        Dim Cow As Object = 0
        Dim DateTime1 As Date
        Dim DateTime2 As Date
        Dim TotalIFRTime As Object = TimeSpan.Zero, TotalVFRIFRTime
        Dim TotalVFRTime2
        Dim TotalIFRtime2 As Object = 0
        Dim TotalVFRIFRTime2 As Object = TimeSpan.Zero

        DataCon.Open("Provider = Microsoft.Jet.OLEDB.4.0; Data Source = C:\FS Logbook\FSLogbook.mdb")
        ' 3, 3 are adOpenStatic and adLockOptimistic.
        ObjRS.Open("SELECT * FROM LogBook", DataCon, 3, 3)

        DataGridView1.Columns.Add("Flight Registry", "Flight Registry")
        DataGridView1.Columns.Add("Flight Rule", "Flight Rule")
        DataGridView1.Columns.Add("Aircraft", "Aircraft")
        DataGridView1.Columns.Add("Departure Data", "Departure Data")
        DataGridView1.Columns.Add("Departure Airport", "Departure Airport")
        DataGridView1.Columns.Add("Arrival Data", "Arrival Data")
        DataGridView1.Columns.Add("Arrival Airport", "Arrival Airport")
        DataGridView1.Columns.Add("Flight Time", "Flight Time")
        DataGridView1.Columns.Add("Fuel Spent", "Fuel Spent")

        ' With no records the totals boxes are never written and keep their previous text.
        If ObjRS.EOF Then

            ObjRS.Close()
            DataCon.Close()
            Return

        End If

        Do

            DateTime2 = ObjRS("ArrivalTime").Value
            DateTime1 = ObjRS("DepartureTime").Value

            TotalVFRIFRTime = DateTime2 - DateTime1

            DataGridView1.Rows.Add()

            DataGridView1.Item("Flight Registry", Cow).Value = ObjRS("FlightRegistry").Value
            DataGridView1.Item("Flight Rule", Cow).Value = ObjRS("FlightRule").Value
            DataGridView1.Item("Aircraft", Cow).Value = ObjRS("Aircraft").Value
            DataGridView1.Item("Departure Data", Cow).Value = ObjRS("DepartureTime").Value
            DataGridView1.Item("Departure Airport", Cow).Value = ObjRS("DepartureAirport").Value
            DataGridView1.Item("Arrival Data", Cow).Value = ObjRS("ArrivalTime").Value
            DataGridView1.Item("Arrival Airport", Cow).Value = ObjRS("ArrivalAirport").Value
            ' Shown as whole hours and unpadded minutes, so 1 day 2 h 5 min gives "26:5".
            DataGridView1.Item("Flight Time", Cow).Value = TotalVFRIFRTime.Days * 24 + TotalVFRIFRTime.Hours & ":" & TotalVFRIFRTime.Minutes
            ' Each fuel reading is truncated before subtracting, so 50.7 and 20.2 give 30.
            DataGridView1.Item("Fuel Spent", Cow).Value = Int(ObjRS("DepartureFuel").Value) - Int(ObjRS("ArrivalFuel").Value)
            DataGridView1.AutoResizeColumns()

            If IsDBNull(TotalVFRTime2) Then

                TotalVFRTime2 = TotalVFRIFRTime

            Else

                TotalVFRTime2 = TotalVFRTime2 + TotalVFRIFRTime

            End If

            ' Only the exact strings "IFR" and "VFR" add to a split total; any other rule counts
            ' toward the overall hours only.
            Select Case ObjRS("FlightRule").Value

                Case "IFR"

                    If IsDBNull(TotalIFRTime) Then

                        TotalIFRTime = TotalVFRIFRTime

                    Else

                        TotalIFRTime = TotalIFRTime + TotalVFRIFRTime

                    End If
                Case "VFR"
                    If IsDBNull(TotalVFRIFRTime2) Then

                        TotalVFRIFRTime2 = TotalVFRIFRTime

                    Else

                        TotalVFRIFRTime2 = TotalVFRIFRTime2 + TotalVFRIFRTime

                    End If

            End Select

            ' Adds the truncated value from the grid cell, so the fuel total matches the column.
            TotalIFRtime2 = TotalIFRtime2 + DataGridView1.Item("Fuel Spent", Cow).Value

            ObjRS.MoveNext()
            Cow = Cow + 1

        Loop Until ObjRS.EOF

        ObjRS.Close()
        DataCon.Close()

        ' One landing is counted for each logged flight.
        txtTotalLandings.Text = Cow
        txtTotalFlightHours.Text = TotalVFRTime2.Days * 24 + TotalVFRTime2.Hours & ":" & TotalVFRTime2.Minutes
        txtTotalIFRFlightHours.Text = TotalIFRTime.Days * 24 + TotalIFRTime.Hours & ":" & TotalIFRTime.Minutes
        txtTotalVFRFlightHours.Text = TotalVFRIFRTime2.Days * 24 + TotalVFRIFRTime2.Hours & ":" & TotalVFRIFRTime2.Minutes
        txtTotalFuel.Text = TotalIFRtime2

    End Sub

    ''' <summary>
    ''' These names must match the columns FillTable adds, because FillTable adds them again on
    ''' every call.
    ''' </summary>
    Private Sub ClearTable()

        DataGridView1.Columns.Remove("Flight Registry")
        DataGridView1.Columns.Remove("Flight Rule")
        DataGridView1.Columns.Remove("Aircraft")
        DataGridView1.Columns.Remove("Departure Data")
        DataGridView1.Columns.Remove("Departure Airport")
        DataGridView1.Columns.Remove("Arrival Data")
        DataGridView1.Columns.Remove("Arrival Airport")
        DataGridView1.Columns.Remove("Flight Time")
        DataGridView1.Columns.Remove("Fuel Spent")

        lblClickHereToUpdate.Visible = False

        FillTable()

    End Sub

    Private Sub picHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picHelp.Click

        MsgBox("Problems, suggestion or changes," & vbCrLf & "Please send an e-mail to feedback@logbook-support.example", MsgBoxStyle.Exclamation, "FS Logbook Assitent")

    End Sub
End Class
