' Edits one existing logbook flight. On load it fills the aircraft list from the Aircrafts table
' and the controls from the LogBook row whose FlightRegistry equals frmLogBook.FlightRegistry. On
' save it checks every field, writes the values back to that same row, shows the update label on
' frmLogBook and closes. FRegistry is set during load and read during save, so load must run
' first. Each handler opens and closes its own ADO connection to the Jet database.
Option Explicit On

Public Class frmChangeFlight

#Region "Variables"
    ''' <summary>
    ''' Holds the registry number copied from frmLogBook at load, and the save handler selects the
    ''' row to update with it.
    ''' </summary>
    Private FRegistry As Object
#End Region

#Region "frmChangeFlight_Load"
    Private Sub frmChangeFlight_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '-> Declare the variables
        Dim aConnection As Object
        Dim aRecordSet As Object
        Dim aRecordSetForAircrafts As Object
        Dim TempName As Object
        Dim TempDepartureDateTime As Date
        Dim TempArrivalDateTime As Date

        '-> Initialize the variables
        aConnection = CreateObject("ADODB.Connection")
        aRecordSet = CreateObject("ADODB.Recordset")
        aRecordSetForAircrafts = CreateObject("ADODB.Recordset")

        '-> Store the flight registry
        FRegistry = frmLogBook.FlightRegistry

        '-> Open the server connection
        aConnection.Open("Provider = Microsoft.Jet.OLEDB.4.0; Data Source = C:\FS Logbook\FSLogbook.mdb")
        ' The trailing 3, 3 are the ADO values for a static cursor and optimistic locking.
        aRecordSetForAircrafts.Open("SELECT Name FROM Aircrafts ORDER BY Name", aConnection, 3, 3)

        '-> Read the database, starting at the first entry
        Do While aRecordSetForAircrafts.EOF = False

            TempName = aRecordSetForAircrafts("Name").Value

            cboAircraft.Items.Add(TempName)
            aRecordSetForAircrafts.MoveNext()

        Loop

        aRecordSetForAircrafts.Close()
        ' Int drops any fractional part of the registry before it is put into the query. The field
        ' reads below use the first matching row and need at least one match.
        aRecordSet.Open("SELECT * FROM LogBook WHERE FlightRegistry = " & Int(frmLogBook.FlightRegistry), aConnection, 3, 3)

        ' The date part goes to the pickers, and the hour and minute go to separate boxes. Seconds
        ' are not shown, and save rebuilds the time from hour and minute only, so they become
        ' zero.
        TempDepartureDateTime = CDate(aRecordSet("DepartureTime").Value)
        TempArrivalDateTime = CDate(aRecordSet("ArrivalTime").Value)

        '-> Displaying the values in the control fields
        cboAircraft.SelectedItem = aRecordSet("Aircraft").Value
        txtDepartureAirport.Text = aRecordSet("DepartureAirport").Value
        dataDeparture.Value = TempDepartureDateTime
        ' CStr of Hour and Minute adds no leading zero, so a time of 09:05 shows as "9" and "5".
        ' Both still pass the one-or-two-digit check on save.
        txtDepartureHour.Text = CStr(TempDepartureDateTime.Hour)
        txtDepartureMinute.Text = CStr(TempDepartureDateTime.Minute)
        txtDepartureFuel.Text = aRecordSet("DepartureFuel").Value
        txtArrivalAirport.Text = aRecordSet("ArrivalAirport").Value
        dataArrival.Value = TempArrivalDateTime
        txtArrivalHour.Text = CStr(TempArrivalDateTime.Hour)
        txtArrivalMinute.Text = CStr(TempArrivalDateTime.Minute)
        txtArrivalFuel.Text = aRecordSet("ArrivalFuel").Value
        txtFlightDescription.Text = aRecordSet("FlightDescription").Value

        '-> Switch to the correct flight rule
        If aRecordSet("FlightRule").Value = "IFR" Then

            rdoIFR.Checked = True

        Else

            rdoVFR.Checked = True

        End If

        '-> Close the connection
        aRecordSet.Close()
        aConnection.Close()

    End Sub
#End Region

#Region "CmdSaveChanges | Click"
    ''' <summary>
    ''' Checks every field before stopping, so all problem fields are coloured at once. Red marks an
    ''' empty field and green an out-of-range hour or minute, or one that is not one or two digits.
    ''' </summary>
    Private Sub cmdSaveChanges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveChanges.Click

        '-> Declaring the variables
        Dim aConnection As Object
        Dim aRecordSet As Object
        Dim TempFlightRule As Object
        Dim TempTestValues As Object
        Dim TempTestTimes As Object
        Dim TempDepartureDate As Date
        Dim TempArrivalDate As Date

        '-> Initialize the variables
        aConnection = CreateObject("ADODB.Connection")
        aRecordSet = CreateObject("ADODB.Recordset")
        ' VFR is the default, so VFR is saved if neither radio button is checked. TempTestValues
        ' flags blank fields and TempTestTimes flags bad hours or minutes.
        TempFlightRule = "VFR"
        TempTestValues = 0
        TempTestTimes = 0

        '-> Get the Flight Rule
        If rdoVFR.Checked = True Then TempFlightRule = "VFR"
        If rdoIFR.Checked = True Then TempFlightRule = "IFR"

        '-> Test the values
        If cboAircraft.SelectedIndex < 0 Then

            TempTestValues = 1
            cboAircraft.BackColor = Color.Red

        Else

            cboAircraft.BackColor = Color.White

        End If

        If txtDepartureAirport.Text = "" Then

            TempTestValues = 1
            txtDepartureAirport.BackColor = Color.Red

        Else

            txtDepartureAirport.BackColor = Color.White

        End If

        If txtDepartureHour.Text = "" Then

            TempTestValues = 1
            txtDepartureHour.BackColor = Color.Red

        ElseIf Not (txtDepartureHour.Text Like "#" Or txtDepartureHour.Text Like "##") OrElse (CDbl(txtDepartureHour.Text) < 0 Or CDbl(txtDepartureHour.Text) > 23) Then

            MsgBox("Departure Hour must be between 00 and 23", MsgBoxStyle.Exclamation, "FS Logbook Assitent")
            TempTestTimes = 1
            txtDepartureHour.BackColor = Color.Green

        Else

            txtDepartureHour.BackColor = Color.White

        End If

        If txtDepartureMinute.Text = "" Then

            TempTestValues = 1
            txtDepartureMinute.BackColor = Color.Red

        ElseIf Not (txtDepartureMinute.Text Like "#" Or txtDepartureMinute.Text Like "##") OrElse (CDbl(txtDepartureMinute.Text) < 0 Or CDbl(txtDepartureMinute.Text) > 59) Then

            MsgBox("Departure Minute must be between 00 and 59", MsgBoxStyle.Exclamation, "FS Logbook Assitent")
            TempTestTimes = 1
            txtDepartureMinute.BackColor = Color.Green

        Else

            txtDepartureMinute.BackColor = Color.White

        End If

        If txtDepartureFuel.Text = "" Then

            TempTestValues = 1
            txtDepartureFuel.BackColor = Color.Red

        Else

            txtDepartureFuel.BackColor = Color.White

        End If

        If txtArrivalAirport.Text = "" Then

            TempTestValues = 1
            txtArrivalAirport.BackColor = Color.Red

        Else

            txtArrivalAirport.BackColor = Color.White

        End If

        If txtArrivalHour.Text = "" Then

            TempTestValues = 1
            txtArrivalHour.BackColor = Color.Red

        ElseIf Not (txtArrivalHour.Text Like "#" Or txtArrivalHour.Text Like "##") OrElse (CDbl(txtArrivalHour.Text) < 0 Or CDbl(txtArrivalHour.Text) > 23) Then

            MsgBox("Arrival Hour must be between 00 and 23", MsgBoxStyle.Exclamation, "FS Logbook Assitent")
            TempTestTimes = 1
            txtArrivalHour.BackColor = Color.Green

        Else

            txtArrivalHour.BackColor = Color.White

        End If

        If txtArrivalMinute.Text = "" Then

            TempTestValues = 1
            txtArrivalMinute.BackColor = Color.Red

        ElseIf Not (txtArrivalMinute.Text Like "#" Or txtArrivalMinute.Text Like "##") OrElse (CDbl(txtArrivalMinute.Text) < 0 Or CDbl(txtArrivalMinute.Text) > 59) Then

            MsgBox("Arrival Minute must be between 00 and 59", MsgBoxStyle.Exclamation, "FS Logbook Assitent")
            TempTestTimes = 1
            txtArrivalMinute.BackColor = Color.Green

        Else

            txtArrivalMinute.BackColor = Color.White

        End If

        If txtArrivalFuel.Text = "" Then

            TempTestValues = 1
            txtArrivalFuel.BackColor = Color.Red

        Else

            txtArrivalFuel.BackColor = Color.White

        End If

        '-> TempTestValues = 1 means that there is some error
        If TempTestValues = 1 Then

            MsgBox("Please fill the blank fields", MsgBoxStyle.Exclamation, "FS Logbook Assitent")
            Exit Sub

        ElseIf TempTestTimes = 1 Then

            Exit Sub

        End If

        '-> Start saving
        TempDepartureDate = CDate(dataDeparture.Text & " " & txtDepartureHour.Text & ":" & txtDepartureMinute.Text)
        TempArrivalDate = CDate(dataArrival.Text & " " & txtArrivalHour.Text & ":" & txtArrivalMinute.Text)

        aConnection.Open("Provider = Microsoft.Jet.OLEDB.4.0; Data Source = C:\FS Logbook\FSLogbook.mdb")

        '-> Open the server connection
        aRecordSet.Open("SELECT * FROM LogBook WHERE FlightRegistry  = " & FRegistry, aConnection, 3, 3)

        aRecordSet("Aircraft") = cboAircraft.SelectedItem
        aRecordSet("FlightRule") = TempFlightRule
        aRecordSet("DepartureAirport") = txtDepartureAirport.Text
        aRecordSet("DepartureTime") = TempDepartureDate
        aRecordSet("DepartureFuel") = txtDepartureFuel.Text
        aRecordSet("ArrivalAirport") = txtArrivalAirport.Text
        aRecordSet("ArrivalTime") = TempArrivalDate
        aRecordSet("ArrivalFuel") = txtArrivalFuel.Text
        aRecordSet("FlightDescription") = txtFlightDescription.Text

        aRecordSet.Update()

        '-> Closing the connections
        aRecordSet.Close()
        aConnection.Close()

        '-> Move to the frmLogBook and change the click message
        frmLogBook.lblClickHereToUpdate.Visible = True

        '-> Closing the form
        Me.Close()

    End Sub
#End Region

#Region "picHelp | Click"
    ''' <summary>
    ''' Shows contact text in a message box and changes no state.
    ''' </summary>
    Private Sub picHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picHelp.Click
        MsgBox("Problems, suggestion or changes," & vbNewLine & "Please send an e-mail to author@example.com", MsgBoxStyle.Exclamation, "FS Logbook Assitent")

    End Sub
#End Region

End Class
