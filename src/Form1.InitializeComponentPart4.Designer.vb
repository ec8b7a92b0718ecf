Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Panel8.Controls.Add(Me.Panel5)
        Me.Panel8.Controls.Add(Me.Searchbox)
        Me.Panel8.Controls.Add(Me.Button10)
        Me.Panel8.Controls.Add(Me.Button9)
        Me.Panel8.Controls.Add(Me.Button8)
        Me.Panel8.Controls.Add(Me.Label8)
        Me.Panel8.Controls.Add(Me.Label10)
        Me.Panel8.Controls.Add(Me.SearchOn)
        Me.Panel8.Controls.Add(Me.Button25)
        Me.Panel8.Controls.Add(Me.Button1)
        Me.Panel8.Controls.Add(Me.Label85)
        Me.Panel8.Controls.Add(Me.Button5)
        Me.Panel8.Controls.Add(Me.SearchOff)
        Me.Panel8.Controls.Add(Me.Label1)
        Me.Panel8.Controls.Add(Me.Label2)
        Me.Panel8.Controls.Add(Me.Label3)
        Me.Panel8.Controls.Add(Me.WorkBox)
        Me.Panel8.Controls.Add(Me.Category)
        Me.Panel8.Controls.Add(Me.Manufacturer)
        Me.Panel8.Controls.Add(Me.Group)
        Me.Panel8.Controls.Add(Me.ActionBox)
        Me.Panel8.Controls.Add(Me.Label6)
        Me.Panel8.Controls.Add(Me.Label4)
        Me.Panel8.Controls.Add(Me.Label7)
        Me.Panel8.Controls.Add(Me.PageBox)
        Me.Panel8.Controls.Add(Me.Label9)
        Me.Panel8.Controls.Add(Me.Magic)
        Me.Panel8.Controls.Add(Me.Button06)
        Me.Panel8.Location = New System.Drawing.Point(-1, -1)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(870, 90)
        Me.Panel8.TabIndex = 154
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(703, 30)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(32, 13)
        Me.Label16.TabIndex = 283
        Me.Label16.Text = "Book"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(782, 30)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(44, 13)
        Me.Label15.TabIndex = 282
        Me.Label15.Text = "Restore"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Yellow
        Me.Panel3.Controls.Add(Me.RadioButton3)
        Me.Panel3.Controls.Add(Me.RadioButton2)
        Me.Panel3.Controls.Add(Me.RadioButton1)
        Me.Panel3.Location = New System.Drawing.Point(468, 44)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(189, 22)
        Me.Panel3.TabIndex = 280
        Me.Panel3.Visible = False
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.BackColor = System.Drawing.Color.Yellow
        Me.RadioButton3.Location = New System.Drawing.Point(130, 2)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(64, 17)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "30 Days"
        Me.RadioButton3.UseVisualStyleBackColor = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.BackColor = System.Drawing.Color.Yellow
        Me.RadioButton2.Location = New System.Drawing.Point(66, 2)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(64, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "20 Days"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.Color.Yellow
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(64, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "10 Days"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(661, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(2, 89)
        Me.Panel2.TabIndex = 278
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(663, 73)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(58, 13)
        Me.Label14.TabIndex = 274
        Me.Label14.Text = "Community"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(661, 30)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(44, 13)
        Me.Label13.TabIndex = 273
        Me.Label13.Text = "Reports"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(728, 73)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 13)
        Me.Label12.TabIndex = 272
        Me.Label12.Text = "Help"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(830, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 13)
        Me.Label11.TabIndex = 271
        Me.Label11.Text = "About"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(760, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 13)
        Me.Label5.TabIndex = 270
        Me.Label5.Text = "Registration"
        '
        'Searchbox
        '
        Me.Searchbox.ForeColor = System.Drawing.Color.Blue
        Me.Searchbox.Location = New System.Drawing.Point(477, 46)
        Me.Searchbox.Name = "Searchbox"
        Me.Searchbox.Size = New System.Drawing.Size(176, 20)
        Me.Searchbox.TabIndex = 266
        Me.Searchbox.Visible = False
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(519, 28)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 13)
        Me.Label10.TabIndex = 142
        Me.Label10.Text = "Search"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Yellow
        Me.Panel1.Location = New System.Drawing.Point(870, -1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(17, 24)
        Me.Panel1.TabIndex = 266
        '
        'RichTextBox2
        '
        Me.RichTextBox2.BackColor = System.Drawing.Color.AliceBlue
        Me.RichTextBox2.Location = New System.Drawing.Point(270, 87)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox2.Size = New System.Drawing.Size(384, 175)
        Me.RichTextBox2.TabIndex = 267
        Me.RichTextBox2.Text = ""
        '
        'RichTextBox3
        '
        Me.RichTextBox3.BackColor = System.Drawing.Color.AliceBlue
        Me.RichTextBox3.Location = New System.Drawing.Point(270, 87)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox3.Size = New System.Drawing.Size(384, 175)
        Me.RichTextBox3.TabIndex = 268
        Me.RichTextBox3.Text = ""
        '
        'RichTextBox4
        '
        Me.RichTextBox4.BackColor = System.Drawing.Color.AliceBlue
        Me.RichTextBox4.Location = New System.Drawing.Point(270, 87)
        Me.RichTextBox4.Name = "RichTextBox4"
        Me.RichTextBox4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox4.Size = New System.Drawing.Size(384, 175)
        Me.RichTextBox4.TabIndex = 269
        Me.RichTextBox4.Text = ""
        '
        'RichTextBox5
        '
        Me.RichTextBox5.BackColor = System.Drawing.Color.AliceBlue
        Me.RichTextBox5.Location = New System.Drawing.Point(270, 87)
        Me.RichTextBox5.Name = "RichTextBox5"
        Me.RichTextBox5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox5.Size = New System.Drawing.Size(384, 175)
        Me.RichTextBox5.TabIndex = 270
        Me.RichTextBox5.Text = ""
        '
        'RichTextBox6
        '
        Me.RichTextBox6.BackColor = System.Drawing.Color.AliceBlue
        Me.RichTextBox6.Location = New System.Drawing.Point(270, 87)
        Me.RichTextBox6.Name = "RichTextBox6"
        Me.RichTextBox6.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox6.Size = New System.Drawing.Size(384, 175)
        Me.RichTextBox6.TabIndex = 271
        Me.RichTextBox6.Text = ""
        '
        'RichTextBox7
        '
        Me.RichTextBox7.BackColor = System.Drawing.Color.AliceBlue
        Me.RichTextBox7.Location = New System.Drawing.Point(270, 87)
        Me.RichTextBox7.Name = "RichTextBox7"
        Me.RichTextBox7.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox7.Size = New System.Drawing.Size(384, 175)
        Me.RichTextBox7.TabIndex = 272
        Me.RichTextBox7.Text = ""
        '
        'RichTextBox8
        '
        Me.RichTextBox8.BackColor = System.Drawing.Color.AliceBlue
        Me.RichTextBox8.Location = New System.Drawing.Point(270, 87)
        Me.RichTextBox8.Name = "RichTextBox8"
        Me.RichTextBox8.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox8.Size = New System.Drawing.Size(384, 175)
        Me.RichTextBox8.TabIndex = 273
        Me.RichTextBox8.Text = ""
        '
        'RichTextBox9
        '
        Me.RichTextBox9.BackColor = System.Drawing.Color.AliceBlue
        Me.RichTextBox9.Location = New System.Drawing.Point(270, 87)
        Me.RichTextBox9.Name = "RichTextBox9"
        Me.RichTextBox9.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox9.Size = New System.Drawing.Size(384, 175)
        Me.RichTextBox9.TabIndex = 274
        Me.RichTextBox9.Text = ""
        '
        'RichTextBox10
        '
        Me.RichTextBox10.BackColor = System.Drawing.Color.AliceBlue
        Me.RichTextBox10.Location = New System.Drawing.Point(270, 87)
        Me.RichTextBox10.Name = "RichTextBox10"
        Me.RichTextBox10.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox10.Size = New System.Drawing.Size(384, 175)
        Me.RichTextBox10.TabIndex = 275
        Me.RichTextBox10.Text = ""
        '
        'RichTextBox11
        '
        Me.RichTextBox11.BackColor = System.Drawing.Color.AliceBlue
        Me.RichTextBox11.Location = New System.Drawing.Point(270, 87)
        Me.RichTextBox11.Name = "RichTextBox11"
        Me.RichTextBox11.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox11.Size = New System.Drawing.Size(384, 175)
        Me.RichTextBox11.TabIndex = 276
        Me.RichTextBox11.Text = ""
        '
        'RichTextBox12
        '
        Me.RichTextBox12.BackColor = System.Drawing.Color.AliceBlue
        Me.RichTextBox12.Location = New System.Drawing.Point(270, 87)
        Me.RichTextBox12.Name = "RichTextBox12"
        Me.RichTextBox12.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox12.Size = New System.Drawing.Size(384, 175)
        Me.RichTextBox12.TabIndex = 277
        Me.RichTextBox12.Text = ""
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(242, 297)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.TabIndex = 278
        Me.WebBrowser1.Visible = False
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(242, 333)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Size = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.TabIndex = 279
        Me.WebBrowser2.Visible = False
        '
        'NoPhoto
        '
        Me.NoPhoto.ErrorImage = CType(resources.GetObject("NoPhoto.ErrorImage"), System.Drawing.Image)
        Me.NoPhoto.Location = New System.Drawing.Point(868, 201)
        Me.NoPhoto.Name = "NoPhoto"
        Me.NoPhoto.Size = New System.Drawing.Size(28, 25)
        Me.NoPhoto.TabIndex = 280
        Me.NoPhoto.TabStop = False
        Me.NoPhoto.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(899, 777)
        Me.Controls.Add(Me.gg06)
        Me.Controls.Add(Me.gg05)
        Me.Controls.Add(Me.gg04)
        Me.Controls.Add(Me.gg03)
        Me.Controls.Add(Me.gg02)
        Me.Controls.Add(Me.gg01)
        Me.Controls.Add(Me.gg12)
        Me.Controls.Add(Me.gg11)
        Me.Controls.Add(Me.gg10)
        Me.Controls.Add(Me.gg09)
        Me.Controls.Add(Me.gg08)
        Me.Controls.Add(Me.gg07)
        Me.Controls.Add(Me.Mercari06)
        Me.Controls.Add(Me.Mercari05)
        Me.Controls.Add(Me.Mercari04)
        Me.Controls.Add(Me.Mercari03)
        Me.Controls.Add(Me.Mercari02)
        Me.Controls.Add(Me.Mercari01)
        Me.Controls.Add(Me.Mercari12)
        Me.Controls.Add(Me.Mercari11)
        Me.Controls.Add(Me.Mercari10)
        Me.Controls.Add(Me.Mercari09)
        Me.Controls.Add(Me.Mercari08)
        Me.Controls.Add(Me.Mercari07)
        Me.Controls.Add(Me.EBAY12)
        Me.Controls.Add(Me.EBAY11)
        Me.Controls.Add(Me.EBAY10)
        Me.Controls.Add(Me.EBAY09)
        Me.Controls.Add(Me.EBAY08)
        Me.Controls.Add(Me.EBAY07)
        Me.Controls.Add(Me.EBAY06)
        Me.Controls.Add(Me.EBAY05)
        Me.Controls.Add(Me.EBAY04)
        Me.Controls.Add(Me.EBAY03)
        Me.Controls.Add(Me.EBAY02)
        Me.Controls.Add(Me.EBAY01)
        Me.Controls.Add(Me.UPC212)
        Me.Controls.Add(Me.UPC211)
        Me.Controls.Add(Me.UPC210)
        Me.Controls.Add(Me.UPC209)
        Me.Controls.Add(Me.UPC208)
        Me.Controls.Add(Me.UPC207)
        Me.Controls.Add(Me.UPC206)
        Me.Controls.Add(Me.UPC205)
        Me.Controls.Add(Me.UPC204)
        Me.Controls.Add(Me.UPC203)
        Me.Controls.Add(Me.UPC202)
        Me.Controls.Add(Me.UPC201)
        Me.Controls.Add(Me.UPC12)
        Me.Controls.Add(Me.UPC11)
        Me.Controls.Add(Me.UPC10)
        Me.Controls.Add(Me.UPC09)
        Me.Controls.Add(Me.UPC08)
        Me.Controls.Add(Me.UPC07)
        Me.Controls.Add(Me.UPC06)
        Me.Controls.Add(Me.UPC05)
        Me.Controls.Add(Me.UPC04)
        Me.Controls.Add(Me.UPC03)
        Me.Controls.Add(Me.UPC02)
        Me.Controls.Add(Me.UPC01)
        Me.Controls.Add(Me.Chart12)
        Me.Controls.Add(Me.Chart11)
        Me.Controls.Add(Me.Chart10)
        Me.Controls.Add(Me.Chart09)
        Me.Controls.Add(Me.Chart08)
        Me.Controls.Add(Me.Chart07)
        Me.Controls.Add(Me.Chart06)
        Me.Controls.Add(Me.Chart05)
        Me.Controls.Add(Me.Chart04)
        Me.Controls.Add(Me.Chart03)
        Me.Controls.Add(Me.Chart02)
        Me.Controls.Add(Me.Chart01)
        Me.Controls.Add(Me.NoPhoto)
        Me.Controls.Add(Me.WebBrowser2)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.RichTextBox12)
        Me.Controls.Add(Me.RichTextBox11)
        Me.Controls.Add(Me.RichTextBox10)
        Me.Controls.Add(Me.RichTextBox9)
        Me.Controls.Add(Me.RichTextBox8)
        Me.Controls.Add(Me.RichTextBox7)
        Me.Controls.Add(Me.RichTextBox6)
        Me.Controls.Add(Me.RichTextBox5)
        Me.Controls.Add(Me.RichTextBox4)
        Me.Controls.Add(Me.RichTextBox3)
        Me.Controls.Add(Me.RichTextBox2)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.Plus12)
        Me.Controls.Add(Me.Plus11)
        Me.Controls.Add(Me.Plus10)
        Me.Controls.Add(Me.Plus09)
        Me.Controls.Add(Me.Plus08)
        Me.Controls.Add(Me.Plus07)
        Me.Controls.Add(Me.Plus06)
        Me.Controls.Add(Me.Plus05)
        Me.Controls.Add(Me.Plus04)
        Me.Controls.Add(Me.Plus03)
        Me.Controls.Add(Me.Plus02)
        Me.Controls.Add(Me.Plus01)
        Me.Controls.Add(Me.ItemDesc12)
        Me.Controls.Add(Me.ItemDesc11)
        Me.Controls.Add(Me.ItemDesc10)
        Me.Controls.Add(Me.ItemDesc09)
        Me.Controls.Add(Me.ItemDesc08)
        Me.Controls.Add(Me.ItemDesc07)
        Me.Controls.Add(Me.ItemDesc06)
        Me.Controls.Add(Me.ItemDesc05)
        Me.Controls.Add(Me.ItemDesc04)
        Me.Controls.Add(Me.ItemDesc03)
        Me.Controls.Add(Me.ItemDesc02)
        Me.Controls.Add(Me.ItemDesc01)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.FullText4)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.FullText2)
        Me.Controls.Add(Me.FullText3)
        Me.Controls.Add(Me.FullText5)
        Me.Controls.Add(Me.FullText6)
        Me.Controls.Add(Me.FullText7)
        Me.Controls.Add(Me.FullText8)
        Me.Controls.Add(Me.FullText9)
        Me.Controls.Add(Me.PhotosOff)
        Me.Controls.Add(Me.BookPhoto1)
        Me.Controls.Add(Me.FullText10)
        Me.Controls.Add(Me.FullText11)
        Me.Controls.Add(Me.FullText12)
        Me.Controls.Add(Me.FullText1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.HoleImage)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.WantImage)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.SpareImage)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.OwnImage)
        Me.Controls.Add(Me.MinusOne)
        Me.Controls.Add(Me.Update12)
        Me.Controls.Add(Me.PlusOne)
        Me.Controls.Add(Me.Update11)
        Me.Controls.Add(Me.RecNo1)
        Me.Controls.Add(Me.Update10)
        Me.Controls.Add(Me.RecNo2)
        Me.Controls.Add(Me.Update09)
        Me.Controls.Add(Me.RecNo3)
        Me.Controls.Add(Me.Update08)
        Me.Controls.Add(Me.RecNo4)
        Me.Controls.Add(Me.Update07)
        Me.Controls.Add(Me.RecNo5)
        Me.Controls.Add(Me.Update06)
        Me.Controls.Add(Me.RecNo6)
        Me.Controls.Add(Me.Update05)
        Me.Controls.Add(Me.RecNo7)
        Me.Controls.Add(Me.Update04)
        Me.Controls.Add(Me.RecNo8)
        Me.Controls.Add(Me.Update03)
        Me.Controls.Add(Me.RecNo9)
        Me.Controls.Add(Me.Update02)
        Me.Controls.Add(Me.RecNo10)
        Me.Controls.Add(Me.Update01)
        Me.Controls.Add(Me.RecNo11)
        Me.Controls.Add(Me.WantIt12)
        Me.Controls.Add(Me.RecNo12)
        Me.Controls.Add(Me.SpareIt12)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.WantIt11)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.SpareIt11)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.WantIt10)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.SpareIt10)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.WantIt09)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.SpareIt09)
        Me.Controls.Add(Me.CheckBox7)
        Me.Controls.Add(Me.WantIt08)
        Me.Controls.Add(Me.CheckBox8)
        Me.Controls.Add(Me.SpareIt08)
        Me.Controls.Add(Me.CheckBox9)
        Me.Controls.Add(Me.WantIt07)
        Me.Controls.Add(Me.CheckBox10)
        Me.Controls.Add(Me.SpareIt07)
        Me.Controls.Add(Me.CheckBox11)
        Me.Controls.Add(Me.WantIt06)
        Me.Controls.Add(Me.CheckBox12)
        Me.Controls.Add(Me.SpareIt06)
        Me.Controls.Add(Me.ClearAll)
        Me.Controls.Add(Me.WantIt05)
        Me.Controls.Add(Me.Fresh)
        Me.Controls.Add(Me.SpareIt05)
        Me.Controls.Add(Me.PhotoClick)
        Me.Controls.Add(Me.WantIt04)
        Me.Controls.Add(Me.DescClick)
        Me.Controls.Add(Me.SpareIt04)
        Me.Controls.Add(Me.Rescale)
        Me.Controls.Add(Me.WantIt03)
        Me.Controls.Add(Me.SpareIt03)
        Me.Controls.Add(Me.WantIt02)
        Me.Controls.Add(Me.SpareIt02)
        Me.Controls.Add(Me.WantIt01)
        Me.Controls.Add(Me.SpareIt01)
        Me.Controls.Add(Me.BookPhoto12)
        Me.Controls.Add(Me.BookPhoto11)
        Me.Controls.Add(Me.BookPhoto10)
        Me.Controls.Add(Me.BookPhoto9)
        Me.Controls.Add(Me.BookPhoto8)
        Me.Controls.Add(Me.BookPhoto7)
        Me.Controls.Add(Me.BookPhoto6)
        Me.Controls.Add(Me.OwnIt01)
        Me.Controls.Add(Me.BookPhoto5)
        Me.Controls.Add(Me.OwnIt02)
        Me.Controls.Add(Me.BookPhoto4)
        Me.Controls.Add(Me.OwnIt03)
        Me.Controls.Add(Me.BookPhoto3)
        Me.Controls.Add(Me.OwnIt04)
        Me.Controls.Add(Me.BookPhoto2)
        Me.Controls.Add(Me.OwnIt05)
        Me.Controls.Add(Me.SubPic12)
        Me.Controls.Add(Me.OwnIt06)
        Me.Controls.Add(Me.SubPic11)
        Me.Controls.Add(Me.OwnIt07)
        Me.Controls.Add(Me.SubPic10)
        Me.Controls.Add(Me.OwnIt08)
        Me.Controls.Add(Me.SubPic09)
        Me.Controls.Add(Me.OwnIt09)
        Me.Controls.Add(Me.SubPic08)
        Me.Controls.Add(Me.OwnIt10)
        Me.Controls.Add(Me.SubPic07)
        Me.Controls.Add(Me.OwnIt11)
        Me.Controls.Add(Me.SubPic06)
        Me.Controls.Add(Me.OwnIt12)
        Me.Controls.Add(Me.SubPic05)
        Me.Controls.Add(Me.SubPic01)
        Me.Controls.Add(Me.SubPic04)
        Me.Controls.Add(Me.SubPic02)
        Me.Controls.Add(Me.SubPic03)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Star Wars Collecting Database v3.3.042"
        CType(Me.Plus01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Plus02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Plus03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Plus04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Plus05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Plus06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Plus07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Plus08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Plus09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Plus10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Plus11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Plus12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnIt01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnIt02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnIt03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnIt04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnIt05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnIt06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnIt07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnIt08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnIt09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnIt10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnIt11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnIt12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubPic01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubPic02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubPic03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubPic04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubPic05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubPic06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubPic07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubPic08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubPic09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubPic10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubPic11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubPic12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpareIt01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WantIt01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpareIt02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WantIt02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpareIt03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WantIt03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpareIt04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WantIt04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpareIt05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WantIt05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpareIt06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WantIt06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpareIt07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WantIt07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpareIt08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WantIt08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpareIt09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WantIt09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpareIt10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WantIt10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpareIt11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WantIt11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpareIt12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WantIt12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Update01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Update02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Update03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Update04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Update05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Update06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Update07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Update08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Update09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Update10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Update11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Update12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpareImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WantImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HoleImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPC01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPC02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPC03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPC04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPC05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPC06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPC07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPC08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPC09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPC10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPC11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPC12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPC201, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPC202, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPC203, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPC204, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPC205, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPC206, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPC207, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPC208, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPC209, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPC210, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPC211, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPC212, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EBAY01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EBAY02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EBAY03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EBAY04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EBAY05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EBAY06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EBAY07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EBAY08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EBAY09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EBAY10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EBAY11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EBAY12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mercari06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mercari05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mercari04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mercari03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mercari02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mercari01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mercari12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mercari11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mercari10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mercari09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mercari08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mercari07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gg06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gg05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gg04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gg03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gg02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gg01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gg12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gg11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gg10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gg09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gg08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gg07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.NoPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
