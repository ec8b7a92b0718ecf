<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(About))
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.NewUp = New System.Windows.Forms.Label()
        Me.CurrUp = New System.Windows.Forms.Label()
        Me.PrevUp = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.CountCats = New System.Windows.Forms.Label()
        Me.CountMfgs = New System.Windows.Forms.Label()
        Me.lblStartlbl = New System.Windows.Forms.Label()
        Me.CountTotl = New System.Windows.Forms.Label()
        Me.Label001 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.CountCollection = New System.Windows.Forms.Label()
        Me.CountWanted = New System.Windows.Forms.Label()
        Me.CountSpares = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.RegID = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.RegName = New System.Windows.Forms.Label()
        Me.CountPhotos = New System.Windows.Forms.Label()
        Me.CountOther = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.White
        Me.Label95.Location = New System.Drawing.Point(633, 599)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(215, 15)
        Me.Label95.TabIndex = 159
        Me.Label95.Text = "NOW AVAILABLE FOR ANDROID."
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.White
        Me.Label92.Location = New System.Drawing.Point(35, 599)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(215, 15)
        Me.Label92.TabIndex = 158
        Me.Label92.Text = "NOW AVAILABLE FOR ANDROID."
        '
        'PictureBox14
        '
        Me.PictureBox14.BackgroundImage = CType(resources.GetObject("PictureBox14.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox14.ErrorImage = Nothing
        Me.PictureBox14.InitialImage = Nothing
        Me.PictureBox14.Location = New System.Drawing.Point(123, 7)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(635, 65)
        Me.PictureBox14.TabIndex = 157
        Me.PictureBox14.TabStop = False
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Red
        Me.Label73.Location = New System.Drawing.Point(646, 181)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(202, 13)
        Me.Label73.TabIndex = 156
        Me.Label73.Text = "LOCAL IMAGE FILES ARE IN USE"
        Me.Label73.Visible = False
        '
        'NewUp
        '
        Me.NewUp.AutoSize = True
        Me.NewUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewUp.ForeColor = System.Drawing.Color.Red
        Me.NewUp.Location = New System.Drawing.Point(380, 183)
        Me.NewUp.Name = "NewUp"
        Me.NewUp.Size = New System.Drawing.Size(0, 13)
        Me.NewUp.TabIndex = 155
        '
        'CurrUp
        '
        Me.CurrUp.ForeColor = System.Drawing.Color.White
        Me.CurrUp.Location = New System.Drawing.Point(633, 112)
        Me.CurrUp.Name = "CurrUp"
        Me.CurrUp.Size = New System.Drawing.Size(128, 16)
        Me.CurrUp.TabIndex = 154
        Me.CurrUp.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'PrevUp
        '
        Me.PrevUp.ForeColor = System.Drawing.Color.White
        Me.PrevUp.Location = New System.Drawing.Point(633, 96)
        Me.PrevUp.Name = "PrevUp"
        Me.PrevUp.Size = New System.Drawing.Size(128, 16)
        Me.PrevUp.TabIndex = 153
        Me.PrevUp.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label77
        '
        Me.Label77.ForeColor = System.Drawing.Color.Yellow
        Me.Label77.Location = New System.Drawing.Point(578, 114)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(51, 16)
        Me.Label77.TabIndex = 152
        Me.Label77.Text = "Current:"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label76
        '
        Me.Label76.ForeColor = System.Drawing.Color.Yellow
        Me.Label76.Location = New System.Drawing.Point(578, 96)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(51, 16)
        Me.Label76.TabIndex = 151
        Me.Label76.Text = "Previous:"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label72
        '
        Me.Label72.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label72.Location = New System.Drawing.Point(578, 77)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(139, 16)
        Me.Label72.TabIndex = 150
        Me.Label72.Text = "Updates Published:"
        '
        'PictureBox13
        '
        Me.PictureBox13.BackColor = System.Drawing.Color.Black
        Me.PictureBox13.ErrorImage = Nothing
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(38, 199)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(810, 178)
        Me.PictureBox13.TabIndex = 149
        Me.PictureBox13.TabStop = False
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.Black
        Me.Label74.ForeColor = System.Drawing.Color.Gray
        Me.Label74.Location = New System.Drawing.Point(6, 620)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(867, 13)
        Me.Label74.TabIndex = 148
        Me.Label74.Text = "Some subscription photos have been contributed by database users. If you believe a" & _
    "n image has been improperly submitted (belongs to you) please contact: abuse@toy-a" & _
    "rchive.example"
        '
        'CountCats
        '
        Me.CountCats.ForeColor = System.Drawing.Color.White
        Me.CountCats.Location = New System.Drawing.Point(294, 96)
        Me.CountCats.Name = "CountCats"
        Me.CountCats.Size = New System.Drawing.Size(40, 16)
        Me.CountCats.TabIndex = 127
        Me.CountCats.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'CountMfgs
        '
        Me.CountMfgs.ForeColor = System.Drawing.Color.White
        Me.CountMfgs.Location = New System.Drawing.Point(294, 114)
        Me.CountMfgs.Name = "CountMfgs"
        Me.CountMfgs.Size = New System.Drawing.Size(40, 16)
        Me.CountMfgs.TabIndex = 128
        Me.CountMfgs.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblStartlbl
        '
        Me.lblStartlbl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblStartlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartlbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblStartlbl.Location = New System.Drawing.Point(220, 77)
        Me.lblStartlbl.Name = "lblStartlbl"
        Me.lblStartlbl.Size = New System.Drawing.Size(128, 16)
        Me.lblStartlbl.TabIndex = 129
        Me.lblStartlbl.Text = "Master Database:"
        '
        'CountTotl
        '
        Me.CountTotl.ForeColor = System.Drawing.Color.White
        Me.CountTotl.Location = New System.Drawing.Point(284, 132)
        Me.CountTotl.Name = "CountTotl"
        Me.CountTotl.Size = New System.Drawing.Size(50, 16)
        Me.CountTotl.TabIndex = 130
        Me.CountTotl.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label001
        '
        Me.Label001.ForeColor = System.Drawing.Color.Yellow
        Me.Label001.Location = New System.Drawing.Point(380, 96)
        Me.Label001.Name = "Label001"
        Me.Label001.Size = New System.Drawing.Size(64, 16)
        Me.Label001.TabIndex = 131
        Me.Label001.Text = "Collection:"
        Me.Label001.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Me.Label51.ForeColor = System.Drawing.Color.Yellow
        Me.Label51.Location = New System.Drawing.Point(380, 114)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(64, 16)
        Me.Label51.TabIndex = 132
        Me.Label51.Text = "Spares:"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label50
        '
        Me.Label50.ForeColor = System.Drawing.Color.Yellow
        Me.Label50.Location = New System.Drawing.Point(380, 132)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(64, 16)
        Me.Label50.TabIndex = 133
        Me.Label50.Text = "Wanted:"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label81.Location = New System.Drawing.Point(319, 596)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(241, 20)
        Me.Label81.TabIndex = 147
        Me.Label81.Text = "www.toy-archive.example"
        '
        'CountCollection
        '
        Me.CountCollection.ForeColor = System.Drawing.Color.White
        Me.CountCollection.Location = New System.Drawing.Point(444, 96)
        Me.CountCollection.Name = "CountCollection"
        Me.CountCollection.Size = New System.Drawing.Size(128, 16)
        Me.CountCollection.TabIndex = 134
        Me.CountCollection.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'CountWanted
        '
        Me.CountWanted.ForeColor = System.Drawing.Color.White
        Me.CountWanted.Location = New System.Drawing.Point(444, 132)
        Me.CountWanted.Name = "CountWanted"
        Me.CountWanted.Size = New System.Drawing.Size(128, 16)
        Me.CountWanted.TabIndex = 135
        Me.CountWanted.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'CountSpares
        '
        Me.CountSpares.ForeColor = System.Drawing.Color.White
        Me.CountSpares.Location = New System.Drawing.Point(444, 114)
        Me.CountSpares.Name = "CountSpares"
        Me.CountSpares.Size = New System.Drawing.Size(128, 16)
        Me.CountSpares.TabIndex = 136
        Me.CountSpares.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label49
        '
        Me.Label49.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(388, 77)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(139, 16)
        Me.Label49.TabIndex = 137
        Me.Label49.Text = "Collector's Databases:"
        '
        'Label47
        '
        Me.Label47.ForeColor = System.Drawing.Color.Yellow
        Me.Label47.Location = New System.Drawing.Point(204, 96)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(80, 16)
        Me.Label47.TabIndex = 138
        Me.Label47.Text = "Categories:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Me.Label46.ForeColor = System.Drawing.Color.Yellow
        Me.Label46.Location = New System.Drawing.Point(204, 114)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(80, 16)
        Me.Label46.TabIndex = 139
        Me.Label46.Text = "Manufacturers:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.ForeColor = System.Drawing.Color.Yellow
        Me.Label45.Location = New System.Drawing.Point(212, 132)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(72, 16)
        Me.Label45.TabIndex = 140
        Me.Label45.Text = "Entries:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RegID
        '
        Me.RegID.AutoSize = True
        Me.RegID.ForeColor = System.Drawing.Color.White
        Me.RegID.Location = New System.Drawing.Point(580, 155)
        Me.RegID.Name = "RegID"
        Me.RegID.Size = New System.Drawing.Size(0, 13)
        Me.RegID.TabIndex = 146
        '
        'Label44
        '
        Me.Label44.ForeColor = System.Drawing.Color.Yellow
        Me.Label44.Location = New System.Drawing.Point(175, 150)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(109, 16)
        Me.Label44.TabIndex = 141
        Me.Label44.Text = "Subscription Photos:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RegName
        '
        Me.RegName.AutoSize = True
        Me.RegName.ForeColor = System.Drawing.Color.White
        Me.RegName.Location = New System.Drawing.Point(580, 137)
        Me.RegName.Name = "RegName"
        Me.RegName.Size = New System.Drawing.Size(0, 13)
        Me.RegName.TabIndex = 145
        '
        'CountPhotos
        '
        Me.CountPhotos.ForeColor = System.Drawing.Color.White
        Me.CountPhotos.Location = New System.Drawing.Point(284, 150)
        Me.CountPhotos.Name = "CountPhotos"
        Me.CountPhotos.Size = New System.Drawing.Size(50, 16)
        Me.CountPhotos.TabIndex = 142
        Me.CountPhotos.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'CountOther
        '
        Me.CountOther.ForeColor = System.Drawing.Color.White
        Me.CountOther.Location = New System.Drawing.Point(444, 150)
        Me.CountOther.Name = "CountOther"
        Me.CountOther.Size = New System.Drawing.Size(128, 16)
        Me.CountOther.TabIndex = 144
        Me.CountOther.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label53
        '
        Me.Label53.ForeColor = System.Drawing.Color.Yellow
        Me.Label53.Location = New System.Drawing.Point(380, 150)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(64, 16)
        Me.Label53.TabIndex = 143
        Me.Label53.Text = "Other:"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.CausesValidation = False
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox1.Enabled = False
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(9, 380)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(864, 210)
        Me.TextBox1.TabIndex = 160
        '
        'About
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(879, 642)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label95)
        Me.Controls.Add(Me.Label92)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.Label73)
        Me.Controls.Add(Me.NewUp)
        Me.Controls.Add(Me.CurrUp)
        Me.Controls.Add(Me.PrevUp)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.Label74)
        Me.Controls.Add(Me.CountCats)
        Me.Controls.Add(Me.CountMfgs)
        Me.Controls.Add(Me.lblStartlbl)
        Me.Controls.Add(Me.CountTotl)
        Me.Controls.Add(Me.Label001)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.Label81)
        Me.Controls.Add(Me.CountCollection)
        Me.Controls.Add(Me.CountWanted)
        Me.Controls.Add(Me.CountSpares)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.RegID)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.RegName)
        Me.Controls.Add(Me.CountPhotos)
        Me.Controls.Add(Me.CountOther)
        Me.Controls.Add(Me.Label53)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "About"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About: Star Wars Collecting Database"
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents NewUp As System.Windows.Forms.Label
    Friend WithEvents CurrUp As System.Windows.Forms.Label
    Friend WithEvents PrevUp As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents CountCats As System.Windows.Forms.Label
    Friend WithEvents CountMfgs As System.Windows.Forms.Label
    Friend WithEvents lblStartlbl As System.Windows.Forms.Label
    Friend WithEvents CountTotl As System.Windows.Forms.Label
    Friend WithEvents Label001 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents CountCollection As System.Windows.Forms.Label
    Friend WithEvents CountWanted As System.Windows.Forms.Label
    Friend WithEvents CountSpares As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents RegID As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents RegName As System.Windows.Forms.Label
    Friend WithEvents CountPhotos As System.Windows.Forms.Label
    Friend WithEvents CountOther As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class
