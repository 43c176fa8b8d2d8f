''' <summary>
''' Lets the user record a new flight in the logbook database. On load it fills the aircraft list
''' from the Aircrafts table and works out the next flight registry number from LogBook. It closes
''' at once if no aircraft exists. The record button checks every field, colouring blank fields red
''' and out-of-range times green. It inserts one LogBook row only when all checks pass, then flags
''' the logbook form for refresh and closes. The FlightRegistry field links the two handlers, so
''' Load must run before a flight is recorded.
''' </summary>
Public Class frmNewFlight

    ''' <summary>
    ''' Set only in the Load handler, to one more than the highest registry in LogBook, or 1 when
    ''' LogBook is empty. The click handler writes it into the new row unchanged.
    ''' </summary>
    Private FlightRegistry As Object

    Private Sub cmdRecordLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRecordLog.Click
        Dim DepartureTime, ArrivalTime As Date
        Dim FlightRule As Object
        Dim ActiveConnection, rsRecordset As Object
        Dim BlankFields, TimeCheck As Object

        ActiveConnection = CreateObject("ADODB.Connection")
        rsRecordset = CreateObject("ADODB.Recordset")
        ' VFR stays if neither radio button is checked. If both were checked, IFR would win
        ' because its test runs last.
        FlightRule = "VFR"
        BlankFields = 0
        TimeCheck = 0

        If rdoVFR.Checked = True Then : FlightRule = "VFR" : End If
        If rdoIFR.Checked = True Then : FlightRule = "IFR" : End If

        ' Each field is checked before any exit, so every blank field turns red in one click.
        ' BlankFields and TimeCheck only ever move from 0 to 1, so one failure is enough to block
        ' the insert.
        If cboAircraft.SelectedIndex < 0 Then
            BlankFields = 1
            cboAircraft.BackColor = Color.Red
        Else
            cboAircraft.BackColor = Color.White
        End If

        If txtDepartureAirport.Text = "" Then
            BlankFields = 1
            txtDepartureAirport.BackColor = Color.Red
        Else
            txtDepartureAirport.BackColor = Color.White
        End If

        If txtDepartureHour.Text = "" Then
            BlankFields = 1
            txtDepartureHour.BackColor = Color.Red
        Else
            ' The blank check runs first, and text that is not one or two digits is out of range,
            ' so CDbl only sees a whole number. Green marks an out-of-range time and red marks a
            ' blank field.
            If Not (txtDepartureHour.Text Like "#" Or txtDepartureHour.Text Like "##") OrElse (CDbl(txtDepartureHour.Text) < 0 Or CDbl(txtDepartureHour.Text) > 23) Then
                MsgBox("Departure Hour must be between 00 and 23", MsgBoxStyle.Exclamation, "FS Logbook Assitent")
                TimeCheck = 1
                txtDepartureHour.BackColor = Color.Green
            Else
                txtDepartureHour.BackColor = Color.White
            End If
        End If

        If txtDepartureMinute.Text = "" Then
            BlankFields = 1
            txtDepartureMinute.BackColor = Color.Red
        Else
            ' Minutes follow the same rule as hours: "5" and "05" pass, while "75" or "5a" raise
            ' the message and turn green.
            If Not (txtDepartureMinute.Text Like "#" Or txtDepartureMinute.Text Like "##") OrElse (CDbl(txtDepartureMinute.Text) < 0 Or CDbl(txtDepartureMinute.Text) > 59) Then
                MsgBox("Departure Minute must be between 00 and 59", MsgBoxStyle.Exclamation, "FS Logbook Assitent")
                TimeCheck = 1
                txtDepartureMinute.BackColor = Color.Green
            Else
                txtDepartureMinute.BackColor = Color.White
            End If
        End If

        ' Fuel fields are only checked for blanks; any text is accepted and stored as typed.
        If txtDepartureFuel.Text = "" Then
            BlankFields = 1
            txtDepartureFuel.BackColor = Color.Red
        Else
            txtDepartureFuel.BackColor = Color.White
        End If

        If txtArrivalAirport.Text = "" Then
            BlankFields = 1
            txtArrivalAirport.BackColor = Color.Red
        Else
            txtArrivalAirport.BackColor = Color.White
        End If

        If txtArrivalHour.Text = "" Then
            BlankFields = 1
            txtArrivalHour.BackColor = Color.Red
        Else
            If Not (txtArrivalHour.Text Like "#" Or txtArrivalHour.Text Like "##") OrElse (CDbl(txtArrivalHour.Text) < 0 Or CDbl(txtArrivalHour.Text) > 23) Then
                MsgBox("Arrival Hour must be between 00 and 23", MsgBoxStyle.Exclamation, "FS Logbook Assitent")
                TimeCheck = 1
                txtArrivalHour.BackColor = Color.Green
            Else
                txtArrivalHour.BackColor = Color.White
            End If
        End If

        If txtArrivalMinute.Text = "" Then
            BlankFields = 1
            txtArrivalMinute.BackColor = Color.Red
        Else
            If Not (txtArrivalMinute.Text Like "#" Or txtArrivalMinute.Text Like "##") OrElse (CDbl(txtArrivalMinute.Text) < 0 Or CDbl(txtArrivalMinute.Text) > 59) Then
                MsgBox("Arrival Minute must be between 00 and 59", MsgBoxStyle.Exclamation, "FS Logbook Assitent")
                TimeCheck = 1
                txtArrivalMinute.BackColor = Color.Green
            Else
                txtArrivalMinute.BackColor = Color.White
            End If
        End If

        If txtArrivalFuel.Text = "" Then
            BlankFields = 1
            txtArrivalFuel.BackColor = Color.Red
        Else
            txtArrivalFuel.BackColor = Color.White
        End If


        ' Blank fields are reported first, with one combined message. Range errors have already
        ' shown their own messages, so the TimeCheck exit is silent.
        If BlankFields = 1 Then
            MsgBox("Please fill the blank fields", MsgBoxStyle.Exclamation, "FS Logbook Assitent")
            Exit Sub
        End If

        If TimeCheck = 1 Then
            Exit Sub
        End If

        ' The date control's text, a space and, for example, "9:05" is converted to a Date by the
        ' assignment using the current culture. Text that cannot be parsed throws here, before the
        ' database is opened.
        DepartureTime = dataDeparture.Text & " " & txtDepartureHour.Text & ":" & txtDepartureMinute.Text
        ArrivalTime = dataArrival.Text & " " & txtArrivalHour.Text & ":" & txtArrivalMinute.Text

        ActiveConnection.Open("Provider = Microsoft.Jet.OLEDB.4.0; Data Source = C:\FS Logbook\FSLogbook.mdb")
        ' Single quotes in typed text are doubled so they do not end the SQL literal. For example,
        ' O'Hare is sent as O''Hare.
        rsRecordset.Open("INSERT INTO LogBook (FlightRegistry, Aircraft, FlightRule, DepartureAirport, DepartureFuel, DepartureTime, ArrivalAirport, ArrivalFuel, ArrivalTime, FlightDescription) VALUES ('" & FlightRegistry & "', '" & Replace(cboAircraft.SelectedItem.ToString(), "'", "''") & "','" & FlightRule & "', '" & Replace(txtDepartureAirport.Text, "'", "''") & "', '" & Replace(txtDepartureFuel.Text, "'", "''") & "', '" & DepartureTime & "', '" & Replace(txtArrivalAirport.Text, "'", "''") & "','" & Replace(txtArrivalFuel.Text, "'", "''") & "', '" & ArrivalTime & "', '" & Replace(txtFlightDescription.Text, "'", "''") & "')", ActiveConnection, 3, 3)
        ActiveConnection.Close()
        ' Tells the logbook form that its displayed list no longer includes the new flight.
        frmLogBook.lblClickHereToUpdate.Visible = True
        Me.Close()

    End Sub

    Private Sub frmNewFlight_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ActiveConnection, rsRecordset, rsRecordset2 As Object
        Dim AircraftName As Object

        ActiveConnection = CreateObject("ADODB.Connection")
        rsRecordset = CreateObject("ADODB.Recordset")
        rsRecordset2 = CreateObject("ADODB.Recordset")

        ActiveConnection.Open("Provider = Microsoft.Jet.OLEDB.4.0; Data Source = C:\FS Logbook\FSLogbook.mdb")
        rsRecordset.Open("SELECT Name FROM Aircrafts ORDER BY Name", ActiveConnection, 3, 3)

        ' A flight needs an aircraft, so with an empty Aircrafts table the connection is closed
        ' and the form shuts before showing anything.
        If rsRecordset.EOF Then
            MsgBox("Please Register at least one Aircraft", MsgBoxStyle.Exclamation, "FS Logbook Assitent")
            rsRecordset.Close()
            ActiveConnection.Close()
            Me.Close()
            Exit Sub
        End If

' Adds each aircraft name to the combo box in ascending order. The EOF check above guarantees the
' first read has a row.
ReadAircraft:
        AircraftName = rsRecordset.Fields("Name").Value
        cboAircraft.Items.Add(AircraftName)
        rsRecordset.MoveNext()
        If Not rsRecordset.EOF Then GoTo ReadAircraft

        rsRecordset.Close()

        ' Descending order puts the highest registry first, so only that row is read. Int drops
        ' any fraction, so a stored 12 gives 13.
        rsRecordset2.Open("SELECT FlightRegistry FROM LogBook ORDER BY FlightRegistry DESC", ActiveConnection, 3, 3)
        If rsRecordset2.EOF Then
            FlightRegistry = 1
            GoTo Ignore
        Else
            FlightRegistry = Int(rsRecordset2.Fields("FlightRegistry").Value) + 1
        End If

' Both branches reach this point, so the connection is closed exactly once.
Ignore:
        ActiveConnection.Close()
    End Sub

    ''' <summary>
    ''' Shows a support contact message and does nothing else.
    ''' </summary>
    Private Sub picHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picHelp.Click
        MsgBox("Problems, suggestion or changes," & vbNewLine & "Please send an e-mail to flightlog.support@mail.example", MsgBoxStyle.Exclamation, "FS Logbook Assitent")
    End Sub
End Class
