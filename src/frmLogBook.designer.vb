<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogBook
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogBook))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.picHelp = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.picNewLog = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtTotalFlightHours = New System.Windows.Forms.TextBox
        Me.txtTotalLandings = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtTotalFuel = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtTotalIFRFlightHours = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtTotalVFRFlightHours = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblClickHereToUpdate = New System.Windows.Forms.Label
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNewLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(12, 200)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(698, 265)
        Me.DataGridView1.TabIndex = 1
        '
        'picHelp
        '
        Me.picHelp.Image = My.Resources.Resources.Book
        Me.picHelp.Location = New System.Drawing.Point(12, 12)
        Me.picHelp.Name = "picHelp"
        Me.picHelp.Size = New System.Drawing.Size(113, 95)
        Me.picHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picHelp.TabIndex = 3
        Me.picHelp.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(131, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(163, 42)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Logbook"
        '
        'picNewLog
        '
        Me.picNewLog.Image = My.Resources.Resources.Book
        Me.picNewLog.Location = New System.Drawing.Point(570, 54)
        Me.picNewLog.Name = "picNewLog"
        Me.picNewLog.Size = New System.Drawing.Size(71, 59)
        Me.picNewLog.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picNewLog.TabIndex = 5
        Me.picNewLog.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(538, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(137, 24)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "New Fligth Log"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(171, 20)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Total VFR Flight Hours"
        '
        'txtTotalFlightHours
        '
        Me.txtTotalFlightHours.BackColor = System.Drawing.Color.White
        Me.txtTotalFlightHours.Enabled = False
        Me.txtTotalFlightHours.Location = New System.Drawing.Point(185, 112)
        Me.txtTotalFlightHours.Name = "txtTotalFlightHours"
        Me.txtTotalFlightHours.Size = New System.Drawing.Size(75, 20)
        Me.txtTotalFlightHours.TabIndex = 8
        '
        'txtTotalLandings
        '
        Me.txtTotalLandings.BackColor = System.Drawing.Color.White
        Me.txtTotalLandings.Enabled = False
        Me.txtTotalLandings.Location = New System.Drawing.Point(405, 162)
        Me.txtTotalLandings.Name = "txtTotalLandings"
        Me.txtTotalLandings.Size = New System.Drawing.Size(75, 20)
        Me.txtTotalLandings.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(286, 162)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(113, 20)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Total Landings"
        '
        'txtTotalFuel
        '
        Me.txtTotalFuel.BackColor = System.Drawing.Color.White
        Me.txtTotalFuel.Enabled = False
        Me.txtTotalFuel.Location = New System.Drawing.Point(405, 136)
        Me.txtTotalFuel.Name = "txtTotalFuel"
        Me.txtTotalFuel.Size = New System.Drawing.Size(75, 20)
        Me.txtTotalFuel.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(286, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 20)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Total Fuel"
        '
        'txtTotalIFRFlightHours
        '
        Me.txtTotalIFRFlightHours.BackColor = System.Drawing.Color.White
        Me.txtTotalIFRFlightHours.Enabled = False
        Me.txtTotalIFRFlightHours.Location = New System.Drawing.Point(185, 164)
        Me.txtTotalIFRFlightHours.Name = "txtTotalIFRFlightHours"
        Me.txtTotalIFRFlightHours.Size = New System.Drawing.Size(75, 20)
        Me.txtTotalIFRFlightHours.TabIndex = 14
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 162)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(165, 20)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Total IFR Flight Hours"
        '
        'txtTotalVFRFlightHours
        '
        Me.txtTotalVFRFlightHours.BackColor = System.Drawing.Color.White
        Me.txtTotalVFRFlightHours.Enabled = False
        Me.txtTotalVFRFlightHours.Location = New System.Drawing.Point(185, 138)
        Me.txtTotalVFRFlightHours.Name = "txtTotalVFRFlightHours"
        Me.txtTotalVFRFlightHours.Size = New System.Drawing.Size(75, 20)
        Me.txtTotalVFRFlightHours.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 110)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(134, 20)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Total Flight Hours"
        '
        'lblClickHereToUpdate
        '
        Me.lblClickHereToUpdate.AutoSize = True
        Me.lblClickHereToUpdate.BackColor = System.Drawing.Color.White
        Me.lblClickHereToUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblClickHereToUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClickHereToUpdate.ForeColor = System.Drawing.Color.Green
        Me.lblClickHereToUpdate.Location = New System.Drawing.Point(112, 301)
        Me.lblClickHereToUpdate.Name = "lblClickHereToUpdate"
        Me.lblClickHereToUpdate.Size = New System.Drawing.Size(495, 55)
        Me.lblClickHereToUpdate.TabIndex = 17
        Me.lblClickHereToUpdate.Text = "Click Here to UpDate"
        Me.lblClickHereToUpdate.Visible = False
        '
        'frmLogBook
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(723, 477)
        Me.Controls.Add(Me.lblClickHereToUpdate)
        Me.Controls.Add(Me.txtTotalVFRFlightHours)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtTotalIFRFlightHours)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtTotalFuel)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtTotalLandings)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtTotalFlightHours)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.picNewLog)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picHelp)
        Me.Controls.Add(Me.DataGridView1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmLogBook"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LogBook_Report"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNewLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents picHelp As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents picNewLog As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTotalFlightHours As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalLandings As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTotalFuel As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtTotalIFRFlightHours As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtTotalVFRFlightHours As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblClickHereToUpdate As System.Windows.Forms.Label
End Class
