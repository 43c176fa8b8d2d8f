''' <summary>
''' Collects a new aircraft's name, manufacturer, engine count and engine type and adds it as a row
''' in the Aircrafts table of a Jet database. Clicking Add validates all four inputs, rejects a name
''' already stored, then inserts the row and closes the form. However the form closes, frmFSLogbook
''' is shown again.
''' </summary>
Public Class frmNewAircraft
    'Aircraft Edition
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Dim Connection, RS, BlankFields, RS2 As Object

        Connection = CreateObject("ADODB.Connection")
        RS = CreateObject("ADODB.Recordset")
        RS2 = CreateObject("ADODB.Recordset")

        ' Any failed check sets this to 1, and all four checks run before it is tested, so every
        ' empty field turns red at once.
        BlankFields = 0

        'Checks if all fields are filled
        If txtAircraft.Text = "" Then
            BlankFields = 1
            txtAircraft.BackColor = Color.Red
        Else
            txtAircraft.BackColor = Color.White
        End If

        If txtManufacturer.Text = "" Then
            BlankFields = 1
            txtManufacturer.BackColor = Color.Red
        Else
            txtManufacturer.BackColor = Color.White
        End If

        ' SelectedIndex is -1 when nothing is chosen, so this also catches an empty selection.
        If cboNumberofEngines.SelectedIndex < 0 Or cboNumberofEngines.SelectedIndex > 5 Then
            BlankFields = 1
            cboNumberofEngines.BackColor = Color.Red
        Else
            cboNumberofEngines.BackColor = Color.White
        End If

        If cboEngineType.SelectedIndex < 0 Or cboEngineType.SelectedIndex > 4 Then
            BlankFields = 1
            cboEngineType.BackColor = Color.Red
        Else
            cboEngineType.BackColor = Color.White
        End If

        If BlankFields = 1 Then
            MsgBox("Please fill the blank fields", MsgBoxStyle.Exclamation, "FS Logbook Assitent")
            Exit Sub
        End If

        'Open Connection
        Connection.Open("Provider = Microsoft.Jet.OLEDB.4.0; Data Source = C:\FS Logbook\FSLogbook.mdb")

        'Check if aircraft already exist
        RS2.Open("SELECT Name FROM Aircrafts WHERE Name = '" & Replace(txtAircraft.Text, "'", "''") & "'", Connection, 3, 3)
        ' EOF is False only if a row with this name was found.
        If RS2.EOF = False Then
            MsgBox("Aircraft already exist!", MsgBoxStyle.Critical, "FS Logbook Assitent")
            Connection.Close()
            Exit Sub
        End If

        ' Single quotes are doubled so that a name like O'Brien stays inside its quoted literal.
        ' The engine fields store the combo boxes' displayed text, not their indexes.
        RS.Open("INSERT INTO Aircrafts (Name, Manufacture, NumberofEngine, EngineType) " & _
                "VALUES ('" & Replace(txtAircraft.Text, "'", "''") & "','" & Replace(txtManufacturer.Text, "'", "''") & "','" & Replace(cboNumberofEngines.Text, "'", "''") & "','" & Replace(cboEngineType.Text, "'", "''") & "');", Connection, 3, 3)
        Connection.Close()

        ' This raises FormClosing, which brings frmFSLogbook back.
        Me.Close()
    End Sub

    Private Sub frmNewAircraft_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Shows frmFSLogbook after closing
        frmFSLogbook.Show()
    End Sub

    'Shows the contact e-mail
    Private Sub picHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picHelp.Click
        MsgBox("Problems, suggestion or changes," & vbNewLine & _
               "Please send an e-mail to support@mail.example", MsgBoxStyle.Exclamation, "FS Logbook Assitent")
    End Sub
End Class
