Partial Class Reports
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Reports))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.FolderChoiceTextBox = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Button2b = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.CatName = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Checklist = New System.Windows.Forms.CheckBox()
        Me.PhotoLink = New System.Windows.Forms.CheckBox()
        Me.Checked_Paid = New System.Windows.Forms.CheckBox()
        Me.Checked_Year = New System.Windows.Forms.CheckBox()
        Me.Checked_Value = New System.Windows.Forms.CheckBox()
        Me.Checked_Condition = New System.Windows.Forms.CheckBox()
        Me.Checked_Notes = New System.Windows.Forms.CheckBox()
        Me.Checked_Added = New System.Windows.Forms.CheckBox()
        Me.CatSel = New System.Windows.Forms.ComboBox()
        Me.Which = New System.Windows.Forms.CheckBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.CollectionChoice2 = New System.Windows.Forms.ComboBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Report_Color1 = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Report_Status = New System.Windows.Forms.Label()
        Me.Report_Size1 = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Report_Font1 = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Report_Style11 = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Report_Style21 = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Report_Size2 = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Report_Font2 = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Report_Style12 = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Report_Style22 = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Report_Color2 = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Report_Size3 = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Report_Font3 = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Report_Style13 = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Report_Style23 = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Report_Color3 = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Report_Size4 = New System.Windows.Forms.ComboBox()
        Me.Report_Color0 = New System.Windows.Forms.ComboBox()
        Me.Report_Font4 = New System.Windows.Forms.ComboBox()
        Me.Report_Style20 = New System.Windows.Forms.ComboBox()
        Me.Report_Style14 = New System.Windows.Forms.ComboBox()
        Me.Report_Style10 = New System.Windows.Forms.ComboBox()
        Me.Report_Style24 = New System.Windows.Forms.ComboBox()
        Me.Report_Font0 = New System.Windows.Forms.ComboBox()
        Me.Report_Color4 = New System.Windows.Forms.ComboBox()
        Me.Report_Size0 = New System.Windows.Forms.ComboBox()
        Me.Report_Size5 = New System.Windows.Forms.ComboBox()
        Me.Report_Color9 = New System.Windows.Forms.ComboBox()
        Me.Report_Font5 = New System.Windows.Forms.ComboBox()
        Me.Report_Style29 = New System.Windows.Forms.ComboBox()
        Me.Report_Style15 = New System.Windows.Forms.ComboBox()
        Me.Report_Style19 = New System.Windows.Forms.ComboBox()
        Me.Report_Style25 = New System.Windows.Forms.ComboBox()
        Me.Report_Font9 = New System.Windows.Forms.ComboBox()
        Me.Report_Color5 = New System.Windows.Forms.ComboBox()
        Me.Report_Size9 = New System.Windows.Forms.ComboBox()
        Me.Report_Size6 = New System.Windows.Forms.ComboBox()
        Me.Report_Color8 = New System.Windows.Forms.ComboBox()
        Me.Report_Font6 = New System.Windows.Forms.ComboBox()
        Me.Report_Style28 = New System.Windows.Forms.ComboBox()
        Me.Report_Style16 = New System.Windows.Forms.ComboBox()
        Me.Report_Style18 = New System.Windows.Forms.ComboBox()
        Me.Report_Style26 = New System.Windows.Forms.ComboBox()
        Me.Report_Font8 = New System.Windows.Forms.ComboBox()
        Me.Report_Color6 = New System.Windows.Forms.ComboBox()
        Me.Report_Size8 = New System.Windows.Forms.ComboBox()
        Me.Report_Size7 = New System.Windows.Forms.ComboBox()
        Me.Report_Color7 = New System.Windows.Forms.ComboBox()
        Me.Report_Font7 = New System.Windows.Forms.ComboBox()
        Me.Report_Style27 = New System.Windows.Forms.ComboBox()
        Me.Report_Style17 = New System.Windows.Forms.ComboBox()
        Me.Report_Style = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gray
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Button20)
        Me.Panel2.Controls.Add(Me.Button19)
        Me.Panel2.Controls.Add(Me.FolderChoiceTextBox)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.CheckBox23)
        Me.Panel2.Controls.Add(Me.CheckBox22)
        Me.Panel2.Controls.Add(Me.CheckBox21)
        Me.Panel2.Controls.Add(Me.CheckBox20)
        Me.Panel2.Controls.Add(Me.CheckBox19)
        Me.Panel2.Controls.Add(Me.CheckBox18)
        Me.Panel2.Controls.Add(Me.CheckBox17)
        Me.Panel2.Controls.Add(Me.CheckBox16)
        Me.Panel2.Controls.Add(Me.CheckBox15)
        Me.Panel2.Controls.Add(Me.CheckBox14)
        Me.Panel2.Controls.Add(Me.CheckBox13)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Location = New System.Drawing.Point(4, 480)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(870, 100)
        Me.Panel2.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(730, 76)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(129, 13)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "Export Collection Records"
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.Transparent
        Me.Button20.FlatAppearance.BorderSize = 0
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.Image = CType(resources.GetObject("Button20.Image"), System.Drawing.Image)
        Me.Button20.Location = New System.Drawing.Point(697, 58)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(32, 32)
        Me.Button20.TabIndex = 15
        Me.Button20.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.Transparent
        Me.Button19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button19.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button19.FlatAppearance.BorderSize = 0
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.Image = CType(resources.GetObject("Button19.Image"), System.Drawing.Image)
        Me.Button19.Location = New System.Drawing.Point(67, 60)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(35, 27)
        Me.Button19.TabIndex = 14
        Me.Button19.UseVisualStyleBackColor = False
        '
        'FolderChoiceTextBox
        '
        Me.FolderChoiceTextBox.Location = New System.Drawing.Point(105, 64)
        Me.FolderChoiceTextBox.Name = "FolderChoiceTextBox"
        Me.FolderChoiceTextBox.Size = New System.Drawing.Size(550, 20)
        Me.FolderChoiceTextBox.TabIndex = 13
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(4, 71)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(54, 13)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "FileName:"
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Checked = True
        Me.CheckBox23.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox23.Location = New System.Drawing.Point(807, 34)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(54, 17)
        Me.CheckBox23.TabIndex = 11
        Me.CheckBox23.Text = "Notes"
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Checked = True
        Me.CheckBox22.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox22.Location = New System.Drawing.Point(715, 34)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(79, 17)
        Me.CheckBox22.TabIndex = 10
        Me.CheckBox22.Text = "Photo URL"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Checked = True
        Me.CheckBox21.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox21.Location = New System.Drawing.Point(655, 34)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(47, 17)
        Me.CheckBox21.TabIndex = 9
        Me.CheckBox21.Text = "Paid"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Checked = True
        Me.CheckBox20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox20.Location = New System.Drawing.Point(572, 34)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox20.TabIndex = 8
        Me.CheckBox20.Text = "Condition"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Checked = True
        Me.CheckBox19.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox19.Location = New System.Drawing.Point(482, 34)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(77, 17)
        Me.CheckBox19.TabIndex = 7
        Me.CheckBox19.Text = "Packaging"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Checked = True
        Me.CheckBox18.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox18.Location = New System.Drawing.Point(386, 34)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(83, 17)
        Me.CheckBox18.TabIndex = 6
        Me.CheckBox18.Text = "Date Added"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Checked = True
        Me.CheckBox17.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox17.Location = New System.Drawing.Point(325, 34)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(48, 17)
        Me.CheckBox17.TabIndex = 5
        Me.CheckBox17.Text = "Year"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Checked = True
        Me.CheckBox16.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox16.Location = New System.Drawing.Point(258, 34)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(54, 17)
        Me.CheckBox16.TabIndex = 4
        Me.CheckBox16.Text = "Name"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Checked = True
        Me.CheckBox15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox15.Location = New System.Drawing.Point(190, 34)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(55, 17)
        Me.CheckBox15.TabIndex = 3
        Me.CheckBox15.Text = "Group"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Checked = True
        Me.CheckBox14.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox14.Location = New System.Drawing.Point(88, 34)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(89, 17)
        Me.CheckBox14.TabIndex = 2
        Me.CheckBox14.Text = "Manufacturer"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Checked = True
        Me.CheckBox13.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox13.Location = New System.Drawing.Point(7, 34)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(68, 17)
        Me.CheckBox13.TabIndex = 1
        Me.CheckBox13.Text = "Category"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(4, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "CSV Export"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Navy
        Me.Panel1.Controls.Add(Me.WebBrowser1)
        Me.Panel1.Location = New System.Drawing.Point(4, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(870, 164)
        Me.Panel1.TabIndex = 6
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(870, 164)
        Me.WebBrowser1.TabIndex = 0
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Black
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.Button2b)
        Me.Panel9.Controls.Add(Me.Button2)
        Me.Panel9.Controls.Add(Me.CatName)
        Me.Panel9.Controls.Add(Me.Panel14)
        Me.Panel9.Controls.Add(Me.CatSel)
        Me.Panel9.Controls.Add(Me.Which)
        Me.Panel9.Controls.Add(Me.Label43)
        Me.Panel9.Controls.Add(Me.CollectionChoice2)
        Me.Panel9.Controls.Add(Me.Panel13)
        Me.Panel9.Controls.Add(Me.Report_Style)
        Me.Panel9.Controls.Add(Me.Label42)
        Me.Panel9.Location = New System.Drawing.Point(4, 174)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(870, 303)
        Me.Panel9.TabIndex = 5
        '
        'Button2b
        '
        Me.Button2b.AutoSize = True
        Me.Button2b.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2b.ForeColor = System.Drawing.Color.White
        Me.Button2b.Location = New System.Drawing.Point(12, 277)
        Me.Button2b.Name = "Button2b"
        Me.Button2b.Size = New System.Drawing.Size(86, 13)
        Me.Button2b.TabIndex = 82
        Me.Button2b.Text = "Generate Report"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Enabled = False
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(33, 228)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(42, 44)
        Me.Button2.TabIndex = 81
        Me.Button2.UseVisualStyleBackColor = False
        '
        'CatName
        '
        Me.CatName.AutoSize = True
        Me.CatName.ForeColor = System.Drawing.Color.White
        Me.CatName.Location = New System.Drawing.Point(16, 160)
        Me.CatName.Name = "CatName"
        Me.CatName.Size = New System.Drawing.Size(52, 13)
        Me.CatName.TabIndex = 80
        Me.CatName.Text = "Category:"
        Me.CatName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CatName.Visible = False
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.Checklist)
        Me.Panel14.Controls.Add(Me.PhotoLink)
        Me.Panel14.Controls.Add(Me.Checked_Paid)
        Me.Panel14.Controls.Add(Me.Checked_Year)
        Me.Panel14.Controls.Add(Me.Checked_Value)
        Me.Panel14.Controls.Add(Me.Checked_Condition)
        Me.Panel14.Controls.Add(Me.Checked_Notes)
        Me.Panel14.Controls.Add(Me.Checked_Added)
        Me.Panel14.Location = New System.Drawing.Point(77, 30)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(258, 89)
        Me.Panel14.TabIndex = 74
        Me.Panel14.Visible = False
        '
        'Checklist
        '
        Me.Checklist.AutoSize = True
        Me.Checklist.Checked = True
        Me.Checklist.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Checklist.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Checklist.ForeColor = System.Drawing.Color.White
        Me.Checklist.Location = New System.Drawing.Point(110, 69)
        Me.Checklist.Name = "Checklist"
        Me.Checklist.Size = New System.Drawing.Size(95, 17)
        Me.Checklist.TabIndex = 75
        Me.Checklist.Text = "Checklist Style"
        Me.Checklist.UseVisualStyleBackColor = True
        '
        'PhotoLink
        '
        Me.PhotoLink.AutoSize = True
        Me.PhotoLink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PhotoLink.ForeColor = System.Drawing.Color.White
        Me.PhotoLink.Location = New System.Drawing.Point(110, 47)
        Me.PhotoLink.Name = "PhotoLink"
        Me.PhotoLink.Size = New System.Drawing.Size(82, 17)
        Me.PhotoLink.TabIndex = 74
        Me.PhotoLink.Text = "Link Photos"
        Me.PhotoLink.UseVisualStyleBackColor = True
        '
        'Checked_Paid
        '
        Me.Checked_Paid.AutoSize = True
        Me.Checked_Paid.Checked = True
        Me.Checked_Paid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Checked_Paid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Checked_Paid.ForeColor = System.Drawing.Color.White
        Me.Checked_Paid.Location = New System.Drawing.Point(110, 26)
        Me.Checked_Paid.Name = "Checked_Paid"
        Me.Checked_Paid.Size = New System.Drawing.Size(147, 17)
        Me.Checked_Paid.TabIndex = 73
        Me.Checked_Paid.Text = "Amount Paid (Investment)"
        Me.Checked_Paid.UseVisualStyleBackColor = True
        '
        'Checked_Year
        '
        Me.Checked_Year.AutoSize = True
        Me.Checked_Year.Checked = True
        Me.Checked_Year.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Checked_Year.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Checked_Year.ForeColor = System.Drawing.Color.White
        Me.Checked_Year.Location = New System.Drawing.Point(3, 3)
        Me.Checked_Year.Name = "Checked_Year"
        Me.Checked_Year.Size = New System.Drawing.Size(102, 17)
        Me.Checked_Year.TabIndex = 68
        Me.Checked_Year.Text = "Production Year"
        Me.Checked_Year.UseVisualStyleBackColor = True
        '
        'Checked_Value
        '
        Me.Checked_Value.AutoSize = True
        Me.Checked_Value.Checked = True
        Me.Checked_Value.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Checked_Value.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Checked_Value.ForeColor = System.Drawing.Color.White
        Me.Checked_Value.Location = New System.Drawing.Point(110, 3)
        Me.Checked_Value.Name = "Checked_Value"
        Me.Checked_Value.Size = New System.Drawing.Size(125, 17)
        Me.Checked_Value.TabIndex = 72
        Me.Checked_Value.Text = "Estimated Max Value"
        Me.Checked_Value.UseVisualStyleBackColor = True
        '
        'Checked_Condition
        '
        Me.Checked_Condition.AutoSize = True
        Me.Checked_Condition.Checked = True
        Me.Checked_Condition.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Checked_Condition.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Checked_Condition.ForeColor = System.Drawing.Color.White
        Me.Checked_Condition.Location = New System.Drawing.Point(3, 69)
        Me.Checked_Condition.Name = "Checked_Condition"
        Me.Checked_Condition.Size = New System.Drawing.Size(70, 17)
        Me.Checked_Condition.TabIndex = 71
        Me.Checked_Condition.Text = "Condition"
        Me.Checked_Condition.UseVisualStyleBackColor = True
        '
        'Checked_Notes
        '
        Me.Checked_Notes.AutoSize = True
        Me.Checked_Notes.Checked = True
        Me.Checked_Notes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Checked_Notes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Checked_Notes.ForeColor = System.Drawing.Color.White
        Me.Checked_Notes.Location = New System.Drawing.Point(3, 24)
        Me.Checked_Notes.Name = "Checked_Notes"
        Me.Checked_Notes.Size = New System.Drawing.Size(54, 17)
        Me.Checked_Notes.TabIndex = 69
        Me.Checked_Notes.Text = "Notes"
        Me.Checked_Notes.UseVisualStyleBackColor = True
        '
        'Checked_Added
        '
        Me.Checked_Added.AutoSize = True
        Me.Checked_Added.Checked = True
        Me.Checked_Added.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Checked_Added.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Checked_Added.ForeColor = System.Drawing.Color.White
        Me.Checked_Added.Location = New System.Drawing.Point(3, 47)
        Me.Checked_Added.Name = "Checked_Added"
        Me.Checked_Added.Size = New System.Drawing.Size(83, 17)
        Me.Checked_Added.TabIndex = 70
        Me.Checked_Added.Text = "Date Added"
        Me.Checked_Added.UseVisualStyleBackColor = True
        '
        'CatSel
        '
        Me.CatSel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CatSel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CatSel.FormattingEnabled = True
        Me.CatSel.Location = New System.Drawing.Point(78, 152)
        Me.CatSel.Name = "CatSel"
        Me.CatSel.Size = New System.Drawing.Size(256, 21)
        Me.CatSel.Sorted = True
        Me.CatSel.TabIndex = 79
        Me.CatSel.Visible = False
        '
        'Which
        '
        Me.Which.AutoSize = True
        Me.Which.Checked = True
        Me.Which.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Which.ForeColor = System.Drawing.Color.Yellow
        Me.Which.Location = New System.Drawing.Point(251, 127)
        Me.Which.Name = "Which"
        Me.Which.Size = New System.Drawing.Size(90, 17)
        Me.Which.TabIndex = 77
        Me.Which.Text = "All Categories"
        Me.Which.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(12, 133)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(56, 13)
        Me.Label43.TabIndex = 76
        Me.Label43.Text = "Database:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CollectionChoice2
        '
        Me.CollectionChoice2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CollectionChoice2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CollectionChoice2.FormattingEnabled = True
        Me.CollectionChoice2.Location = New System.Drawing.Point(78, 125)
        Me.CollectionChoice2.Name = "CollectionChoice2"
        Me.CollectionChoice2.Size = New System.Drawing.Size(167, 21)
        Me.CollectionChoice2.Sorted = True
        Me.CollectionChoice2.TabIndex = 75
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel13.Controls.Add(Me.Report_Color1)
        Me.Panel13.Controls.Add(Me.Label27)
        Me.Panel13.Controls.Add(Me.Report_Status)
        Me.Panel13.Controls.Add(Me.Report_Size1)
        Me.Panel13.Controls.Add(Me.Label41)
        Me.Panel13.Controls.Add(Me.Report_Font1)
        Me.Panel13.Controls.Add(Me.Label40)
        Me.Panel13.Controls.Add(Me.Report_Style11)
        Me.Panel13.Controls.Add(Me.Label39)
        Me.Panel13.Controls.Add(Me.Report_Style21)
        Me.Panel13.Controls.Add(Me.Label38)
        Me.Panel13.Controls.Add(Me.Report_Size2)
        Me.Panel13.Controls.Add(Me.Label37)
        Me.Panel13.Controls.Add(Me.Report_Font2)
        Me.Panel13.Controls.Add(Me.Label32)
        Me.Panel13.Controls.Add(Me.Report_Style12)
        Me.Panel13.Controls.Add(Me.Label33)
        Me.Panel13.Controls.Add(Me.Report_Style22)
        Me.Panel13.Controls.Add(Me.Label34)
        Me.Panel13.Controls.Add(Me.Report_Color2)
        Me.Panel13.Controls.Add(Me.Label35)
        Me.Panel13.Controls.Add(Me.Report_Size3)
        Me.Panel13.Controls.Add(Me.Label36)
        Me.Panel13.Controls.Add(Me.Report_Font3)
        Me.Panel13.Controls.Add(Me.Label31)
        Me.Panel13.Controls.Add(Me.Report_Style13)
        Me.Panel13.Controls.Add(Me.Label30)
        Me.Panel13.Controls.Add(Me.Report_Style23)
        Me.Panel13.Controls.Add(Me.Label29)
        Me.Panel13.Controls.Add(Me.Report_Color3)
        Me.Panel13.Controls.Add(Me.Label28)
        Me.Panel13.Controls.Add(Me.Report_Size4)
        Me.Panel13.Controls.Add(Me.Report_Color0)
        Me.Panel13.Controls.Add(Me.Report_Font4)
        Me.Panel13.Controls.Add(Me.Report_Style20)
        Me.Panel13.Controls.Add(Me.Report_Style14)
        Me.Panel13.Controls.Add(Me.Report_Style10)
        Me.Panel13.Controls.Add(Me.Report_Style24)
        Me.Panel13.Controls.Add(Me.Report_Font0)
        Me.Panel13.Controls.Add(Me.Report_Color4)
        Me.Panel13.Controls.Add(Me.Report_Size0)
        Me.Panel13.Controls.Add(Me.Report_Size5)
        Me.Panel13.Controls.Add(Me.Report_Color9)
        Me.Panel13.Controls.Add(Me.Report_Font5)
        Me.Panel13.Controls.Add(Me.Report_Style29)
        Me.Panel13.Controls.Add(Me.Report_Style15)
        Me.Panel13.Controls.Add(Me.Report_Style19)
        Me.Panel13.Controls.Add(Me.Report_Style25)
        Me.Panel13.Controls.Add(Me.Report_Font9)
        Me.Panel13.Controls.Add(Me.Report_Color5)
        Me.Panel13.Controls.Add(Me.Report_Size9)
        Me.Panel13.Controls.Add(Me.Report_Size6)
        Me.Panel13.Controls.Add(Me.Report_Color8)
        Me.Panel13.Controls.Add(Me.Report_Font6)
        Me.Panel13.Controls.Add(Me.Report_Style28)
        Me.Panel13.Controls.Add(Me.Report_Style16)
        Me.Panel13.Controls.Add(Me.Report_Style18)
        Me.Panel13.Controls.Add(Me.Report_Style26)
        Me.Panel13.Controls.Add(Me.Report_Font8)
        Me.Panel13.Controls.Add(Me.Report_Color6)
        Me.Panel13.Controls.Add(Me.Report_Size8)
        Me.Panel13.Controls.Add(Me.Report_Size7)
        Me.Panel13.Controls.Add(Me.Report_Color7)
        Me.Panel13.Controls.Add(Me.Report_Font7)
        Me.Panel13.Controls.Add(Me.Report_Style27)
        Me.Panel13.Controls.Add(Me.Report_Style17)
        Me.Panel13.Location = New System.Drawing.Point(340, 11)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(526, 289)
        Me.Panel13.TabIndex = 2
        Me.Panel13.Visible = False
        '
        'Report_Color1
        '
        Me.Report_Color1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Color1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Color1.FormattingEnabled = True
        Me.Report_Color1.Items.AddRange(New Object() {"Black", "Gray", "Red", "Blue 1", "Blue 2", "Green", "Yellow"})
        Me.Report_Color1.Location = New System.Drawing.Point(454, 20)
        Me.Report_Color1.Name = "Report_Color1"
        Me.Report_Color1.Size = New System.Drawing.Size(69, 21)
        Me.Report_Color1.TabIndex = 5
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(45, 28)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(52, 13)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Category:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Report_Status
        '
        Me.Report_Status.AutoSize = True
        Me.Report_Status.ForeColor = System.Drawing.Color.Red
        Me.Report_Status.Location = New System.Drawing.Point(485, 4)
        Me.Report_Status.Name = "Report_Status"
        Me.Report_Status.Size = New System.Drawing.Size(38, 13)
        Me.Report_Status.TabIndex = 65
        Me.Report_Status.Text = "Saved"
        Me.Report_Status.Visible = False
        '
        'Report_Size1
        '
        Me.Report_Size1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Size1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Size1.FormattingEnabled = True
        Me.Report_Size1.Items.AddRange(New Object() {"5", "4", "3", "2", "1"})
        Me.Report_Size1.Location = New System.Drawing.Point(103, 20)
        Me.Report_Size1.Name = "Report_Size1"
        Me.Report_Size1.Size = New System.Drawing.Size(30, 21)
        Me.Report_Size1.TabIndex = 1
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(451, 4)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(31, 13)
        Me.Label41.TabIndex = 64
        Me.Label41.Text = "Color"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Report_Font1
        '
        Me.Report_Font1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Font1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Font1.FormattingEnabled = True
        Me.Report_Font1.Items.AddRange(New Object() {"Arial", "Courier New", "Microsoft Sans Serif", "Times New Roman", "Vrinda"})
        Me.Report_Font1.Location = New System.Drawing.Point(150, 20)
        Me.Report_Font1.Name = "Report_Font1"
        Me.Report_Font1.Size = New System.Drawing.Size(121, 21)
        Me.Report_Font1.TabIndex = 2
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(367, 4)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(39, 13)
        Me.Label40.TabIndex = 63
        Me.Label40.Text = "Style 2"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Report_Style11
        '
        Me.Report_Style11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Style11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Style11.FormattingEnabled = True
        Me.Report_Style11.Items.AddRange(New Object() {"", "Bold", "Italic", "Underline"})
        Me.Report_Style11.Location = New System.Drawing.Point(286, 20)
        Me.Report_Style11.Name = "Report_Style11"
        Me.Report_Style11.Size = New System.Drawing.Size(69, 21)
        Me.Report_Style11.TabIndex = 3
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(283, 4)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(39, 13)
        Me.Label39.TabIndex = 62
        Me.Label39.Text = "Style 1"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Report_Style21
        '
        Me.Report_Style21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Style21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Style21.FormattingEnabled = True
        Me.Report_Style21.Items.AddRange(New Object() {"", "Bold", "Italic", "Underline"})
        Me.Report_Style21.Location = New System.Drawing.Point(370, 20)
        Me.Report_Style21.Name = "Report_Style21"
        Me.Report_Style21.Size = New System.Drawing.Size(69, 21)
        Me.Report_Style21.TabIndex = 4
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(147, 4)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(28, 13)
        Me.Label38.TabIndex = 61
        Me.Label38.Text = "Font"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Report_Size2
        '
        Me.Report_Size2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Size2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Size2.FormattingEnabled = True
        Me.Report_Size2.Items.AddRange(New Object() {"5", "4", "3", "2", "1"})
        Me.Report_Size2.Location = New System.Drawing.Point(103, 47)
        Me.Report_Size2.Name = "Report_Size2"
        Me.Report_Size2.Size = New System.Drawing.Size(30, 21)
        Me.Report_Size2.TabIndex = 6
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(100, 4)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(27, 13)
        Me.Label37.TabIndex = 60
        Me.Label37.Text = "Size"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Report_Font2
        '
        Me.Report_Font2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Font2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Font2.FormattingEnabled = True
        Me.Report_Font2.Items.AddRange(New Object() {"Arial", "Courier New", "Microsoft Sans Serif", "Times New Roman", "Vrinda"})
        Me.Report_Font2.Location = New System.Drawing.Point(150, 47)
        Me.Report_Font2.Name = "Report_Font2"
        Me.Report_Font2.Size = New System.Drawing.Size(121, 21)
        Me.Report_Font2.TabIndex = 7
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(35, 271)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(62, 13)
        Me.Label32.TabIndex = 59
        Me.Label32.Text = "Investment:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Report_Style12
        '
        Me.Report_Style12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Style12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Style12.FormattingEnabled = True
        Me.Report_Style12.Items.AddRange(New Object() {"", "Bold", "Italic", "Underline"})
        Me.Report_Style12.Location = New System.Drawing.Point(286, 47)
        Me.Report_Style12.Name = "Report_Style12"
        Me.Report_Style12.Size = New System.Drawing.Size(69, 21)
        Me.Report_Style12.TabIndex = 8
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(16, 244)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(81, 13)
        Me.Label33.TabIndex = 58
        Me.Label33.Text = "Est Max. Value:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Report_Style22
        '
        Me.Report_Style22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Style22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Style22.FormattingEnabled = True
        Me.Report_Style22.Items.AddRange(New Object() {"", "Bold", "Italic", "Underline"})
        Me.Report_Style22.Location = New System.Drawing.Point(370, 47)
        Me.Report_Style22.Name = "Report_Style22"
        Me.Report_Style22.Size = New System.Drawing.Size(69, 21)
        Me.Report_Style22.TabIndex = 9
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(43, 217)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(54, 13)
        Me.Label34.TabIndex = 57
        Me.Label34.Text = "Condition:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Report_Color2
        '
        Me.Report_Color2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Color2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Color2.FormattingEnabled = True
        Me.Report_Color2.Items.AddRange(New Object() {"Black", "Gray", "Red", "Blue 1", "Blue 2", "Green", "Yellow"})
        Me.Report_Color2.Location = New System.Drawing.Point(454, 47)
        Me.Report_Color2.Name = "Report_Color2"
        Me.Report_Color2.Size = New System.Drawing.Size(69, 21)
        Me.Report_Color2.TabIndex = 10
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(42, 190)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(55, 13)
        Me.Label35.TabIndex = 56
        Me.Label35.Text = "Add Date:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Report_Size3
        '
        Me.Report_Size3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Size3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Size3.FormattingEnabled = True
        Me.Report_Size3.Items.AddRange(New Object() {"5", "4", "3", "2", "1"})
        Me.Report_Size3.Location = New System.Drawing.Point(103, 74)
        Me.Report_Size3.Name = "Report_Size3"
        Me.Report_Size3.Size = New System.Drawing.Size(30, 21)
        Me.Report_Size3.TabIndex = 11
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(59, 163)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(38, 13)
        Me.Label36.TabIndex = 55
        Me.Label36.Text = "Notes:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Report_Font3
        '
        Me.Report_Font3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Font3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Font3.FormattingEnabled = True
        Me.Report_Font3.Items.AddRange(New Object() {"Arial", "Courier New", "Microsoft Sans Serif", "Times New Roman", "Vrinda"})
        Me.Report_Font3.Location = New System.Drawing.Point(150, 74)
        Me.Report_Font3.Name = "Report_Font3"
        Me.Report_Font3.Size = New System.Drawing.Size(121, 21)
        Me.Report_Font3.TabIndex = 12
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(37, 136)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(60, 13)
        Me.Label31.TabIndex = 54
        Me.Label31.Text = "Prod. Year:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Report_Style13
        '
        Me.Report_Style13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Style13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Style13.FormattingEnabled = True
        Me.Report_Style13.Items.AddRange(New Object() {"", "Bold", "Italic", "Underline"})
        Me.Report_Style13.Location = New System.Drawing.Point(286, 74)
        Me.Report_Style13.Name = "Report_Style13"
        Me.Report_Style13.Size = New System.Drawing.Size(69, 21)
        Me.Report_Style13.TabIndex = 13
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(34, 109)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(63, 13)
        Me.Label30.TabIndex = 53
        Me.Label30.Text = "Description:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Report_Style23
        '
        Me.Report_Style23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Style23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Style23.FormattingEnabled = True
        Me.Report_Style23.Items.AddRange(New Object() {"", "Bold", "Italic", "Underline"})
        Me.Report_Style23.Location = New System.Drawing.Point(370, 74)
        Me.Report_Style23.Name = "Report_Style23"
        Me.Report_Style23.Size = New System.Drawing.Size(69, 21)
        Me.Report_Style23.TabIndex = 14
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(58, 82)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(39, 13)
        Me.Label29.TabIndex = 52
        Me.Label29.Text = "Group:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Report_Color3
        '
        Me.Report_Color3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Color3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Color3.FormattingEnabled = True
        Me.Report_Color3.Items.AddRange(New Object() {"Black", "Gray", "Red", "Blue 1", "Blue 2", "Green", "Yellow"})
        Me.Report_Color3.Location = New System.Drawing.Point(454, 74)
        Me.Report_Color3.Name = "Report_Color3"
        Me.Report_Color3.Size = New System.Drawing.Size(69, 21)
        Me.Report_Color3.TabIndex = 15
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(24, 55)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(73, 13)
        Me.Label28.TabIndex = 51
        Me.Label28.Text = "Manufacturer:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Report_Size4
        '
        Me.Report_Size4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Size4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Size4.FormattingEnabled = True
        Me.Report_Size4.Items.AddRange(New Object() {"5", "4", "3", "2", "1"})
        Me.Report_Size4.Location = New System.Drawing.Point(103, 101)
        Me.Report_Size4.Name = "Report_Size4"
        Me.Report_Size4.Size = New System.Drawing.Size(30, 21)
        Me.Report_Size4.TabIndex = 16
        '
        'Report_Color0
        '
        Me.Report_Color0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Color0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Color0.FormattingEnabled = True
        Me.Report_Color0.Items.AddRange(New Object() {"Black", "Gray", "Red", "Blue 1", "Blue 2", "Green", "Yellow"})
        Me.Report_Color0.Location = New System.Drawing.Point(454, 263)
        Me.Report_Color0.Name = "Report_Color0"
        Me.Report_Color0.Size = New System.Drawing.Size(69, 21)
        Me.Report_Color0.TabIndex = 50
        '
        'Report_Font4
        '
        Me.Report_Font4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Font4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Font4.FormattingEnabled = True
        Me.Report_Font4.Items.AddRange(New Object() {"Arial", "Courier New", "Microsoft Sans Serif", "Times New Roman", "Vrinda"})
        Me.Report_Font4.Location = New System.Drawing.Point(150, 101)
        Me.Report_Font4.Name = "Report_Font4"
        Me.Report_Font4.Size = New System.Drawing.Size(121, 21)
        Me.Report_Font4.TabIndex = 17
        '
        'Report_Style20
        '
        Me.Report_Style20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Style20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Style20.FormattingEnabled = True
        Me.Report_Style20.Items.AddRange(New Object() {"", "Bold", "Italic", "Underline"})
        Me.Report_Style20.Location = New System.Drawing.Point(370, 263)
        Me.Report_Style20.Name = "Report_Style20"
        Me.Report_Style20.Size = New System.Drawing.Size(69, 21)
        Me.Report_Style20.TabIndex = 49
        '
        'Report_Style14
        '
        Me.Report_Style14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Style14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Style14.FormattingEnabled = True
        Me.Report_Style14.Items.AddRange(New Object() {"", "Bold", "Italic", "Underline"})
        Me.Report_Style14.Location = New System.Drawing.Point(286, 101)
        Me.Report_Style14.Name = "Report_Style14"
        Me.Report_Style14.Size = New System.Drawing.Size(69, 21)
        Me.Report_Style14.TabIndex = 18
        '
        'Report_Style10
        '
        Me.Report_Style10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Style10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Style10.FormattingEnabled = True
        Me.Report_Style10.Items.AddRange(New Object() {"", "Bold", "Italic", "Underline"})
        Me.Report_Style10.Location = New System.Drawing.Point(286, 263)
        Me.Report_Style10.Name = "Report_Style10"
        Me.Report_Style10.Size = New System.Drawing.Size(69, 21)
        Me.Report_Style10.TabIndex = 48
        '
        'Report_Style24
        '
        Me.Report_Style24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Style24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Style24.FormattingEnabled = True
        Me.Report_Style24.Items.AddRange(New Object() {"", "Bold", "Italic", "Underline"})
        Me.Report_Style24.Location = New System.Drawing.Point(370, 101)
        Me.Report_Style24.Name = "Report_Style24"
        Me.Report_Style24.Size = New System.Drawing.Size(69, 21)
        Me.Report_Style24.TabIndex = 19
        '
        'Report_Font0
        '
        Me.Report_Font0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Font0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Font0.FormattingEnabled = True
        Me.Report_Font0.Items.AddRange(New Object() {"Arial", "Courier New", "Microsoft Sans Serif", "Times New Roman", "Vrinda"})
        Me.Report_Font0.Location = New System.Drawing.Point(150, 263)
        Me.Report_Font0.Name = "Report_Font0"
        Me.Report_Font0.Size = New System.Drawing.Size(121, 21)
        Me.Report_Font0.TabIndex = 47
        '
        'Report_Color4
        '
        Me.Report_Color4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Color4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Color4.FormattingEnabled = True
        Me.Report_Color4.Items.AddRange(New Object() {"Black", "Gray", "Red", "Blue 1", "Blue 2", "Green", "Yellow"})
        Me.Report_Color4.Location = New System.Drawing.Point(454, 101)
        Me.Report_Color4.Name = "Report_Color4"
        Me.Report_Color4.Size = New System.Drawing.Size(69, 21)
        Me.Report_Color4.TabIndex = 20
        '
        'Report_Size0
        '
        Me.Report_Size0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Size0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Size0.FormattingEnabled = True
        Me.Report_Size0.Items.AddRange(New Object() {"5", "4", "3", "2", "1"})
        Me.Report_Size0.Location = New System.Drawing.Point(103, 263)
        Me.Report_Size0.Name = "Report_Size0"
        Me.Report_Size0.Size = New System.Drawing.Size(30, 21)
        Me.Report_Size0.TabIndex = 46
        '
        'Report_Size5
        '
        Me.Report_Size5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Size5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Size5.FormattingEnabled = True
        Me.Report_Size5.Items.AddRange(New Object() {"5", "4", "3", "2", "1"})
        Me.Report_Size5.Location = New System.Drawing.Point(103, 128)
        Me.Report_Size5.Name = "Report_Size5"
        Me.Report_Size5.Size = New System.Drawing.Size(30, 21)
        Me.Report_Size5.TabIndex = 21
        '
        'Report_Color9
        '
        Me.Report_Color9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Color9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Color9.FormattingEnabled = True
        Me.Report_Color9.Items.AddRange(New Object() {"Black", "Gray", "Red", "Blue 1", "Blue 2", "Green", "Yellow"})
        Me.Report_Color9.Location = New System.Drawing.Point(454, 236)
        Me.Report_Color9.Name = "Report_Color9"
        Me.Report_Color9.Size = New System.Drawing.Size(69, 21)
        Me.Report_Color9.TabIndex = 45
        '
        'Report_Font5
        '
        Me.Report_Font5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Font5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Font5.FormattingEnabled = True
        Me.Report_Font5.Items.AddRange(New Object() {"Arial", "Courier New", "Microsoft Sans Serif", "Times New Roman", "Vrinda"})
        Me.Report_Font5.Location = New System.Drawing.Point(150, 128)
        Me.Report_Font5.Name = "Report_Font5"
        Me.Report_Font5.Size = New System.Drawing.Size(121, 21)
        Me.Report_Font5.TabIndex = 22
        '
        'Report_Style29
        '
        Me.Report_Style29.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Style29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Style29.FormattingEnabled = True
        Me.Report_Style29.Items.AddRange(New Object() {"", "Bold", "Italic", "Underline"})
        Me.Report_Style29.Location = New System.Drawing.Point(370, 236)
        Me.Report_Style29.Name = "Report_Style29"
        Me.Report_Style29.Size = New System.Drawing.Size(69, 21)
        Me.Report_Style29.TabIndex = 44
        '
        'Report_Style15
        '
        Me.Report_Style15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Style15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Style15.FormattingEnabled = True
        Me.Report_Style15.Items.AddRange(New Object() {"", "Bold", "Italic", "Underline"})
        Me.Report_Style15.Location = New System.Drawing.Point(286, 128)
        Me.Report_Style15.Name = "Report_Style15"
        Me.Report_Style15.Size = New System.Drawing.Size(69, 21)
        Me.Report_Style15.TabIndex = 23
        '
        'Report_Style19
        '
        Me.Report_Style19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Style19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Style19.FormattingEnabled = True
        Me.Report_Style19.Items.AddRange(New Object() {"", "Bold", "Italic", "Underline"})
        Me.Report_Style19.Location = New System.Drawing.Point(286, 236)
        Me.Report_Style19.Name = "Report_Style19"
        Me.Report_Style19.Size = New System.Drawing.Size(69, 21)
        Me.Report_Style19.TabIndex = 43
        '
        'Report_Style25
        '
        Me.Report_Style25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Style25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Style25.FormattingEnabled = True
        Me.Report_Style25.Items.AddRange(New Object() {"", "Bold", "Italic", "Underline"})
        Me.Report_Style25.Location = New System.Drawing.Point(370, 128)
        Me.Report_Style25.Name = "Report_Style25"
        Me.Report_Style25.Size = New System.Drawing.Size(69, 21)
        Me.Report_Style25.TabIndex = 24
        '
        'Report_Font9
        '
        Me.Report_Font9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Font9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Font9.FormattingEnabled = True
        Me.Report_Font9.Items.AddRange(New Object() {"Arial", "Courier New", "Microsoft Sans Serif", "Times New Roman", "Vrinda"})
        Me.Report_Font9.Location = New System.Drawing.Point(150, 236)
        Me.Report_Font9.Name = "Report_Font9"
        Me.Report_Font9.Size = New System.Drawing.Size(121, 21)
        Me.Report_Font9.TabIndex = 42
        '
        'Report_Color5
        '
        Me.Report_Color5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Color5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Color5.FormattingEnabled = True
        Me.Report_Color5.Items.AddRange(New Object() {"Black", "Gray", "Red", "Blue 1", "Blue 2", "Green", "Yellow"})
        Me.Report_Color5.Location = New System.Drawing.Point(454, 128)
        Me.Report_Color5.Name = "Report_Color5"
        Me.Report_Color5.Size = New System.Drawing.Size(69, 21)
        Me.Report_Color5.TabIndex = 25
        '
        'Report_Size9
        '
        Me.Report_Size9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Size9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Size9.FormattingEnabled = True
        Me.Report_Size9.Items.AddRange(New Object() {"5", "4", "3", "2", "1"})
        Me.Report_Size9.Location = New System.Drawing.Point(103, 236)
        Me.Report_Size9.Name = "Report_Size9"
        Me.Report_Size9.Size = New System.Drawing.Size(30, 21)
        Me.Report_Size9.TabIndex = 41
        '
        'Report_Size6
        '
        Me.Report_Size6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Size6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Size6.FormattingEnabled = True
        Me.Report_Size6.Items.AddRange(New Object() {"5", "4", "3", "2", "1"})
        Me.Report_Size6.Location = New System.Drawing.Point(103, 155)
        Me.Report_Size6.Name = "Report_Size6"
        Me.Report_Size6.Size = New System.Drawing.Size(30, 21)
        Me.Report_Size6.TabIndex = 26
        '
        'Report_Color8
        '
        Me.Report_Color8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Color8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Color8.FormattingEnabled = True
        Me.Report_Color8.Items.AddRange(New Object() {"Black", "Gray", "Red", "Blue 1", "Blue 2", "Green", "Yellow"})
        Me.Report_Color8.Location = New System.Drawing.Point(454, 209)
        Me.Report_Color8.Name = "Report_Color8"
        Me.Report_Color8.Size = New System.Drawing.Size(69, 21)
        Me.Report_Color8.TabIndex = 40
        '
        'Report_Font6
        '
        Me.Report_Font6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Font6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Font6.FormattingEnabled = True
        Me.Report_Font6.Items.AddRange(New Object() {"Arial", "Courier New", "Microsoft Sans Serif", "Times New Roman", "Vrinda"})
        Me.Report_Font6.Location = New System.Drawing.Point(150, 155)
        Me.Report_Font6.Name = "Report_Font6"
        Me.Report_Font6.Size = New System.Drawing.Size(121, 21)
        Me.Report_Font6.TabIndex = 27
        '
        'Report_Style28
        '
        Me.Report_Style28.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Style28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Style28.FormattingEnabled = True
        Me.Report_Style28.Items.AddRange(New Object() {"", "Bold", "Italic", "Underline"})
        Me.Report_Style28.Location = New System.Drawing.Point(370, 209)
        Me.Report_Style28.Name = "Report_Style28"
        Me.Report_Style28.Size = New System.Drawing.Size(69, 21)
        Me.Report_Style28.TabIndex = 39
        '
        'Report_Style16
        '
        Me.Report_Style16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Style16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Style16.FormattingEnabled = True
        Me.Report_Style16.Items.AddRange(New Object() {"", "Bold", "Italic", "Underline"})
        Me.Report_Style16.Location = New System.Drawing.Point(286, 155)
        Me.Report_Style16.Name = "Report_Style16"
        Me.Report_Style16.Size = New System.Drawing.Size(69, 21)
        Me.Report_Style16.TabIndex = 28
        '
        'Report_Style18
        '
        Me.Report_Style18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Style18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Style18.FormattingEnabled = True
        Me.Report_Style18.Items.AddRange(New Object() {"", "Bold", "Italic", "Underline"})
        Me.Report_Style18.Location = New System.Drawing.Point(286, 209)
        Me.Report_Style18.Name = "Report_Style18"
        Me.Report_Style18.Size = New System.Drawing.Size(69, 21)
        Me.Report_Style18.TabIndex = 38
        '
        'Report_Style26
        '
        Me.Report_Style26.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Style26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Style26.FormattingEnabled = True
        Me.Report_Style26.Items.AddRange(New Object() {"", "Bold", "Italic", "Underline"})
        Me.Report_Style26.Location = New System.Drawing.Point(370, 155)
        Me.Report_Style26.Name = "Report_Style26"
        Me.Report_Style26.Size = New System.Drawing.Size(69, 21)
        Me.Report_Style26.TabIndex = 29
        '
        'Report_Font8
        '
        Me.Report_Font8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Font8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Font8.FormattingEnabled = True
        Me.Report_Font8.Items.AddRange(New Object() {"Arial", "Courier New", "Microsoft Sans Serif", "Times New Roman", "Vrinda"})
        Me.Report_Font8.Location = New System.Drawing.Point(150, 209)
        Me.Report_Font8.Name = "Report_Font8"
        Me.Report_Font8.Size = New System.Drawing.Size(121, 21)
        Me.Report_Font8.TabIndex = 37
        '
        'Report_Color6
        '
        Me.Report_Color6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Color6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Color6.FormattingEnabled = True
        Me.Report_Color6.Items.AddRange(New Object() {"Black", "Gray", "Red", "Blue 1", "Blue 2", "Green", "Yellow"})
        Me.Report_Color6.Location = New System.Drawing.Point(454, 155)
        Me.Report_Color6.Name = "Report_Color6"
        Me.Report_Color6.Size = New System.Drawing.Size(69, 21)
        Me.Report_Color6.TabIndex = 30
        '
        'Report_Size8
        '
        Me.Report_Size8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Size8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Size8.FormattingEnabled = True
        Me.Report_Size8.Items.AddRange(New Object() {"5", "4", "3", "2", "1"})
        Me.Report_Size8.Location = New System.Drawing.Point(103, 209)
        Me.Report_Size8.Name = "Report_Size8"
        Me.Report_Size8.Size = New System.Drawing.Size(30, 21)
        Me.Report_Size8.TabIndex = 36
        '
        'Report_Size7
        '
        Me.Report_Size7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Size7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Size7.FormattingEnabled = True
        Me.Report_Size7.Items.AddRange(New Object() {"5", "4", "3", "2", "1"})
        Me.Report_Size7.Location = New System.Drawing.Point(103, 182)
        Me.Report_Size7.Name = "Report_Size7"
        Me.Report_Size7.Size = New System.Drawing.Size(30, 21)
        Me.Report_Size7.TabIndex = 31
        '
        'Report_Color7
        '
        Me.Report_Color7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Color7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Color7.FormattingEnabled = True
        Me.Report_Color7.Items.AddRange(New Object() {"Black", "Gray", "Red", "Blue 1", "Blue 2", "Green", "Yellow"})
        Me.Report_Color7.Location = New System.Drawing.Point(454, 182)
        Me.Report_Color7.Name = "Report_Color7"
        Me.Report_Color7.Size = New System.Drawing.Size(69, 21)
        Me.Report_Color7.TabIndex = 35
        '
        'Report_Font7
        '
        Me.Report_Font7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Font7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Font7.FormattingEnabled = True
        Me.Report_Font7.Items.AddRange(New Object() {"Arial", "Courier New", "Microsoft Sans Serif", "Times New Roman", "Vrinda"})
        Me.Report_Font7.Location = New System.Drawing.Point(150, 182)
        Me.Report_Font7.Name = "Report_Font7"
        Me.Report_Font7.Size = New System.Drawing.Size(121, 21)
        Me.Report_Font7.TabIndex = 32
        '
        'Report_Style27
        '
        Me.Report_Style27.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Style27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Style27.FormattingEnabled = True
        Me.Report_Style27.Items.AddRange(New Object() {"", "Bold", "Italic", "Underline"})
        Me.Report_Style27.Location = New System.Drawing.Point(370, 182)
        Me.Report_Style27.Name = "Report_Style27"
        Me.Report_Style27.Size = New System.Drawing.Size(69, 21)
        Me.Report_Style27.TabIndex = 34
        '
        'Report_Style17
        '
        Me.Report_Style17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Style17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Style17.FormattingEnabled = True
        Me.Report_Style17.Items.AddRange(New Object() {"", "Bold", "Italic", "Underline"})
        Me.Report_Style17.Location = New System.Drawing.Point(286, 182)
        Me.Report_Style17.Name = "Report_Style17"
        Me.Report_Style17.Size = New System.Drawing.Size(69, 21)
        Me.Report_Style17.TabIndex = 33
        '
        'Report_Style
        '
        Me.Report_Style.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Report_Style.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Report_Style.FormattingEnabled = True
        Me.Report_Style.Items.AddRange(New Object() {"Default", "Custom"})
        Me.Report_Style.Location = New System.Drawing.Point(78, 5)
        Me.Report_Style.Name = "Report_Style"
        Me.Report_Style.Size = New System.Drawing.Size(249, 21)
        Me.Report_Style.TabIndex = 67
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(12, 13)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(60, 13)
        Me.Label42.TabIndex = 66
        Me.Label42.Text = "Load Style:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Reports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(879, 587)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel9)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "Reports"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reports"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
