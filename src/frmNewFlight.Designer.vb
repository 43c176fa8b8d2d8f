<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewFlight
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewFlight))
        Me.picHelp = New System.Windows.Forms.PictureBox
        Me.rdoVFR = New System.Windows.Forms.RadioButton
        Me.rdoIFR = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtDepartureMinute = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtDepartureFuel = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtDepartureHour = New System.Windows.Forms.TextBox
        Me.dataDeparture = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDepartureAirport = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboAircraft = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtArrivalMinute = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.dataArrival = New System.Windows.Forms.DateTimePicker
        Me.txtArrivalHour = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtArrivalFuel = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtArrivalAirport = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtFlightDescription = New System.Windows.Forms.RichTextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmdRecordLog = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.picHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'picHelp
        '
        Me.picHelp.Image = Global.FS_Logbook.My.Resources.Resources.Book
        Me.picHelp.Location = New System.Drawing.Point(12, 12)
        Me.picHelp.Name = "picHelp"
        Me.picHelp.Size = New System.Drawing.Size(92, 89)
        Me.picHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picHelp.TabIndex = 2
        Me.picHelp.TabStop = False
        '
        'rdoVFR
        '
        Me.rdoVFR.AutoSize = True
        Me.rdoVFR.Checked = True
        Me.rdoVFR.Location = New System.Drawing.Point(9, 22)
        Me.rdoVFR.Name = "rdoVFR"
        Me.rdoVFR.Size = New System.Drawing.Size(53, 20)
        Me.rdoVFR.TabIndex = 2
        Me.rdoVFR.TabStop = True
        Me.rdoVFR.Text = "VFR"
        Me.rdoVFR.UseVisualStyleBackColor = True
        '
        'rdoIFR
        '
        Me.rdoIFR.AutoSize = True
        Me.rdoIFR.Location = New System.Drawing.Point(61, 22)
        Me.rdoIFR.Name = "rdoIFR"
        Me.rdoIFR.Size = New System.Drawing.Size(47, 20)
        Me.rdoIFR.TabIndex = 2
        Me.rdoIFR.Text = "IFR"
        Me.rdoIFR.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdoIFR)
        Me.GroupBox1.Controls.Add(Me.rdoVFR)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(12, 129)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(118, 53)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Flight Rule"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.txtDepartureMinute)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtDepartureFuel)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtDepartureHour)
        Me.GroupBox2.Controls.Add(Me.dataDeparture)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtDepartureAirport)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(12, 188)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(365, 146)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Departure"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(165, 86)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(67, 16)
        Me.Label17.TabIndex = 26
        Me.Label17.Text = "(HH : MM)"
        '
        'txtDepartureMinute
        '
        Me.txtDepartureMinute.Location = New System.Drawing.Point(123, 83)
        Me.txtDepartureMinute.MaxLength = 6
        Me.txtDepartureMinute.Name = "txtDepartureMinute"
        Me.txtDepartureMinute.Size = New System.Drawing.Size(36, 22)
        Me.txtDepartureMinute.TabIndex = 25
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(16, 58)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 16)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "Date:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(133, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 16)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "(ICAO)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(110, 86)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(12, 16)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = ":"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(165, 114)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "(Liters)"
        '
        'txtDepartureFuel
        '
        Me.txtDepartureFuel.Location = New System.Drawing.Point(72, 111)
        Me.txtDepartureFuel.MaxLength = 10
        Me.txtDepartureFuel.Name = "txtDepartureFuel"
        Me.txtDepartureFuel.Size = New System.Drawing.Size(87, 22)
        Me.txtDepartureFuel.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 16)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Fuel:"
        '
        'txtDepartureHour
        '
        Me.txtDepartureHour.Location = New System.Drawing.Point(72, 83)
        Me.txtDepartureHour.MaxLength = 6
        Me.txtDepartureHour.Name = "txtDepartureHour"
        Me.txtDepartureHour.Size = New System.Drawing.Size(36, 22)
        Me.txtDepartureHour.TabIndex = 4
        '
        'dataDeparture
        '
        Me.dataDeparture.Location = New System.Drawing.Point(72, 55)
        Me.dataDeparture.Name = "dataDeparture"
        Me.dataDeparture.Size = New System.Drawing.Size(284, 22)
        Me.dataDeparture.TabIndex = 23
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 16)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Time:"
        '
        'txtDepartureAirport
        '
        Me.txtDepartureAirport.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDepartureAirport.Location = New System.Drawing.Point(72, 27)
        Me.txtDepartureAirport.MaxLength = 4
        Me.txtDepartureAirport.Name = "txtDepartureAirport"
        Me.txtDepartureAirport.Size = New System.Drawing.Size(55, 22)
        Me.txtDepartureAirport.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Airport:"
        '
        'cboAircraft
        '
        Me.cboAircraft.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboAircraft.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboAircraft.FormattingEnabled = True
        Me.cboAircraft.Location = New System.Drawing.Point(76, 102)
        Me.cboAircraft.Name = "cboAircraft"
        Me.cboAircraft.Size = New System.Drawing.Size(248, 21)
        Me.cboAircraft.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 16)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Aircraft:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.txtArrivalMinute)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.dataArrival)
        Me.GroupBox3.Controls.Add(Me.txtArrivalHour)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.txtArrivalFuel)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.txtArrivalAirport)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(383, 188)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(365, 146)
        Me.GroupBox3.TabIndex = 20
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Arrival"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(165, 86)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 16)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "(HH : MM)"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(16, 58)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(40, 16)
        Me.Label18.TabIndex = 28
        Me.Label18.Text = "Date:"
        '
        'txtArrivalMinute
        '
        Me.txtArrivalMinute.Location = New System.Drawing.Point(123, 83)
        Me.txtArrivalMinute.MaxLength = 6
        Me.txtArrivalMinute.Name = "txtArrivalMinute"
        Me.txtArrivalMinute.Size = New System.Drawing.Size(36, 22)
        Me.txtArrivalMinute.TabIndex = 29
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(133, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 16)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "(ICAO)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(110, 86)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(12, 16)
        Me.Label19.TabIndex = 28
        Me.Label19.Text = ":"
        '
        'dataArrival
        '
        Me.dataArrival.Location = New System.Drawing.Point(72, 55)
        Me.dataArrival.Name = "dataArrival"
        Me.dataArrival.Size = New System.Drawing.Size(284, 22)
        Me.dataArrival.TabIndex = 27
        '
        'txtArrivalHour
        '
        Me.txtArrivalHour.Location = New System.Drawing.Point(72, 83)
        Me.txtArrivalHour.MaxLength = 6
        Me.txtArrivalHour.Name = "txtArrivalHour"
        Me.txtArrivalHour.Size = New System.Drawing.Size(36, 22)
        Me.txtArrivalHour.TabIndex = 27
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(167, 114)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 16)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "(Liters)"
        '
        'txtArrivalFuel
        '
        Me.txtArrivalFuel.Location = New System.Drawing.Point(72, 111)
        Me.txtArrivalFuel.MaxLength = 10
        Me.txtArrivalFuel.Name = "txtArrivalFuel"
        Me.txtArrivalFuel.Size = New System.Drawing.Size(89, 22)
        Me.txtArrivalFuel.TabIndex = 8
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(14, 114)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 16)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "Fuel:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(14, 86)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(42, 16)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "Time:"
        '
        'txtArrivalAirport
        '
        Me.txtArrivalAirport.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtArrivalAirport.Location = New System.Drawing.Point(72, 27)
        Me.txtArrivalAirport.MaxLength = 4
        Me.txtArrivalAirport.Name = "txtArrivalAirport"
        Me.txtArrivalAirport.Size = New System.Drawing.Size(55, 22)
        Me.txtArrivalAirport.TabIndex = 6
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(14, 30)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(50, 16)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "Airport:"
        '
        'txtFlightDescription
        '
        Me.txtFlightDescription.Location = New System.Drawing.Point(12, 365)
        Me.txtFlightDescription.MaxLength = 255
        Me.txtFlightDescription.Name = "txtFlightDescription"
        Me.txtFlightDescription.Size = New System.Drawing.Size(444, 96)
        Me.txtFlightDescription.TabIndex = 9
        Me.txtFlightDescription.Text = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(18, 346)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(111, 16)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "Flight Description"
        '
        'cmdRecordLog
        '
        Me.cmdRecordLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRecordLog.Location = New System.Drawing.Point(12, 482)
        Me.cmdRecordLog.Name = "cmdRecordLog"
        Me.cmdRecordLog.Size = New System.Drawing.Size(92, 29)
        Me.cmdRecordLog.TabIndex = 10
        Me.cmdRecordLog.Text = "Record"
        Me.cmdRecordLog.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(110, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(267, 42)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "New Flight Log"
        '
        'frmNewFlight
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(760, 523)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdRecordLog)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtFlightDescription)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.picHelp)
        Me.Controls.Add(Me.cboAircraft)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmNewFlight"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Flight Log"
        CType(Me.picHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picHelp As System.Windows.Forms.PictureBox
    Friend WithEvents rdoVFR As System.Windows.Forms.RadioButton
    Friend WithEvents rdoIFR As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDepartureHour As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDepartureAirport As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtDepartureFuel As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboAircraft As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtArrivalFuel As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtArrivalAirport As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtFlightDescription As System.Windows.Forms.RichTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmdRecordLog As System.Windows.Forms.Button
    Friend WithEvents dataDeparture As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtDepartureMinute As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents dataArrival As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtArrivalMinute As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtArrivalHour As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
