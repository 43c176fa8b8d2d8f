''' <summary>
''' Registers aircraft through the window that the main window's key picture opens, and checks what
''' reaches the Aircrafts table. Fill's engine indexes 0 and 2 store 1 and Propeller. A full form
''' saves one row, disposes the window and brings back the hidden main window. Blank fields turn
''' red; on a retry only the still blank name stays red while the filled fields return to white.
''' Refused forms stay open with nothing saved.
''' </summary>
Public Class NewAircraftTest
    Inherits ProgramTest

    Private Function OpenNewAircraft() As FS_Logbook.frmNewAircraft
        Forms.frmFSLogbook.Show()
        Click(Forms.frmFSLogbook.picKey)
        Return Forms.frmNewAircraft
    End Function

    Private Shared Sub Fill(ByVal form As FS_Logbook.frmNewAircraft, ByVal name As String)
        form.txtAircraft.Text = name
        form.txtManufacturer.Text = "Cessna"
        form.cboNumberofEngines.SelectedIndex = 0
        form.cboEngineType.SelectedIndex = 2
    End Sub

    <Fact>
    Public Sub RegistersAnAircraftAndShowsTheMainWindowAgain()
        Dim form As FS_Logbook.frmNewAircraft = OpenNewAircraft()
        Assert.False(Forms.frmFSLogbook.Visible)
        Fill(form, "Cessna 172")
        form.cmdAdd.PerformClick()
        Assert.Equal({"Cessna 172", "Cessna", 1L, "Propeller"}, Query("SELECT * FROM Aircrafts").Single())
        Assert.True(form.IsDisposed)
        Assert.True(Forms.frmFSLogbook.Visible)
    End Sub

    <Fact>
    Public Sub BlankFieldsTurnRedAndNothingIsSaved()
        Dim form As FS_Logbook.frmNewAircraft = OpenNewAircraft()
        form.cmdAdd.PerformClick()
        Assert.Equal({"Please fill the blank fields"}, Messages)
        Assert.All({form.txtAircraft, form.txtManufacturer, form.cboNumberofEngines, form.cboEngineType}, Sub(field) Assert.Equal(Color.Red, field.BackColor))
        Fill(form, "")
        form.cmdAdd.PerformClick()
        Assert.Equal(Color.Red, form.txtAircraft.BackColor)
        Assert.Equal(Color.White, form.cboEngineType.BackColor)
        Assert.Empty(Query("SELECT * FROM Aircrafts"))
        Assert.True(form.Visible)
    End Sub

    <Fact>
    Public Sub ANameAlreadyRegisteredIsRefused()
        Dim form As FS_Logbook.frmNewAircraft = OpenNewAircraft()
        ' The doubled quote is SQL for one apostrophe, so the stored name equals the one typed
        ' into the form, and a name with an apostrophe is still found as a duplicate.
        Query("INSERT INTO Aircrafts VALUES ('Pilot''s Cub', 'Piper', 1, 'Propeller')")
        Fill(form, "Pilot's Cub")
        form.cmdAdd.PerformClick()
        Assert.Equal({"Aircraft already exist!"}, Messages)
        Assert.Single(Query("SELECT * FROM Aircrafts"))
        Assert.True(form.Visible)
    End Sub
End Class
