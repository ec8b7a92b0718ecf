Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.BookPhoto7.BackColor = System.Drawing.Color.Black
        Me.BookPhoto7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BookPhoto7.Cursor = System.Windows.Forms.Cursors.Help
        Me.BookPhoto7.ForeColor = System.Drawing.Color.White
        Me.BookPhoto7.Location = New System.Drawing.Point(624, 473)
        Me.BookPhoto7.Name = "BookPhoto7"
        Me.BookPhoto7.Size = New System.Drawing.Size(37, 13)
        Me.BookPhoto7.TabIndex = 210
        Me.BookPhoto7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.BookPhoto7, "Unique Catalog ID Number")
        Me.BookPhoto7.Visible = False
        '
        'BookPhoto8
        '
        Me.BookPhoto8.BackColor = System.Drawing.Color.Black
        Me.BookPhoto8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BookPhoto8.Cursor = System.Windows.Forms.Cursors.Help
        Me.BookPhoto8.ForeColor = System.Drawing.Color.White
        Me.BookPhoto8.Location = New System.Drawing.Point(832, 473)
        Me.BookPhoto8.Name = "BookPhoto8"
        Me.BookPhoto8.Size = New System.Drawing.Size(37, 13)
        Me.BookPhoto8.TabIndex = 211
        Me.BookPhoto8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.BookPhoto8, "Unique Catalog ID Number")
        Me.BookPhoto8.Visible = False
        '
        'BookPhoto9
        '
        Me.BookPhoto9.BackColor = System.Drawing.Color.Black
        Me.BookPhoto9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BookPhoto9.Cursor = System.Windows.Forms.Cursors.Help
        Me.BookPhoto9.ForeColor = System.Drawing.Color.White
        Me.BookPhoto9.Location = New System.Drawing.Point(205, 684)
        Me.BookPhoto9.Name = "BookPhoto9"
        Me.BookPhoto9.Size = New System.Drawing.Size(37, 13)
        Me.BookPhoto9.TabIndex = 212
        Me.BookPhoto9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.BookPhoto9, "Unique Catalog ID Number")
        Me.BookPhoto9.Visible = False
        '
        'BookPhoto10
        '
        Me.BookPhoto10.BackColor = System.Drawing.Color.Black
        Me.BookPhoto10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BookPhoto10.Cursor = System.Windows.Forms.Cursors.Help
        Me.BookPhoto10.ForeColor = System.Drawing.Color.White
        Me.BookPhoto10.Location = New System.Drawing.Point(415, 684)
        Me.BookPhoto10.Name = "BookPhoto10"
        Me.BookPhoto10.Size = New System.Drawing.Size(37, 13)
        Me.BookPhoto10.TabIndex = 213
        Me.BookPhoto10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.BookPhoto10, "Unique Catalog ID Number")
        Me.BookPhoto10.Visible = False
        '
        'BookPhoto11
        '
        Me.BookPhoto11.BackColor = System.Drawing.Color.Black
        Me.BookPhoto11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BookPhoto11.Cursor = System.Windows.Forms.Cursors.Help
        Me.BookPhoto11.ForeColor = System.Drawing.Color.White
        Me.BookPhoto11.Location = New System.Drawing.Point(623, 684)
        Me.BookPhoto11.Name = "BookPhoto11"
        Me.BookPhoto11.Size = New System.Drawing.Size(37, 13)
        Me.BookPhoto11.TabIndex = 214
        Me.BookPhoto11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.BookPhoto11, "Unique Catalog ID Number")
        Me.BookPhoto11.Visible = False
        '
        'BookPhoto12
        '
        Me.BookPhoto12.BackColor = System.Drawing.Color.Black
        Me.BookPhoto12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BookPhoto12.Cursor = System.Windows.Forms.Cursors.Help
        Me.BookPhoto12.ForeColor = System.Drawing.Color.White
        Me.BookPhoto12.Location = New System.Drawing.Point(832, 684)
        Me.BookPhoto12.Name = "BookPhoto12"
        Me.BookPhoto12.Size = New System.Drawing.Size(37, 13)
        Me.BookPhoto12.TabIndex = 215
        Me.BookPhoto12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.BookPhoto12, "Unique Catalog ID Number")
        Me.BookPhoto12.Visible = False
        '
        'SpareIt01
        '
        Me.SpareIt01.BackColor = System.Drawing.Color.Transparent
        Me.SpareIt01.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SpareIt01.Cursor = System.Windows.Forms.Cursors.Help
        Me.SpareIt01.Image = CType(resources.GetObject("SpareIt01.Image"), System.Drawing.Image)
        Me.SpareIt01.Location = New System.Drawing.Point(88, 263)
        Me.SpareIt01.Name = "SpareIt01"
        Me.SpareIt01.Size = New System.Drawing.Size(14, 14)
        Me.SpareIt01.TabIndex = 216
        Me.SpareIt01.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SpareIt01, "In Your Spares")
        Me.SpareIt01.Visible = False
        '
        'WantIt01
        '
        Me.WantIt01.BackColor = System.Drawing.Color.Transparent
        Me.WantIt01.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.WantIt01.Cursor = System.Windows.Forms.Cursors.Help
        Me.WantIt01.Image = CType(resources.GetObject("WantIt01.Image"), System.Drawing.Image)
        Me.WantIt01.Location = New System.Drawing.Point(102, 263)
        Me.WantIt01.Name = "WantIt01"
        Me.WantIt01.Size = New System.Drawing.Size(14, 14)
        Me.WantIt01.TabIndex = 217
        Me.WantIt01.TabStop = False
        Me.ToolTip1.SetToolTip(Me.WantIt01, "Want It")
        Me.WantIt01.Visible = False
        '
        'SpareIt02
        '
        Me.SpareIt02.BackColor = System.Drawing.Color.Transparent
        Me.SpareIt02.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SpareIt02.Cursor = System.Windows.Forms.Cursors.Help
        Me.SpareIt02.Image = CType(resources.GetObject("SpareIt02.Image"), System.Drawing.Image)
        Me.SpareIt02.Location = New System.Drawing.Point(298, 263)
        Me.SpareIt02.Name = "SpareIt02"
        Me.SpareIt02.Size = New System.Drawing.Size(14, 14)
        Me.SpareIt02.TabIndex = 218
        Me.SpareIt02.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SpareIt02, "In Your Spares")
        Me.SpareIt02.Visible = False
        '
        'WantIt02
        '
        Me.WantIt02.BackColor = System.Drawing.Color.Transparent
        Me.WantIt02.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.WantIt02.Cursor = System.Windows.Forms.Cursors.Help
        Me.WantIt02.Image = CType(resources.GetObject("WantIt02.Image"), System.Drawing.Image)
        Me.WantIt02.Location = New System.Drawing.Point(312, 263)
        Me.WantIt02.Name = "WantIt02"
        Me.WantIt02.Size = New System.Drawing.Size(14, 14)
        Me.WantIt02.TabIndex = 219
        Me.WantIt02.TabStop = False
        Me.ToolTip1.SetToolTip(Me.WantIt02, "Want It")
        Me.WantIt02.Visible = False
        '
        'SpareIt03
        '
        Me.SpareIt03.BackColor = System.Drawing.Color.Transparent
        Me.SpareIt03.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SpareIt03.Cursor = System.Windows.Forms.Cursors.Help
        Me.SpareIt03.Image = CType(resources.GetObject("SpareIt03.Image"), System.Drawing.Image)
        Me.SpareIt03.Location = New System.Drawing.Point(506, 263)
        Me.SpareIt03.Name = "SpareIt03"
        Me.SpareIt03.Size = New System.Drawing.Size(14, 14)
        Me.SpareIt03.TabIndex = 220
        Me.SpareIt03.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SpareIt03, "In Your Spares")
        Me.SpareIt03.Visible = False
        '
        'WantIt03
        '
        Me.WantIt03.BackColor = System.Drawing.Color.Transparent
        Me.WantIt03.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.WantIt03.Cursor = System.Windows.Forms.Cursors.Help
        Me.WantIt03.Image = CType(resources.GetObject("WantIt03.Image"), System.Drawing.Image)
        Me.WantIt03.Location = New System.Drawing.Point(521, 263)
        Me.WantIt03.Name = "WantIt03"
        Me.WantIt03.Size = New System.Drawing.Size(14, 14)
        Me.WantIt03.TabIndex = 221
        Me.WantIt03.TabStop = False
        Me.ToolTip1.SetToolTip(Me.WantIt03, "Want It")
        Me.WantIt03.Visible = False
        '
        'SpareIt04
        '
        Me.SpareIt04.BackColor = System.Drawing.Color.Transparent
        Me.SpareIt04.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SpareIt04.Cursor = System.Windows.Forms.Cursors.Help
        Me.SpareIt04.Image = CType(resources.GetObject("SpareIt04.Image"), System.Drawing.Image)
        Me.SpareIt04.Location = New System.Drawing.Point(714, 263)
        Me.SpareIt04.Name = "SpareIt04"
        Me.SpareIt04.Size = New System.Drawing.Size(14, 14)
        Me.SpareIt04.TabIndex = 222
        Me.SpareIt04.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SpareIt04, "In Your Spares")
        Me.SpareIt04.Visible = False
        '
        'WantIt04
        '
        Me.WantIt04.BackColor = System.Drawing.Color.Transparent
        Me.WantIt04.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.WantIt04.Cursor = System.Windows.Forms.Cursors.Help
        Me.WantIt04.Image = CType(resources.GetObject("WantIt04.Image"), System.Drawing.Image)
        Me.WantIt04.Location = New System.Drawing.Point(729, 263)
        Me.WantIt04.Name = "WantIt04"
        Me.WantIt04.Size = New System.Drawing.Size(14, 14)
        Me.WantIt04.TabIndex = 223
        Me.WantIt04.TabStop = False
        Me.ToolTip1.SetToolTip(Me.WantIt04, "Want It")
        Me.WantIt04.Visible = False
        '
        'SpareIt05
        '
        Me.SpareIt05.BackColor = System.Drawing.Color.Transparent
        Me.SpareIt05.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SpareIt05.Cursor = System.Windows.Forms.Cursors.Help
        Me.SpareIt05.Image = CType(resources.GetObject("SpareIt05.Image"), System.Drawing.Image)
        Me.SpareIt05.Location = New System.Drawing.Point(88, 474)
        Me.SpareIt05.Name = "SpareIt05"
        Me.SpareIt05.Size = New System.Drawing.Size(14, 14)
        Me.SpareIt05.TabIndex = 224
        Me.SpareIt05.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SpareIt05, "In Your Spares")
        Me.SpareIt05.Visible = False
        '
        'WantIt05
        '
        Me.WantIt05.BackColor = System.Drawing.Color.Transparent
        Me.WantIt05.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.WantIt05.Cursor = System.Windows.Forms.Cursors.Help
        Me.WantIt05.Image = CType(resources.GetObject("WantIt05.Image"), System.Drawing.Image)
        Me.WantIt05.Location = New System.Drawing.Point(102, 474)
        Me.WantIt05.Name = "WantIt05"
        Me.WantIt05.Size = New System.Drawing.Size(14, 14)
        Me.WantIt05.TabIndex = 225
        Me.WantIt05.TabStop = False
        Me.ToolTip1.SetToolTip(Me.WantIt05, "Want It")
        Me.WantIt05.Visible = False
        '
        'SpareIt06
        '
        Me.SpareIt06.BackColor = System.Drawing.Color.Transparent
        Me.SpareIt06.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SpareIt06.Cursor = System.Windows.Forms.Cursors.Help
        Me.SpareIt06.Image = CType(resources.GetObject("SpareIt06.Image"), System.Drawing.Image)
        Me.SpareIt06.Location = New System.Drawing.Point(298, 474)
        Me.SpareIt06.Name = "SpareIt06"
        Me.SpareIt06.Size = New System.Drawing.Size(14, 14)
        Me.SpareIt06.TabIndex = 226
        Me.SpareIt06.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SpareIt06, "In Your Spares")
        Me.SpareIt06.Visible = False
        '
        'WantIt06
        '
        Me.WantIt06.BackColor = System.Drawing.Color.Transparent
        Me.WantIt06.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.WantIt06.Cursor = System.Windows.Forms.Cursors.Help
        Me.WantIt06.Image = CType(resources.GetObject("WantIt06.Image"), System.Drawing.Image)
        Me.WantIt06.Location = New System.Drawing.Point(312, 474)
        Me.WantIt06.Name = "WantIt06"
        Me.WantIt06.Size = New System.Drawing.Size(14, 14)
        Me.WantIt06.TabIndex = 227
        Me.WantIt06.TabStop = False
        Me.ToolTip1.SetToolTip(Me.WantIt06, "Want It")
        Me.WantIt06.Visible = False
        '
        'SpareIt07
        '
        Me.SpareIt07.BackColor = System.Drawing.Color.Transparent
        Me.SpareIt07.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SpareIt07.Cursor = System.Windows.Forms.Cursors.Help
        Me.SpareIt07.Image = CType(resources.GetObject("SpareIt07.Image"), System.Drawing.Image)
        Me.SpareIt07.Location = New System.Drawing.Point(506, 474)
        Me.SpareIt07.Name = "SpareIt07"
        Me.SpareIt07.Size = New System.Drawing.Size(14, 14)
        Me.SpareIt07.TabIndex = 228
        Me.SpareIt07.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SpareIt07, "In Your Spares")
        Me.SpareIt07.Visible = False
        '
        'WantIt07
        '
        Me.WantIt07.BackColor = System.Drawing.Color.Transparent
        Me.WantIt07.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.WantIt07.Cursor = System.Windows.Forms.Cursors.Help
        Me.WantIt07.Image = CType(resources.GetObject("WantIt07.Image"), System.Drawing.Image)
        Me.WantIt07.Location = New System.Drawing.Point(520, 474)
        Me.WantIt07.Name = "WantIt07"
        Me.WantIt07.Size = New System.Drawing.Size(14, 14)
        Me.WantIt07.TabIndex = 229
        Me.WantIt07.TabStop = False
        Me.ToolTip1.SetToolTip(Me.WantIt07, "Want It")
        Me.WantIt07.Visible = False
        '
        'SpareIt08
        '
        Me.SpareIt08.BackColor = System.Drawing.Color.Transparent
        Me.SpareIt08.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SpareIt08.Cursor = System.Windows.Forms.Cursors.Help
        Me.SpareIt08.Image = CType(resources.GetObject("SpareIt08.Image"), System.Drawing.Image)
        Me.SpareIt08.Location = New System.Drawing.Point(714, 474)
        Me.SpareIt08.Name = "SpareIt08"
        Me.SpareIt08.Size = New System.Drawing.Size(14, 14)
        Me.SpareIt08.TabIndex = 230
        Me.SpareIt08.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SpareIt08, "In Your Spares")
        Me.SpareIt08.Visible = False
        '
        'WantIt08
        '
        Me.WantIt08.BackColor = System.Drawing.Color.Transparent
        Me.WantIt08.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.WantIt08.Cursor = System.Windows.Forms.Cursors.Help
        Me.WantIt08.Image = CType(resources.GetObject("WantIt08.Image"), System.Drawing.Image)
        Me.WantIt08.Location = New System.Drawing.Point(728, 474)
        Me.WantIt08.Name = "WantIt08"
        Me.WantIt08.Size = New System.Drawing.Size(14, 14)
        Me.WantIt08.TabIndex = 231
        Me.WantIt08.TabStop = False
        Me.ToolTip1.SetToolTip(Me.WantIt08, "Want It")
        Me.WantIt08.Visible = False
        '
        'SpareIt09
        '
        Me.SpareIt09.BackColor = System.Drawing.Color.Transparent
        Me.SpareIt09.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SpareIt09.Cursor = System.Windows.Forms.Cursors.Help
        Me.SpareIt09.Image = CType(resources.GetObject("SpareIt09.Image"), System.Drawing.Image)
        Me.SpareIt09.Location = New System.Drawing.Point(88, 685)
        Me.SpareIt09.Name = "SpareIt09"
        Me.SpareIt09.Size = New System.Drawing.Size(14, 14)
        Me.SpareIt09.TabIndex = 232
        Me.SpareIt09.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SpareIt09, "In Your Spares")
        Me.SpareIt09.Visible = False
        '
        'WantIt09
        '
        Me.WantIt09.BackColor = System.Drawing.Color.Transparent
        Me.WantIt09.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.WantIt09.Cursor = System.Windows.Forms.Cursors.Help
        Me.WantIt09.Image = CType(resources.GetObject("WantIt09.Image"), System.Drawing.Image)
        Me.WantIt09.Location = New System.Drawing.Point(102, 685)
        Me.WantIt09.Name = "WantIt09"
        Me.WantIt09.Size = New System.Drawing.Size(14, 14)
        Me.WantIt09.TabIndex = 233
        Me.WantIt09.TabStop = False
        Me.ToolTip1.SetToolTip(Me.WantIt09, "Want It")
        Me.WantIt09.Visible = False
        '
        'SpareIt10
        '
        Me.SpareIt10.BackColor = System.Drawing.Color.Transparent
        Me.SpareIt10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SpareIt10.Cursor = System.Windows.Forms.Cursors.Help
        Me.SpareIt10.Image = CType(resources.GetObject("SpareIt10.Image"), System.Drawing.Image)
        Me.SpareIt10.Location = New System.Drawing.Point(298, 685)
        Me.SpareIt10.Name = "SpareIt10"
        Me.SpareIt10.Size = New System.Drawing.Size(14, 14)
        Me.SpareIt10.TabIndex = 234
        Me.SpareIt10.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SpareIt10, "In Your Spares")
        Me.SpareIt10.Visible = False
        '
        'WantIt10
        '
        Me.WantIt10.BackColor = System.Drawing.Color.Transparent
        Me.WantIt10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.WantIt10.Cursor = System.Windows.Forms.Cursors.Help
        Me.WantIt10.Image = CType(resources.GetObject("WantIt10.Image"), System.Drawing.Image)
        Me.WantIt10.Location = New System.Drawing.Point(312, 685)
        Me.WantIt10.Name = "WantIt10"
        Me.WantIt10.Size = New System.Drawing.Size(14, 14)
        Me.WantIt10.TabIndex = 235
        Me.WantIt10.TabStop = False
        Me.ToolTip1.SetToolTip(Me.WantIt10, "Want It")
        Me.WantIt10.Visible = False
        '
        'SpareIt11
        '
        Me.SpareIt11.BackColor = System.Drawing.Color.Transparent
        Me.SpareIt11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SpareIt11.Cursor = System.Windows.Forms.Cursors.Help
        Me.SpareIt11.Image = CType(resources.GetObject("SpareIt11.Image"), System.Drawing.Image)
        Me.SpareIt11.Location = New System.Drawing.Point(506, 685)
        Me.SpareIt11.Name = "SpareIt11"
        Me.SpareIt11.Size = New System.Drawing.Size(14, 14)
        Me.SpareIt11.TabIndex = 236
        Me.SpareIt11.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SpareIt11, "In Your Spares")
        Me.SpareIt11.Visible = False
        '
        'WantIt11
        '
        Me.WantIt11.BackColor = System.Drawing.Color.Transparent
        Me.WantIt11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.WantIt11.Cursor = System.Windows.Forms.Cursors.Help
        Me.WantIt11.Image = CType(resources.GetObject("WantIt11.Image"), System.Drawing.Image)
        Me.WantIt11.Location = New System.Drawing.Point(520, 685)
        Me.WantIt11.Name = "WantIt11"
        Me.WantIt11.Size = New System.Drawing.Size(14, 14)
        Me.WantIt11.TabIndex = 237
        Me.WantIt11.TabStop = False
        Me.ToolTip1.SetToolTip(Me.WantIt11, "Want It")
        Me.WantIt11.Visible = False
        '
        'SpareIt12
        '
        Me.SpareIt12.BackColor = System.Drawing.Color.Transparent
        Me.SpareIt12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SpareIt12.Cursor = System.Windows.Forms.Cursors.Help
        Me.SpareIt12.Image = CType(resources.GetObject("SpareIt12.Image"), System.Drawing.Image)
        Me.SpareIt12.Location = New System.Drawing.Point(714, 685)
        Me.SpareIt12.Name = "SpareIt12"
        Me.SpareIt12.Size = New System.Drawing.Size(14, 14)
        Me.SpareIt12.TabIndex = 238
        Me.SpareIt12.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SpareIt12, "In Your Spares")
        Me.SpareIt12.Visible = False
        '
        'WantIt12
        '
        Me.WantIt12.BackColor = System.Drawing.Color.Transparent
        Me.WantIt12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.WantIt12.Cursor = System.Windows.Forms.Cursors.Help
        Me.WantIt12.Image = CType(resources.GetObject("WantIt12.Image"), System.Drawing.Image)
        Me.WantIt12.Location = New System.Drawing.Point(728, 685)
        Me.WantIt12.Name = "WantIt12"
        Me.WantIt12.Size = New System.Drawing.Size(14, 14)
        Me.WantIt12.TabIndex = 239
        Me.WantIt12.TabStop = False
        Me.ToolTip1.SetToolTip(Me.WantIt12, "Want It")
        Me.WantIt12.Visible = False
        '
        'Update01
        '
        Me.Update01.BackColor = System.Drawing.Color.White
        Me.Update01.Cursor = System.Windows.Forms.Cursors.Help
        Me.Update01.Image = CType(resources.GetObject("Update01.Image"), System.Drawing.Image)
        Me.Update01.Location = New System.Drawing.Point(122, 263)
        Me.Update01.Name = "Update01"
        Me.Update01.Size = New System.Drawing.Size(50, 14)
        Me.Update01.TabIndex = 240
        Me.Update01.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Update01, "Submit Updates, Details, and Photos for this item")
        Me.Update01.Visible = False
        '
        'Update02
        '
        Me.Update02.BackColor = System.Drawing.Color.White
        Me.Update02.Cursor = System.Windows.Forms.Cursors.Help
        Me.Update02.Image = CType(resources.GetObject("Update02.Image"), System.Drawing.Image)
        Me.Update02.Location = New System.Drawing.Point(332, 263)
        Me.Update02.Name = "Update02"
        Me.Update02.Size = New System.Drawing.Size(50, 14)
        Me.Update02.TabIndex = 241
        Me.Update02.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Update02, "Submit Updates, Details, and Photos for this item")
        Me.Update02.Visible = False
        '
        'Update03
        '
        Me.Update03.BackColor = System.Drawing.Color.White
        Me.Update03.Cursor = System.Windows.Forms.Cursors.Help
        Me.Update03.Image = CType(resources.GetObject("Update03.Image"), System.Drawing.Image)
        Me.Update03.Location = New System.Drawing.Point(541, 263)
        Me.Update03.Name = "Update03"
        Me.Update03.Size = New System.Drawing.Size(50, 14)
        Me.Update03.TabIndex = 242
        Me.Update03.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Update03, "Submit Updates, Details, and Photos for this item")
        Me.Update03.Visible = False
        '
        'Update04
        '
        Me.Update04.BackColor = System.Drawing.Color.White
        Me.Update04.Cursor = System.Windows.Forms.Cursors.Help
        Me.Update04.Image = CType(resources.GetObject("Update04.Image"), System.Drawing.Image)
        Me.Update04.Location = New System.Drawing.Point(749, 263)
        Me.Update04.Name = "Update04"
        Me.Update04.Size = New System.Drawing.Size(50, 14)
        Me.Update04.TabIndex = 243
        Me.Update04.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Update04, "Submit Updates, Details, and Photos for this item")
        Me.Update04.Visible = False
        '
        'Update05
        '
        Me.Update05.BackColor = System.Drawing.Color.White
        Me.Update05.Cursor = System.Windows.Forms.Cursors.Help
        Me.Update05.Image = CType(resources.GetObject("Update05.Image"), System.Drawing.Image)
        Me.Update05.Location = New System.Drawing.Point(122, 474)
        Me.Update05.Name = "Update05"
        Me.Update05.Size = New System.Drawing.Size(50, 14)
        Me.Update05.TabIndex = 244
        Me.Update05.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Update05, "Submit Updates, Details, and Photos for this item")
        Me.Update05.Visible = False
        '
        'Update06
        '
        Me.Update06.BackColor = System.Drawing.Color.White
        Me.Update06.Cursor = System.Windows.Forms.Cursors.Help
        Me.Update06.Image = CType(resources.GetObject("Update06.Image"), System.Drawing.Image)
        Me.Update06.Location = New System.Drawing.Point(332, 474)
        Me.Update06.Name = "Update06"
        Me.Update06.Size = New System.Drawing.Size(50, 14)
        Me.Update06.TabIndex = 245
        Me.Update06.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Update06, "Submit Updates, Details, and Photos for this item")
        Me.Update06.Visible = False
        '
        'Update07
        '
        Me.Update07.BackColor = System.Drawing.Color.White
        Me.Update07.Cursor = System.Windows.Forms.Cursors.Help
        Me.Update07.Image = CType(resources.GetObject("Update07.Image"), System.Drawing.Image)
        Me.Update07.Location = New System.Drawing.Point(541, 474)
        Me.Update07.Name = "Update07"
        Me.Update07.Size = New System.Drawing.Size(50, 14)
        Me.Update07.TabIndex = 246
        Me.Update07.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Update07, "Submit Updates, Details, and Photos for this item")
        Me.Update07.Visible = False
        '
        'Update08
        '
        Me.Update08.BackColor = System.Drawing.Color.White
        Me.Update08.Cursor = System.Windows.Forms.Cursors.Help
        Me.Update08.Image = CType(resources.GetObject("Update08.Image"), System.Drawing.Image)
        Me.Update08.Location = New System.Drawing.Point(749, 474)
        Me.Update08.Name = "Update08"
        Me.Update08.Size = New System.Drawing.Size(50, 14)
        Me.Update08.TabIndex = 247
        Me.Update08.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Update08, "Submit Updates, Details, and Photos for this item")
        Me.Update08.Visible = False
        '
        'Update09
        '
        Me.Update09.BackColor = System.Drawing.Color.White
        Me.Update09.Cursor = System.Windows.Forms.Cursors.Help
        Me.Update09.Image = CType(resources.GetObject("Update09.Image"), System.Drawing.Image)
        Me.Update09.Location = New System.Drawing.Point(122, 685)
        Me.Update09.Name = "Update09"
        Me.Update09.Size = New System.Drawing.Size(50, 14)
        Me.Update09.TabIndex = 248
        Me.Update09.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Update09, "Submit Updates, Details, and Photos for this item")
        Me.Update09.Visible = False
        '
        'Update10
        '
        Me.Update10.BackColor = System.Drawing.Color.White
        Me.Update10.Cursor = System.Windows.Forms.Cursors.Help
        Me.Update10.Image = CType(resources.GetObject("Update10.Image"), System.Drawing.Image)
        Me.Update10.Location = New System.Drawing.Point(332, 685)
        Me.Update10.Name = "Update10"
        Me.Update10.Size = New System.Drawing.Size(50, 14)
        Me.Update10.TabIndex = 249
        Me.Update10.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Update10, "Submit Updates, Details, and Photos for this item")
        Me.Update10.Visible = False
        '
        'Update11
        '
        Me.Update11.BackColor = System.Drawing.Color.White
        Me.Update11.Cursor = System.Windows.Forms.Cursors.Help
        Me.Update11.Image = CType(resources.GetObject("Update11.Image"), System.Drawing.Image)
        Me.Update11.Location = New System.Drawing.Point(541, 685)
        Me.Update11.Name = "Update11"
        Me.Update11.Size = New System.Drawing.Size(50, 14)
        Me.Update11.TabIndex = 250
        Me.Update11.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Update11, "Submit Updates, Details, and Photos for this item")
        Me.Update11.Visible = False
        '
        'Update12
        '
        Me.Update12.BackColor = System.Drawing.Color.White
        Me.Update12.Cursor = System.Windows.Forms.Cursors.Help
        Me.Update12.Image = CType(resources.GetObject("Update12.Image"), System.Drawing.Image)
        Me.Update12.Location = New System.Drawing.Point(749, 685)
        Me.Update12.Name = "Update12"
        Me.Update12.Size = New System.Drawing.Size(50, 14)
        Me.Update12.TabIndex = 251
        Me.Update12.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Update12, "Submit Updates, Details, and Photos for this item")
        Me.Update12.Visible = False
        '
        'OwnImage
        '
        Me.OwnImage.BackColor = System.Drawing.Color.White
        Me.OwnImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.OwnImage.Cursor = System.Windows.Forms.Cursors.Help
        Me.OwnImage.Image = CType(resources.GetObject("OwnImage.Image"), System.Drawing.Image)
        Me.OwnImage.Location = New System.Drawing.Point(876, 459)
        Me.OwnImage.Name = "OwnImage"
        Me.OwnImage.Size = New System.Drawing.Size(14, 14)
        Me.OwnImage.TabIndex = 252
        Me.OwnImage.TabStop = False
        Me.ToolTip1.SetToolTip(Me.OwnImage, "Already Added")
        Me.OwnImage.Visible = False
        '
        'SpareImage
        '
        Me.SpareImage.BackColor = System.Drawing.Color.White
        Me.SpareImage.Cursor = System.Windows.Forms.Cursors.Help
        Me.SpareImage.Image = CType(resources.GetObject("SpareImage.Image"), System.Drawing.Image)
        Me.SpareImage.Location = New System.Drawing.Point(876, 479)
        Me.SpareImage.Name = "SpareImage"
        Me.SpareImage.Size = New System.Drawing.Size(14, 14)
        Me.SpareImage.TabIndex = 253
        Me.SpareImage.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SpareImage, "In Your Spares")
        Me.SpareImage.Visible = False
        '
        'WantImage
        '
        Me.WantImage.BackColor = System.Drawing.Color.White
        Me.WantImage.Cursor = System.Windows.Forms.Cursors.Help
        Me.WantImage.Image = CType(resources.GetObject("WantImage.Image"), System.Drawing.Image)
        Me.WantImage.Location = New System.Drawing.Point(876, 499)
        Me.WantImage.Name = "WantImage"
        Me.WantImage.Size = New System.Drawing.Size(14, 14)
        Me.WantImage.TabIndex = 254
        Me.WantImage.TabStop = False
        Me.ToolTip1.SetToolTip(Me.WantImage, "Want It")
        Me.WantImage.Visible = False
        '
        'HoleImage
        '
        Me.HoleImage.BackColor = System.Drawing.Color.White
        Me.HoleImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.HoleImage.Cursor = System.Windows.Forms.Cursors.Help
        Me.HoleImage.Image = CType(resources.GetObject("HoleImage.Image"), System.Drawing.Image)
        Me.HoleImage.Location = New System.Drawing.Point(876, 519)
        Me.HoleImage.Name = "HoleImage"
        Me.HoleImage.Size = New System.Drawing.Size(14, 14)
        Me.HoleImage.TabIndex = 255
        Me.HoleImage.TabStop = False
        Me.ToolTip1.SetToolTip(Me.HoleImage, "Want It")
        Me.HoleImage.Visible = False
        '
        'BookPhoto1
        '
        Me.BookPhoto1.BackColor = System.Drawing.Color.Black
        Me.BookPhoto1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BookPhoto1.Cursor = System.Windows.Forms.Cursors.Help
        Me.BookPhoto1.ForeColor = System.Drawing.Color.White
        Me.BookPhoto1.Location = New System.Drawing.Point(200, 262)
        Me.BookPhoto1.Name = "BookPhoto1"
        Me.BookPhoto1.Size = New System.Drawing.Size(37, 13)
        Me.BookPhoto1.TabIndex = 256
        Me.BookPhoto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.BookPhoto1, "Unique Catalog ID Number")
        Me.BookPhoto1.Visible = False
        '
        'Magic
        '
        Me.Magic.AutoSize = True
        Me.Magic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Magic.Location = New System.Drawing.Point(468, 6)
        Me.Magic.Name = "Magic"
        Me.Magic.Size = New System.Drawing.Size(15, 14)
        Me.Magic.TabIndex = 135
        Me.ToolTip1.SetToolTip(Me.Magic, "View all items in a category, regardless of manufacturer or group.")
        Me.Magic.UseVisualStyleBackColor = True
        Me.Magic.Visible = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 15)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Manufacturer"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label2, "Click top label to determine which field is primy for look-up.")
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(30, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 15)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Category"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label1, "Click top label to determine which field is primy for look-up.")
        '
        'SearchOff
        '
        Me.SearchOff.BackColor = System.Drawing.Color.Red
        Me.SearchOff.BackgroundImage = CType(resources.GetObject("SearchOff.BackgroundImage"), System.Drawing.Image)
        Me.SearchOff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SearchOff.FlatAppearance.BorderSize = 0
        Me.SearchOff.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.SearchOff.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SearchOff.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SearchOff.ForeColor = System.Drawing.Color.Black
        Me.SearchOff.Location = New System.Drawing.Point(634, 24)
        Me.SearchOff.Name = "SearchOff"
        Me.SearchOff.Size = New System.Drawing.Size(21, 21)
        Me.SearchOff.TabIndex = 134
        Me.ToolTip1.SetToolTip(Me.SearchOff, "End Searching")
        Me.SearchOff.UseVisualStyleBackColor = False
        Me.SearchOff.Visible = False
        '
        'Button5
        '
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Help
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(96, 68)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(20, 20)
        Me.Button5.TabIndex = 139
        Me.Button5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button5, "Select/Deselect All")
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Help
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(483, 67)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 20)
        Me.Button1.TabIndex = 140
        Me.Button1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button1, "Execute Selected Action")
        '
        'SearchOn
        '
        Me.SearchOn.FlatAppearance.BorderSize = 0
        Me.SearchOn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.SearchOn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SearchOn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SearchOn.Image = CType(resources.GetObject("SearchOn.Image"), System.Drawing.Image)
        Me.SearchOn.Location = New System.Drawing.Point(634, 24)
        Me.SearchOn.Name = "SearchOn"
        Me.SearchOn.Size = New System.Drawing.Size(21, 21)
        Me.SearchOn.TabIndex = 141
        Me.ToolTip1.SetToolTip(Me.SearchOn, "Start Search")
        Me.SearchOn.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(565, 24)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(21, 21)
        Me.Button8.TabIndex = 143
        Me.ToolTip1.SetToolTip(Me.Button8, "Search by ID or Text")
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.Button9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.Location = New System.Drawing.Point(587, 24)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(21, 21)
        Me.Button9.TabIndex = 144
        Me.ToolTip1.SetToolTip(Me.Button9, "Search by Add Date")
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.Button10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.Location = New System.Drawing.Point(633, 25)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(21, 21)
        Me.Button10.TabIndex = 145
        Me.ToolTip1.SetToolTip(Me.Button10, "Recent Photography")
        Me.Button10.UseVisualStyleBackColor = True
        Me.Button10.Visible = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Yellow
        Me.Button11.FlatAppearance.BorderSize = 0
        Me.Button11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.Button11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.Location = New System.Drawing.Point(634, 24)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(21, 21)
        Me.Button11.TabIndex = 265
        Me.ToolTip1.SetToolTip(Me.Button11, "Only Items with Images")
        Me.Button11.UseVisualStyleBackColor = False
        '
        'LockOff
        '
        Me.LockOff.FlatAppearance.BorderSize = 0
        Me.LockOff.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LockOff.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LockOff.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LockOff.Image = CType(resources.GetObject("LockOff.Image"), System.Drawing.Image)
        Me.LockOff.Location = New System.Drawing.Point(465, 3)
        Me.LockOff.Name = "LockOff"
        Me.LockOff.Size = New System.Drawing.Size(21, 21)
        Me.LockOff.TabIndex = 267
        Me.ToolTip1.SetToolTip(Me.LockOff, "Unlock Category Search")
        Me.LockOff.UseVisualStyleBackColor = True
        Me.LockOff.Visible = False
        '
        'Lockon
        '
        Me.Lockon.BackColor = System.Drawing.Color.Yellow
        Me.Lockon.FlatAppearance.BorderSize = 0
        Me.Lockon.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lockon.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lockon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lockon.Image = CType(resources.GetObject("Lockon.Image"), System.Drawing.Image)
        Me.Lockon.Location = New System.Drawing.Point(465, 3)
        Me.Lockon.Name = "Lockon"
        Me.Lockon.Size = New System.Drawing.Size(21, 21)
        Me.Lockon.TabIndex = 268
        Me.ToolTip1.SetToolTip(Me.Lockon, "Lock Search To Every Item in a Single Category")
        Me.Lockon.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button12.FlatAppearance.BorderSize = 0
        Me.Button12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Image = CType(resources.GetObject("Button12.Image"), System.Drawing.Image)
        Me.Button12.Location = New System.Drawing.Point(330, 67)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(20, 20)
        Me.Button12.TabIndex = 269
        Me.ToolTip1.SetToolTip(Me.Button12, "Toggle Photos")
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.BackColor = System.Drawing.Color.Yellow
        Me.Button25.BackgroundImage = CType(resources.GetObject("Button25.BackgroundImage"), System.Drawing.Image)
        Me.Button25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button25.FlatAppearance.BorderSize = 0
        Me.Button25.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.Button25.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.Button25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button25.ForeColor = System.Drawing.Color.Black
        Me.Button25.Location = New System.Drawing.Point(746, 3)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(25, 25)
        Me.Button25.TabIndex = 262
        Me.ToolTip1.SetToolTip(Me.Button25, "Back Up to Internet")
        Me.Button25.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.Yellow
        Me.Button18.BackgroundImage = CType(resources.GetObject("Button18.BackgroundImage"), System.Drawing.Image)
        Me.Button18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button18.FlatAppearance.BorderSize = 0
        Me.Button18.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.Button18.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.ForeColor = System.Drawing.Color.Black
        Me.Button18.Location = New System.Drawing.Point(833, 46)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(25, 25)
        Me.Button18.TabIndex = 280
        Me.ToolTip1.SetToolTip(Me.Button18, "Master Database Details and Contributors")
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.Yellow
        Me.Button17.BackgroundImage = CType(resources.GetObject("Button17.BackgroundImage"), System.Drawing.Image)
        Me.Button17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button17.FlatAppearance.BorderSize = 0
        Me.Button17.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.Button17.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.ForeColor = System.Drawing.Color.Black
        Me.Button17.Location = New System.Drawing.Point(675, 47)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(25, 25)
        Me.Button17.TabIndex = 279
        Me.ToolTip1.SetToolTip(Me.Button17, "Collecting Sites")
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.Yellow
        Me.Button16.BackgroundImage = CType(resources.GetObject("Button16.BackgroundImage"), System.Drawing.Image)
        Me.Button16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button16.FlatAppearance.BorderSize = 0
        Me.Button16.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.Button16.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.ForeColor = System.Drawing.Color.Black
        Me.Button16.Location = New System.Drawing.Point(667, 4)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(25, 25)
        Me.Button16.TabIndex = 278
        Me.ToolTip1.SetToolTip(Me.Button16, "Report Generator")
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Yellow
        Me.Button15.BackgroundImage = CType(resources.GetObject("Button15.BackgroundImage"), System.Drawing.Image)
        Me.Button15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button15.FlatAppearance.BorderSize = 0
        Me.Button15.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.Button15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.ForeColor = System.Drawing.Color.Black
        Me.Button15.Location = New System.Drawing.Point(729, 47)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(25, 25)
        Me.Button15.TabIndex = 277
        Me.ToolTip1.SetToolTip(Me.Button15, "Video Learning Center")
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Yellow
        Me.Button14.BackgroundImage = CType(resources.GetObject("Button14.BackgroundImage"), System.Drawing.Image)
        Me.Button14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button14.FlatAppearance.BorderSize = 0
        Me.Button14.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.Button14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.ForeColor = System.Drawing.Color.Black
        Me.Button14.Location = New System.Drawing.Point(780, 47)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(25, 25)
        Me.Button14.TabIndex = 276
        Me.ToolTip1.SetToolTip(Me.Button14, "Registration Information")
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.Yellow
        Me.Button13.BackgroundImage = CType(resources.GetObject("Button13.BackgroundImage"), System.Drawing.Image)
        Me.Button13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button13.FlatAppearance.BorderSize = 0
        Me.Button13.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.Button13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.ForeColor = System.Drawing.Color.Black
        Me.Button13.Location = New System.Drawing.Point(831, 3)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(25, 25)
        Me.Button13.TabIndex = 275
        Me.ToolTip1.SetToolTip(Me.Button13, "Program Options")
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Yellow
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(609, 24)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(21, 21)
        Me.Button2.TabIndex = 280
        Me.ToolTip1.SetToolTip(Me.Button2, "Recent Photography")
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Yellow
        Me.Button4.BackgroundImage = CType(resources.GetObject("Button4.BackgroundImage"), System.Drawing.Image)
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(791, 3)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(25, 25)
        Me.Button4.TabIndex = 281
        Me.ToolTip1.SetToolTip(Me.Button4, "Restore from Internet")
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Book_Button
        '
        Me.Book_Button.BackColor = System.Drawing.Color.Yellow
        Me.Book_Button.BackgroundImage = CType(resources.GetObject("Book_Button.BackgroundImage"), System.Drawing.Image)
        Me.Book_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Book_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Book_Button.FlatAppearance.BorderSize = 0
        Me.Book_Button.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.Book_Button.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.Book_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Book_Button.ForeColor = System.Drawing.Color.Black
        Me.Book_Button.Location = New System.Drawing.Point(705, 4)
        Me.Book_Button.Name = "Book_Button"
        Me.Book_Button.Size = New System.Drawing.Size(25, 25)
        Me.Book_Button.TabIndex = 284
        Me.ToolTip1.SetToolTip(Me.Book_Button, "Smart Book View Mode")
        Me.Book_Button.UseVisualStyleBackColor = False
        '
        'Chart01
        '
        Me.Chart01.BackgroundImage = CType(resources.GetObject("Chart01.BackgroundImage"), System.Drawing.Image)
        Me.Chart01.Location = New System.Drawing.Point(218, 89)
        Me.Chart01.Name = "Chart01"
        Me.Chart01.Size = New System.Drawing.Size(16, 16)
        Me.Chart01.TabIndex = 281
        Me.Chart01.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Chart01, "Keepa - Amazon History")
        '
        'Chart02
        '
        Me.Chart02.BackgroundImage = CType(resources.GetObject("Chart02.BackgroundImage"), System.Drawing.Image)
        Me.Chart02.Location = New System.Drawing.Point(218, 108)
        Me.Chart02.Name = "Chart02"
        Me.Chart02.Size = New System.Drawing.Size(16, 16)
        Me.Chart02.TabIndex = 282
        Me.Chart02.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Chart02, "Keepa - Amazon History")
        '
        'Chart03
        '
        Me.Chart03.BackgroundImage = CType(resources.GetObject("Chart03.BackgroundImage"), System.Drawing.Image)
        Me.Chart03.Location = New System.Drawing.Point(220, 130)
        Me.Chart03.Name = "Chart03"
        Me.Chart03.Size = New System.Drawing.Size(16, 16)
        Me.Chart03.TabIndex = 283
        Me.Chart03.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Chart03, "Keepa - Amazon History")
        '
        'Chart04
        '
        Me.Chart04.BackgroundImage = CType(resources.GetObject("Chart04.BackgroundImage"), System.Drawing.Image)
        Me.Chart04.Location = New System.Drawing.Point(220, 152)
        Me.Chart04.Name = "Chart04"
        Me.Chart04.Size = New System.Drawing.Size(16, 16)
        Me.Chart04.TabIndex = 284
        Me.Chart04.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Chart04, "Keepa - Amazon History")
        '
        'Chart05
        '
        Me.Chart05.BackgroundImage = CType(resources.GetObject("Chart05.BackgroundImage"), System.Drawing.Image)
        Me.Chart05.Location = New System.Drawing.Point(218, 174)
        Me.Chart05.Name = "Chart05"
        Me.Chart05.Size = New System.Drawing.Size(16, 16)
        Me.Chart05.TabIndex = 285
        Me.Chart05.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Chart05, "Keepa - Amazon History")
        '
        'Chart06
        '
        Me.Chart06.BackgroundImage = CType(resources.GetObject("Chart06.BackgroundImage"), System.Drawing.Image)
        Me.Chart06.Location = New System.Drawing.Point(218, 196)
        Me.Chart06.Name = "Chart06"
        Me.Chart06.Size = New System.Drawing.Size(16, 16)
        Me.Chart06.TabIndex = 286
        Me.Chart06.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Chart06, "Keepa - Amazon History")
        '
        'Chart07
        '
        Me.Chart07.BackgroundImage = CType(resources.GetObject("Chart07.BackgroundImage"), System.Drawing.Image)
        Me.Chart07.Location = New System.Drawing.Point(196, 88)
        Me.Chart07.Name = "Chart07"
        Me.Chart07.Size = New System.Drawing.Size(16, 16)
        Me.Chart07.TabIndex = 287
        Me.Chart07.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Chart07, "Keepa - Amazon History")
        '
        'Chart08
        '
        Me.Chart08.BackgroundImage = CType(resources.GetObject("Chart08.BackgroundImage"), System.Drawing.Image)
        Me.Chart08.Location = New System.Drawing.Point(196, 110)
        Me.Chart08.Name = "Chart08"
        Me.Chart08.Size = New System.Drawing.Size(16, 16)
        Me.Chart08.TabIndex = 288
        Me.Chart08.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Chart08, "Keepa - Amazon History")
        '
        'Chart09
        '
        Me.Chart09.BackgroundImage = CType(resources.GetObject("Chart09.BackgroundImage"), System.Drawing.Image)
        Me.Chart09.Location = New System.Drawing.Point(198, 132)
        Me.Chart09.Name = "Chart09"
        Me.Chart09.Size = New System.Drawing.Size(16, 16)
        Me.Chart09.TabIndex = 289
        Me.Chart09.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Chart09, "Keepa - Amazon History")
        '
        'Chart10
        '
        Me.Chart10.BackgroundImage = CType(resources.GetObject("Chart10.BackgroundImage"), System.Drawing.Image)
        Me.Chart10.Location = New System.Drawing.Point(196, 154)
        Me.Chart10.Name = "Chart10"
        Me.Chart10.Size = New System.Drawing.Size(16, 16)
        Me.Chart10.TabIndex = 290
        Me.Chart10.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Chart10, "Keepa - Amazon History")
        '
        'Chart11
        '
        Me.Chart11.BackgroundImage = CType(resources.GetObject("Chart11.BackgroundImage"), System.Drawing.Image)
        Me.Chart11.Location = New System.Drawing.Point(196, 176)
        Me.Chart11.Name = "Chart11"
        Me.Chart11.Size = New System.Drawing.Size(16, 16)
        Me.Chart11.TabIndex = 291
        Me.Chart11.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Chart11, "Keepa - Amazon History")
        '
        'Chart12
        '
        Me.Chart12.BackgroundImage = CType(resources.GetObject("Chart12.BackgroundImage"), System.Drawing.Image)
        Me.Chart12.Location = New System.Drawing.Point(196, 196)
        Me.Chart12.Name = "Chart12"
        Me.Chart12.Size = New System.Drawing.Size(16, 16)
        Me.Chart12.TabIndex = 292
        Me.Chart12.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Chart12, "Keepa - Amazon History")
        '
        'Button06
        '
        Me.Button06.BackColor = System.Drawing.Color.Yellow
        Me.Button06.FlatAppearance.BorderSize = 0
        Me.Button06.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.Button06.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.Button06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button06.Image = CType(resources.GetObject("Button06.Image"), System.Drawing.Image)
        Me.Button06.Location = New System.Drawing.Point(609, 24)
        Me.Button06.Name = "Button06"
        Me.Button06.Size = New System.Drawing.Size(21, 21)
        Me.Button06.TabIndex = 285
        Me.Button06.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button06, "New Search")
        Me.Button06.UseVisualStyleBackColor = False
        Me.Button06.Visible = False
        '
        'UPC01
        '
        Me.UPC01.BackgroundImage = CType(resources.GetObject("UPC01.BackgroundImage"), System.Drawing.Image)
        Me.UPC01.Location = New System.Drawing.Point(218, 301)
        Me.UPC01.Name = "UPC01"
        Me.UPC01.Size = New System.Drawing.Size(16, 16)
        Me.UPC01.TabIndex = 293
        Me.UPC01.TabStop = False
        Me.ToolTip1.SetToolTip(Me.UPC01, "Barcode Lookup")
        '
        'UPC02
        '
        Me.UPC02.BackgroundImage = CType(resources.GetObject("UPC02.BackgroundImage"), System.Drawing.Image)
        Me.UPC02.Location = New System.Drawing.Point(218, 323)
        Me.UPC02.Name = "UPC02"
        Me.UPC02.Size = New System.Drawing.Size(16, 16)
        Me.UPC02.TabIndex = 294
        Me.UPC02.TabStop = False
        Me.ToolTip1.SetToolTip(Me.UPC02, "Barcode Lookup")
        '
        'UPC03
        '
        Me.UPC03.BackgroundImage = CType(resources.GetObject("UPC03.BackgroundImage"), System.Drawing.Image)
        Me.UPC03.Location = New System.Drawing.Point(218, 345)
        Me.UPC03.Name = "UPC03"
        Me.UPC03.Size = New System.Drawing.Size(16, 16)
        Me.UPC03.TabIndex = 295
        Me.UPC03.TabStop = False
        Me.ToolTip1.SetToolTip(Me.UPC03, "Barcode Lookup")
        '
        'UPC04
        '
        Me.UPC04.BackgroundImage = CType(resources.GetObject("UPC04.BackgroundImage"), System.Drawing.Image)
        Me.UPC04.Location = New System.Drawing.Point(218, 367)
        Me.UPC04.Name = "UPC04"
        Me.UPC04.Size = New System.Drawing.Size(16, 16)
        Me.UPC04.TabIndex = 296
        Me.UPC04.TabStop = False
        Me.ToolTip1.SetToolTip(Me.UPC04, "Barcode Lookup")
        '
        'UPC05
        '
        Me.UPC05.BackgroundImage = CType(resources.GetObject("UPC05.BackgroundImage"), System.Drawing.Image)
        Me.UPC05.Location = New System.Drawing.Point(218, 389)
        Me.UPC05.Name = "UPC05"
        Me.UPC05.Size = New System.Drawing.Size(16, 16)
        Me.UPC05.TabIndex = 297
        Me.UPC05.TabStop = False
        Me.ToolTip1.SetToolTip(Me.UPC05, "Barcode Lookup")
        '
        'UPC06
        '
        Me.UPC06.BackgroundImage = CType(resources.GetObject("UPC06.BackgroundImage"), System.Drawing.Image)
        Me.UPC06.Location = New System.Drawing.Point(219, 411)
        Me.UPC06.Name = "UPC06"
        Me.UPC06.Size = New System.Drawing.Size(16, 16)
        Me.UPC06.TabIndex = 298
        Me.UPC06.TabStop = False
        Me.ToolTip1.SetToolTip(Me.UPC06, "Barcode Lookup")
        '
        'UPC07
        '
        Me.UPC07.BackgroundImage = CType(resources.GetObject("UPC07.BackgroundImage"), System.Drawing.Image)
        Me.UPC07.Location = New System.Drawing.Point(196, 301)
        Me.UPC07.Name = "UPC07"
        Me.UPC07.Size = New System.Drawing.Size(16, 16)
        Me.UPC07.TabIndex = 299
        Me.UPC07.TabStop = False
        Me.ToolTip1.SetToolTip(Me.UPC07, "Barcode Lookup")
        '
        'UPC08
        '
        Me.UPC08.BackgroundImage = CType(resources.GetObject("UPC08.BackgroundImage"), System.Drawing.Image)
        Me.UPC08.Location = New System.Drawing.Point(196, 323)
        Me.UPC08.Name = "UPC08"
        Me.UPC08.Size = New System.Drawing.Size(16, 16)
        Me.UPC08.TabIndex = 300
        Me.UPC08.TabStop = False
        Me.ToolTip1.SetToolTip(Me.UPC08, "Barcode Lookup")
        '
        'UPC09
        '
        Me.UPC09.BackgroundImage = CType(resources.GetObject("UPC09.BackgroundImage"), System.Drawing.Image)
        Me.UPC09.Location = New System.Drawing.Point(196, 345)
        Me.UPC09.Name = "UPC09"
        Me.UPC09.Size = New System.Drawing.Size(16, 16)
        Me.UPC09.TabIndex = 301
        Me.UPC09.TabStop = False
        Me.ToolTip1.SetToolTip(Me.UPC09, "Barcode Lookup")
        '
        'UPC10
        '
        Me.UPC10.BackgroundImage = CType(resources.GetObject("UPC10.BackgroundImage"), System.Drawing.Image)
        Me.UPC10.Location = New System.Drawing.Point(196, 367)
        Me.UPC10.Name = "UPC10"
        Me.UPC10.Size = New System.Drawing.Size(16, 16)
        Me.UPC10.TabIndex = 302
        Me.UPC10.TabStop = False
        Me.ToolTip1.SetToolTip(Me.UPC10, "Barcode Lookup")
        '
        'UPC11
        '
        Me.UPC11.BackgroundImage = CType(resources.GetObject("UPC11.BackgroundImage"), System.Drawing.Image)
        Me.UPC11.Location = New System.Drawing.Point(196, 389)
        Me.UPC11.Name = "UPC11"
        Me.UPC11.Size = New System.Drawing.Size(16, 16)
        Me.UPC11.TabIndex = 303
        Me.UPC11.TabStop = False
        Me.ToolTip1.SetToolTip(Me.UPC11, "Barcode Lookup")
        '
        'UPC12
        '
        Me.UPC12.BackgroundImage = CType(resources.GetObject("UPC12.BackgroundImage"), System.Drawing.Image)
        Me.UPC12.Location = New System.Drawing.Point(197, 411)
        Me.UPC12.Name = "UPC12"
        Me.UPC12.Size = New System.Drawing.Size(16, 16)
        Me.UPC12.TabIndex = 304
        Me.UPC12.TabStop = False
        Me.ToolTip1.SetToolTip(Me.UPC12, "Barcode Lookup")
        '
        'UPC201
        '
        Me.UPC201.BackgroundImage = CType(resources.GetObject("UPC201.BackgroundImage"), System.Drawing.Image)
        Me.UPC201.Location = New System.Drawing.Point(424, 301)
        Me.UPC201.Name = "UPC201"
        Me.UPC201.Size = New System.Drawing.Size(16, 16)
        Me.UPC201.TabIndex = 305
        Me.UPC201.TabStop = False
        Me.ToolTip1.SetToolTip(Me.UPC201, "Barcode Spider")
        '
        'UPC202
        '
        Me.UPC202.BackgroundImage = CType(resources.GetObject("UPC202.BackgroundImage"), System.Drawing.Image)
        Me.UPC202.Location = New System.Drawing.Point(424, 323)
        Me.UPC202.Name = "UPC202"
        Me.UPC202.Size = New System.Drawing.Size(16, 16)
        Me.UPC202.TabIndex = 306
        Me.UPC202.TabStop = False
        Me.ToolTip1.SetToolTip(Me.UPC202, "Barcode Spider")
        '
        'UPC203
        '
        Me.UPC203.BackgroundImage = CType(resources.GetObject("UPC203.BackgroundImage"), System.Drawing.Image)
        Me.UPC203.Location = New System.Drawing.Point(424, 345)
        Me.UPC203.Name = "UPC203"
        Me.UPC203.Size = New System.Drawing.Size(16, 16)
        Me.UPC203.TabIndex = 307
        Me.UPC203.TabStop = False
        Me.ToolTip1.SetToolTip(Me.UPC203, "Barcode Spider")
        '
        'UPC204
        '
        Me.UPC204.BackgroundImage = CType(resources.GetObject("UPC204.BackgroundImage"), System.Drawing.Image)
        Me.UPC204.Location = New System.Drawing.Point(424, 367)
        Me.UPC204.Name = "UPC204"
        Me.UPC204.Size = New System.Drawing.Size(16, 16)
        Me.UPC204.TabIndex = 308
        Me.UPC204.TabStop = False
        '
    End Sub
End Class
