<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFSLogbook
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFSLogbook))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.picKey = New System.Windows.Forms.PictureBox
        Me.picLogbook = New System.Windows.Forms.PictureBox
        CType(Me.picKey, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogbook, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(31, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 39)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Flight Simulator Logbook"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(37, 242)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 39)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Logbook"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(223, 242)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(207, 39)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "New Aircraft"
        '
        'picKey
        '
        Me.picKey.Image = My.Resources.Resources.Key1
        Me.picKey.Location = New System.Drawing.Point(285, 78)
        Me.picKey.Name = "picKey"
        Me.picKey.Size = New System.Drawing.Size(71, 154)
        Me.picKey.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKey.TabIndex = 6
        Me.picKey.TabStop = False
        '
        'picLogbook
        '
        Me.picLogbook.Image = My.Resources.Resources.Book
        Me.picLogbook.Location = New System.Drawing.Point(43, 95)
        Me.picLogbook.Name = "picLogbook"
        Me.picLogbook.Size = New System.Drawing.Size(130, 130)
        Me.picLogbook.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLogbook.TabIndex = 1
        Me.picLogbook.TabStop = False
        '
        'frmFSLogbook
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(451, 291)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.picKey)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picLogbook)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmFSLogbook"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FS Logbook"
        CType(Me.picKey, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogbook, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picLogbook As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents picKey As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
