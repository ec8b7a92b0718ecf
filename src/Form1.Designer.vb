Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.Plus01 = New System.Windows.Forms.PictureBox()
        Me.Plus02 = New System.Windows.Forms.PictureBox()
        Me.Plus03 = New System.Windows.Forms.PictureBox()
        Me.Plus04 = New System.Windows.Forms.PictureBox()
        Me.Plus05 = New System.Windows.Forms.PictureBox()
        Me.Plus06 = New System.Windows.Forms.PictureBox()
        Me.Plus07 = New System.Windows.Forms.PictureBox()
        Me.Plus08 = New System.Windows.Forms.PictureBox()
        Me.Plus09 = New System.Windows.Forms.PictureBox()
        Me.Plus10 = New System.Windows.Forms.PictureBox()
        Me.Plus11 = New System.Windows.Forms.PictureBox()
        Me.Plus12 = New System.Windows.Forms.PictureBox()
        Me.OwnIt01 = New System.Windows.Forms.PictureBox()
        Me.OwnIt02 = New System.Windows.Forms.PictureBox()
        Me.OwnIt03 = New System.Windows.Forms.PictureBox()
        Me.OwnIt04 = New System.Windows.Forms.PictureBox()
        Me.OwnIt05 = New System.Windows.Forms.PictureBox()
        Me.OwnIt06 = New System.Windows.Forms.PictureBox()
        Me.OwnIt07 = New System.Windows.Forms.PictureBox()
        Me.OwnIt08 = New System.Windows.Forms.PictureBox()
        Me.OwnIt09 = New System.Windows.Forms.PictureBox()
        Me.OwnIt10 = New System.Windows.Forms.PictureBox()
        Me.OwnIt11 = New System.Windows.Forms.PictureBox()
        Me.OwnIt12 = New System.Windows.Forms.PictureBox()
        Me.SubPic01 = New System.Windows.Forms.PictureBox()
        Me.SubPic02 = New System.Windows.Forms.PictureBox()
        Me.SubPic03 = New System.Windows.Forms.PictureBox()
        Me.SubPic04 = New System.Windows.Forms.PictureBox()
        Me.SubPic05 = New System.Windows.Forms.PictureBox()
        Me.SubPic06 = New System.Windows.Forms.PictureBox()
        Me.SubPic07 = New System.Windows.Forms.PictureBox()
        Me.SubPic08 = New System.Windows.Forms.PictureBox()
        Me.SubPic09 = New System.Windows.Forms.PictureBox()
        Me.SubPic10 = New System.Windows.Forms.PictureBox()
        Me.SubPic11 = New System.Windows.Forms.PictureBox()
        Me.SubPic12 = New System.Windows.Forms.PictureBox()
        Me.BookPhoto2 = New System.Windows.Forms.TextBox()
        Me.BookPhoto3 = New System.Windows.Forms.TextBox()
        Me.BookPhoto4 = New System.Windows.Forms.TextBox()
        Me.BookPhoto5 = New System.Windows.Forms.TextBox()
        Me.BookPhoto6 = New System.Windows.Forms.TextBox()
        Me.BookPhoto7 = New System.Windows.Forms.TextBox()
        Me.BookPhoto8 = New System.Windows.Forms.TextBox()
        Me.BookPhoto9 = New System.Windows.Forms.TextBox()
        Me.BookPhoto10 = New System.Windows.Forms.TextBox()
        Me.BookPhoto11 = New System.Windows.Forms.TextBox()
        Me.BookPhoto12 = New System.Windows.Forms.TextBox()
        Me.SpareIt01 = New System.Windows.Forms.PictureBox()
        Me.WantIt01 = New System.Windows.Forms.PictureBox()
        Me.SpareIt02 = New System.Windows.Forms.PictureBox()
        Me.WantIt02 = New System.Windows.Forms.PictureBox()
        Me.SpareIt03 = New System.Windows.Forms.PictureBox()
        Me.WantIt03 = New System.Windows.Forms.PictureBox()
        Me.SpareIt04 = New System.Windows.Forms.PictureBox()
        Me.WantIt04 = New System.Windows.Forms.PictureBox()
        Me.SpareIt05 = New System.Windows.Forms.PictureBox()
        Me.WantIt05 = New System.Windows.Forms.PictureBox()
        Me.SpareIt06 = New System.Windows.Forms.PictureBox()
        Me.WantIt06 = New System.Windows.Forms.PictureBox()
        Me.SpareIt07 = New System.Windows.Forms.PictureBox()
        Me.WantIt07 = New System.Windows.Forms.PictureBox()
        Me.SpareIt08 = New System.Windows.Forms.PictureBox()
        Me.WantIt08 = New System.Windows.Forms.PictureBox()
        Me.SpareIt09 = New System.Windows.Forms.PictureBox()
        Me.WantIt09 = New System.Windows.Forms.PictureBox()
        Me.SpareIt10 = New System.Windows.Forms.PictureBox()
        Me.WantIt10 = New System.Windows.Forms.PictureBox()
        Me.SpareIt11 = New System.Windows.Forms.PictureBox()
        Me.WantIt11 = New System.Windows.Forms.PictureBox()
        Me.SpareIt12 = New System.Windows.Forms.PictureBox()
        Me.WantIt12 = New System.Windows.Forms.PictureBox()
        Me.Update01 = New System.Windows.Forms.PictureBox()
        Me.Update02 = New System.Windows.Forms.PictureBox()
        Me.Update03 = New System.Windows.Forms.PictureBox()
        Me.Update04 = New System.Windows.Forms.PictureBox()
        Me.Update05 = New System.Windows.Forms.PictureBox()
        Me.Update06 = New System.Windows.Forms.PictureBox()
        Me.Update07 = New System.Windows.Forms.PictureBox()
        Me.Update08 = New System.Windows.Forms.PictureBox()
        Me.Update09 = New System.Windows.Forms.PictureBox()
        Me.Update10 = New System.Windows.Forms.PictureBox()
        Me.Update11 = New System.Windows.Forms.PictureBox()
        Me.Update12 = New System.Windows.Forms.PictureBox()
        Me.OwnImage = New System.Windows.Forms.PictureBox()
        Me.SpareImage = New System.Windows.Forms.PictureBox()
        Me.WantImage = New System.Windows.Forms.PictureBox()
        Me.HoleImage = New System.Windows.Forms.PictureBox()
        Me.BookPhoto1 = New System.Windows.Forms.TextBox()
        Me.Magic = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SearchOff = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.PictureBox()
        Me.SearchOn = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.LockOff = New System.Windows.Forms.Button()
        Me.Lockon = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Book_Button = New System.Windows.Forms.Button()
        Me.Chart01 = New System.Windows.Forms.PictureBox()
        Me.Chart02 = New System.Windows.Forms.PictureBox()
        Me.Chart03 = New System.Windows.Forms.PictureBox()
        Me.Chart04 = New System.Windows.Forms.PictureBox()
        Me.Chart05 = New System.Windows.Forms.PictureBox()
        Me.Chart06 = New System.Windows.Forms.PictureBox()
        Me.Chart07 = New System.Windows.Forms.PictureBox()
        Me.Chart08 = New System.Windows.Forms.PictureBox()
        Me.Chart09 = New System.Windows.Forms.PictureBox()
        Me.Chart10 = New System.Windows.Forms.PictureBox()
        Me.Chart11 = New System.Windows.Forms.PictureBox()
        Me.Chart12 = New System.Windows.Forms.PictureBox()
        Me.Button06 = New System.Windows.Forms.Button()
        Me.UPC01 = New System.Windows.Forms.PictureBox()
        Me.UPC02 = New System.Windows.Forms.PictureBox()
        Me.UPC03 = New System.Windows.Forms.PictureBox()
        Me.UPC04 = New System.Windows.Forms.PictureBox()
        Me.UPC05 = New System.Windows.Forms.PictureBox()
        Me.UPC06 = New System.Windows.Forms.PictureBox()
        Me.UPC07 = New System.Windows.Forms.PictureBox()
        Me.UPC08 = New System.Windows.Forms.PictureBox()
        Me.UPC09 = New System.Windows.Forms.PictureBox()
        Me.UPC10 = New System.Windows.Forms.PictureBox()
        Me.UPC11 = New System.Windows.Forms.PictureBox()
        Me.UPC12 = New System.Windows.Forms.PictureBox()
        Me.UPC201 = New System.Windows.Forms.PictureBox()
        Me.UPC202 = New System.Windows.Forms.PictureBox()
        Me.UPC203 = New System.Windows.Forms.PictureBox()
        Me.UPC204 = New System.Windows.Forms.PictureBox()
        Me.UPC205 = New System.Windows.Forms.PictureBox()
        Me.UPC206 = New System.Windows.Forms.PictureBox()
        Me.UPC207 = New System.Windows.Forms.PictureBox()
        Me.UPC208 = New System.Windows.Forms.PictureBox()
        Me.UPC209 = New System.Windows.Forms.PictureBox()
        Me.UPC210 = New System.Windows.Forms.PictureBox()
        Me.UPC211 = New System.Windows.Forms.PictureBox()
        Me.UPC212 = New System.Windows.Forms.PictureBox()
        Me.EBAY01 = New System.Windows.Forms.PictureBox()
        Me.EBAY02 = New System.Windows.Forms.PictureBox()
        Me.EBAY03 = New System.Windows.Forms.PictureBox()
        Me.EBAY04 = New System.Windows.Forms.PictureBox()
        Me.EBAY05 = New System.Windows.Forms.PictureBox()
        Me.EBAY06 = New System.Windows.Forms.PictureBox()
        Me.EBAY07 = New System.Windows.Forms.PictureBox()
        Me.EBAY08 = New System.Windows.Forms.PictureBox()
        Me.EBAY09 = New System.Windows.Forms.PictureBox()
        Me.EBAY10 = New System.Windows.Forms.PictureBox()
        Me.EBAY11 = New System.Windows.Forms.PictureBox()
        Me.EBAY12 = New System.Windows.Forms.PictureBox()
        Me.Mercari06 = New System.Windows.Forms.PictureBox()
        Me.Mercari05 = New System.Windows.Forms.PictureBox()
        Me.Mercari04 = New System.Windows.Forms.PictureBox()
        Me.Mercari03 = New System.Windows.Forms.PictureBox()
        Me.Mercari02 = New System.Windows.Forms.PictureBox()
        Me.Mercari01 = New System.Windows.Forms.PictureBox()
        Me.Mercari12 = New System.Windows.Forms.PictureBox()
        Me.Mercari11 = New System.Windows.Forms.PictureBox()
        Me.Mercari10 = New System.Windows.Forms.PictureBox()
        Me.Mercari09 = New System.Windows.Forms.PictureBox()
        Me.Mercari08 = New System.Windows.Forms.PictureBox()
        Me.Mercari07 = New System.Windows.Forms.PictureBox()
        Me.gg06 = New System.Windows.Forms.PictureBox()
        Me.gg05 = New System.Windows.Forms.PictureBox()
        Me.gg04 = New System.Windows.Forms.PictureBox()
        Me.gg03 = New System.Windows.Forms.PictureBox()
        Me.gg02 = New System.Windows.Forms.PictureBox()
        Me.gg01 = New System.Windows.Forms.PictureBox()
        Me.gg12 = New System.Windows.Forms.PictureBox()
        Me.gg11 = New System.Windows.Forms.PictureBox()
        Me.gg10 = New System.Windows.Forms.PictureBox()
        Me.gg09 = New System.Windows.Forms.PictureBox()
        Me.gg08 = New System.Windows.Forms.PictureBox()
        Me.gg07 = New System.Windows.Forms.PictureBox()
        Me.FullText2 = New System.Windows.Forms.RichTextBox()
        Me.FullText3 = New System.Windows.Forms.RichTextBox()
        Me.FullText4 = New System.Windows.Forms.RichTextBox()
        Me.FullText5 = New System.Windows.Forms.RichTextBox()
        Me.FullText6 = New System.Windows.Forms.RichTextBox()
        Me.FullText7 = New System.Windows.Forms.RichTextBox()
        Me.FullText8 = New System.Windows.Forms.RichTextBox()
        Me.FullText9 = New System.Windows.Forms.RichTextBox()
        Me.FullText10 = New System.Windows.Forms.RichTextBox()
        Me.FullText11 = New System.Windows.Forms.RichTextBox()
        Me.FullText12 = New System.Windows.Forms.RichTextBox()
        Me.FullText1 = New System.Windows.Forms.RichTextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.MinusOne = New System.Windows.Forms.Button()
        Me.PlusOne = New System.Windows.Forms.Button()
        Me.RecNo1 = New System.Windows.Forms.Label()
        Me.RecNo2 = New System.Windows.Forms.Label()
        Me.RecNo3 = New System.Windows.Forms.Label()
        Me.RecNo4 = New System.Windows.Forms.Label()
        Me.RecNo5 = New System.Windows.Forms.Label()
        Me.RecNo6 = New System.Windows.Forms.Label()
        Me.RecNo7 = New System.Windows.Forms.Label()
        Me.RecNo8 = New System.Windows.Forms.Label()
        Me.RecNo9 = New System.Windows.Forms.Label()
        Me.RecNo10 = New System.Windows.Forms.Label()
        Me.RecNo11 = New System.Windows.Forms.Label()
        Me.RecNo12 = New System.Windows.Forms.Label()
        Me.ClearAll = New System.Windows.Forms.CheckBox()
        Me.Fresh = New System.Windows.Forms.CheckBox()
        Me.PhotoClick = New System.Windows.Forms.CheckBox()
        Me.DescClick = New System.Windows.Forms.CheckBox()
        Me.Rescale = New System.Windows.Forms.CheckBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ItemDesc01 = New System.Windows.Forms.RichTextBox()
        Me.ItemDesc02 = New System.Windows.Forms.RichTextBox()
        Me.ItemDesc03 = New System.Windows.Forms.RichTextBox()
        Me.ItemDesc04 = New System.Windows.Forms.RichTextBox()
        Me.ItemDesc05 = New System.Windows.Forms.RichTextBox()
        Me.ItemDesc06 = New System.Windows.Forms.RichTextBox()
        Me.ItemDesc07 = New System.Windows.Forms.RichTextBox()
        Me.ItemDesc08 = New System.Windows.Forms.RichTextBox()
        Me.ItemDesc09 = New System.Windows.Forms.RichTextBox()
        Me.ItemDesc10 = New System.Windows.Forms.RichTextBox()
        Me.ItemDesc11 = New System.Windows.Forms.RichTextBox()
        Me.ItemDesc12 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PhotosOff = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PageBox = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ActionBox = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Group = New System.Windows.Forms.ComboBox()
        Me.Manufacturer = New System.Windows.Forms.ComboBox()
        Me.Category = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.WorkBox = New System.Windows.Forms.ComboBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.NewEnd = New System.Windows.Forms.DateTimePicker()
        Me.NewStart = New System.Windows.Forms.DateTimePicker()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Searchbox = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox4 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox5 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox6 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox7 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox8 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox9 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox10 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox11 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox12 = New System.Windows.Forms.RichTextBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.NoPhoto = New System.Windows.Forms.PictureBox()
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip3 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.Plus01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Plus02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Plus03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Plus04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Plus05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Plus06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Plus07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Plus08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Plus09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Plus10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Plus11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Plus12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnIt01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnIt02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnIt03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnIt04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnIt05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnIt06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnIt07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnIt08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnIt09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnIt10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnIt11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnIt12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubPic01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubPic02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubPic03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubPic04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubPic05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubPic06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubPic07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubPic08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubPic09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubPic10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubPic11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubPic12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpareIt01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WantIt01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpareIt02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WantIt02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpareIt03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WantIt03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpareIt04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WantIt04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpareIt05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WantIt05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpareIt06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WantIt06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpareIt07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WantIt07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpareIt08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WantIt08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpareIt09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WantIt09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpareIt10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WantIt10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpareIt11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WantIt11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpareIt12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WantIt12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Update01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Update02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Update03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Update04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Update05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Update06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Update07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Update08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Update09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Update10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Update11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Update12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpareImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WantImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HoleImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPC01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPC02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPC03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPC04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPC05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPC06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPC07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPC08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPC09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPC10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPC11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPC12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPC201, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPC202, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPC203, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPC204, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPC205, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPC206, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPC207, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPC208, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPC209, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPC210, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPC211, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPC212, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EBAY01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EBAY02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EBAY03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EBAY04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EBAY05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EBAY06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EBAY07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EBAY08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EBAY09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EBAY10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EBAY11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EBAY12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mercari06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mercari05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mercari04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mercari03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mercari02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mercari01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mercari12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mercari11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mercari10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mercari09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mercari08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mercari07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gg06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gg05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gg04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gg03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gg02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gg01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gg12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gg11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gg10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gg09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gg08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gg07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.NoPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(61, 263)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "Select This Item for Action")
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(29, 87)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(23, 23)
        Me.Button3.TabIndex = 91
        Me.Button3.Text = "1"
        Me.ToolTip1.SetToolTip(Me.Button3, "Show Record Numbers")
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(270, 263)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.CheckBox2, "Select This Item for Action")
        Me.CheckBox2.UseVisualStyleBackColor = True
        Me.CheckBox2.Visible = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(478, 263)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.CheckBox3, "Select This Item for Action")
        Me.CheckBox3.UseVisualStyleBackColor = True
        Me.CheckBox3.Visible = False
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(686, 263)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox4.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.CheckBox4, "Select This Item for Action")
        Me.CheckBox4.UseVisualStyleBackColor = True
        Me.CheckBox4.Visible = False
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox5.Location = New System.Drawing.Point(61, 474)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox5.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.CheckBox5, "Select This Item for Action")
        Me.CheckBox5.UseVisualStyleBackColor = False
        Me.CheckBox5.Visible = False
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(270, 474)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox6.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.CheckBox6, "Select This Item for Action")
        Me.CheckBox6.UseVisualStyleBackColor = True
        Me.CheckBox6.Visible = False
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(478, 474)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox7.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.CheckBox7, "Select This Item for Action")
        Me.CheckBox7.UseVisualStyleBackColor = True
        Me.CheckBox7.Visible = False
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(686, 474)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox8.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.CheckBox8, "Select This Item for Action")
        Me.CheckBox8.UseVisualStyleBackColor = True
        Me.CheckBox8.Visible = False
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(61, 684)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox9.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.CheckBox9, "Select This Item for Action")
        Me.CheckBox9.UseVisualStyleBackColor = True
        Me.CheckBox9.Visible = False
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(270, 684)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox10.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.CheckBox10, "Select This Item for Action")
        Me.CheckBox10.UseVisualStyleBackColor = True
        Me.CheckBox10.Visible = False
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(478, 684)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox11.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.CheckBox11, "Select This Item for Action")
        Me.CheckBox11.UseVisualStyleBackColor = True
        Me.CheckBox11.Visible = False
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(686, 684)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox12.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.CheckBox12, "Select This Item for Action")
        Me.CheckBox12.UseVisualStyleBackColor = True
        Me.CheckBox12.Visible = False
        '
        'Plus01
        '
        Me.Plus01.BackColor = System.Drawing.Color.Transparent
        Me.Plus01.BackgroundImage = CType(resources.GetObject("Plus01.BackgroundImage"), System.Drawing.Image)
        Me.Plus01.Cursor = System.Windows.Forms.Cursors.Help
        Me.Plus01.Image = CType(resources.GetObject("Plus01.Image"), System.Drawing.Image)
        Me.Plus01.InitialImage = Nothing
        Me.Plus01.Location = New System.Drawing.Point(61, 88)
        Me.Plus01.Name = "Plus01"
        Me.Plus01.Size = New System.Drawing.Size(16, 16)
        Me.Plus01.TabIndex = 167
        Me.Plus01.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Plus01, "More Photos Available")
        Me.Plus01.Visible = False
        '
        'Plus02
        '
        Me.Plus02.BackColor = System.Drawing.Color.Transparent
        Me.Plus02.Cursor = System.Windows.Forms.Cursors.Help
        Me.Plus02.Image = CType(resources.GetObject("Plus02.Image"), System.Drawing.Image)
        Me.Plus02.InitialImage = Nothing
        Me.Plus02.Location = New System.Drawing.Point(271, 88)
        Me.Plus02.Name = "Plus02"
        Me.Plus02.Size = New System.Drawing.Size(16, 16)
        Me.Plus02.TabIndex = 168
        Me.Plus02.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Plus02, "More Photos Available")
        Me.Plus02.Visible = False
        '
        'Plus03
        '
        Me.Plus03.BackColor = System.Drawing.Color.Transparent
        Me.Plus03.Cursor = System.Windows.Forms.Cursors.Help
        Me.Plus03.Image = CType(resources.GetObject("Plus03.Image"), System.Drawing.Image)
        Me.Plus03.InitialImage = Nothing
        Me.Plus03.Location = New System.Drawing.Point(479, 88)
        Me.Plus03.Name = "Plus03"
        Me.Plus03.Size = New System.Drawing.Size(16, 16)
        Me.Plus03.TabIndex = 169
        Me.Plus03.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Plus03, "More Photos Available")
        Me.Plus03.Visible = False
        '
        'Plus04
        '
        Me.Plus04.BackColor = System.Drawing.Color.Transparent
        Me.Plus04.BackgroundImage = CType(resources.GetObject("Plus04.BackgroundImage"), System.Drawing.Image)
        Me.Plus04.Cursor = System.Windows.Forms.Cursors.Help
        Me.Plus04.Image = CType(resources.GetObject("Plus04.Image"), System.Drawing.Image)
        Me.Plus04.InitialImage = Nothing
        Me.Plus04.Location = New System.Drawing.Point(687, 88)
        Me.Plus04.Name = "Plus04"
        Me.Plus04.Size = New System.Drawing.Size(16, 16)
        Me.Plus04.TabIndex = 170
        Me.Plus04.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Plus04, "More Photos Available")
        Me.Plus04.Visible = False
        '
        'Plus05
        '
        Me.Plus05.BackColor = System.Drawing.Color.Transparent
        Me.Plus05.BackgroundImage = CType(resources.GetObject("Plus05.BackgroundImage"), System.Drawing.Image)
        Me.Plus05.Cursor = System.Windows.Forms.Cursors.Help
        Me.Plus05.Image = CType(resources.GetObject("Plus05.Image"), System.Drawing.Image)
        Me.Plus05.InitialImage = Nothing
        Me.Plus05.Location = New System.Drawing.Point(61, 299)
        Me.Plus05.Name = "Plus05"
        Me.Plus05.Size = New System.Drawing.Size(16, 16)
        Me.Plus05.TabIndex = 171
        Me.Plus05.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Plus05, "More Photos Available")
        Me.Plus05.Visible = False
        '
        'Plus06
        '
        Me.Plus06.BackColor = System.Drawing.Color.Transparent
        Me.Plus06.BackgroundImage = CType(resources.GetObject("Plus06.BackgroundImage"), System.Drawing.Image)
        Me.Plus06.Cursor = System.Windows.Forms.Cursors.Help
        Me.Plus06.Image = CType(resources.GetObject("Plus06.Image"), System.Drawing.Image)
        Me.Plus06.InitialImage = Nothing
        Me.Plus06.Location = New System.Drawing.Point(271, 299)
        Me.Plus06.Name = "Plus06"
        Me.Plus06.Size = New System.Drawing.Size(16, 16)
        Me.Plus06.TabIndex = 172
        Me.Plus06.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Plus06, "More Photos Available")
        Me.Plus06.Visible = False
        '
        'Plus07
        '
        Me.Plus07.BackColor = System.Drawing.Color.Transparent
        Me.Plus07.BackgroundImage = CType(resources.GetObject("Plus07.BackgroundImage"), System.Drawing.Image)
        Me.Plus07.Cursor = System.Windows.Forms.Cursors.Help
        Me.Plus07.Image = CType(resources.GetObject("Plus07.Image"), System.Drawing.Image)
        Me.Plus07.InitialImage = Nothing
        Me.Plus07.Location = New System.Drawing.Point(479, 299)
        Me.Plus07.Name = "Plus07"
        Me.Plus07.Size = New System.Drawing.Size(16, 16)
        Me.Plus07.TabIndex = 173
        Me.Plus07.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Plus07, "More Photos Available")
        Me.Plus07.Visible = False
        '
        'Plus08
        '
        Me.Plus08.BackColor = System.Drawing.Color.Transparent
        Me.Plus08.BackgroundImage = CType(resources.GetObject("Plus08.BackgroundImage"), System.Drawing.Image)
        Me.Plus08.Cursor = System.Windows.Forms.Cursors.Help
        Me.Plus08.Image = CType(resources.GetObject("Plus08.Image"), System.Drawing.Image)
        Me.Plus08.InitialImage = Nothing
        Me.Plus08.Location = New System.Drawing.Point(687, 299)
        Me.Plus08.Name = "Plus08"
        Me.Plus08.Size = New System.Drawing.Size(16, 16)
        Me.Plus08.TabIndex = 174
        Me.Plus08.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Plus08, "More Photos Available")
        Me.Plus08.Visible = False
        '
        'Plus09
        '
        Me.Plus09.BackColor = System.Drawing.Color.Transparent
        Me.Plus09.BackgroundImage = CType(resources.GetObject("Plus09.BackgroundImage"), System.Drawing.Image)
        Me.Plus09.Cursor = System.Windows.Forms.Cursors.Help
        Me.Plus09.Image = CType(resources.GetObject("Plus09.Image"), System.Drawing.Image)
        Me.Plus09.InitialImage = Nothing
        Me.Plus09.Location = New System.Drawing.Point(61, 510)
        Me.Plus09.Name = "Plus09"
        Me.Plus09.Size = New System.Drawing.Size(16, 16)
        Me.Plus09.TabIndex = 175
        Me.Plus09.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Plus09, "More Photos Available")
        Me.Plus09.Visible = False
        '
        'Plus10
        '
        Me.Plus10.BackColor = System.Drawing.Color.Transparent
        Me.Plus10.BackgroundImage = CType(resources.GetObject("Plus10.BackgroundImage"), System.Drawing.Image)
        Me.Plus10.Cursor = System.Windows.Forms.Cursors.Help
        Me.Plus10.Image = CType(resources.GetObject("Plus10.Image"), System.Drawing.Image)
        Me.Plus10.InitialImage = Nothing
        Me.Plus10.Location = New System.Drawing.Point(271, 510)
        Me.Plus10.Name = "Plus10"
        Me.Plus10.Size = New System.Drawing.Size(16, 16)
        Me.Plus10.TabIndex = 176
        Me.Plus10.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Plus10, "More Photos Available")
        Me.Plus10.Visible = False
        '
        'Plus11
        '
        Me.Plus11.BackColor = System.Drawing.Color.Transparent
        Me.Plus11.BackgroundImage = CType(resources.GetObject("Plus11.BackgroundImage"), System.Drawing.Image)
        Me.Plus11.Cursor = System.Windows.Forms.Cursors.Help
        Me.Plus11.Image = CType(resources.GetObject("Plus11.Image"), System.Drawing.Image)
        Me.Plus11.InitialImage = Nothing
        Me.Plus11.Location = New System.Drawing.Point(479, 510)
        Me.Plus11.Name = "Plus11"
        Me.Plus11.Size = New System.Drawing.Size(16, 16)
        Me.Plus11.TabIndex = 177
        Me.Plus11.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Plus11, "More Photos Available")
        Me.Plus11.Visible = False
        '
        'Plus12
        '
        Me.Plus12.BackColor = System.Drawing.Color.Transparent
        Me.Plus12.BackgroundImage = CType(resources.GetObject("Plus12.BackgroundImage"), System.Drawing.Image)
        Me.Plus12.Cursor = System.Windows.Forms.Cursors.Help
        Me.Plus12.Image = CType(resources.GetObject("Plus12.Image"), System.Drawing.Image)
        Me.Plus12.InitialImage = Nothing
        Me.Plus12.Location = New System.Drawing.Point(687, 510)
        Me.Plus12.Name = "Plus12"
        Me.Plus12.Size = New System.Drawing.Size(16, 16)
        Me.Plus12.TabIndex = 178
        Me.Plus12.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Plus12, "More Photos Available")
        Me.Plus12.Visible = False
        '
        'OwnIt01
        '
        Me.OwnIt01.BackColor = System.Drawing.Color.Transparent
        Me.OwnIt01.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.OwnIt01.Cursor = System.Windows.Forms.Cursors.Help
        Me.OwnIt01.Image = CType(resources.GetObject("OwnIt01.Image"), System.Drawing.Image)
        Me.OwnIt01.Location = New System.Drawing.Point(74, 263)
        Me.OwnIt01.Name = "OwnIt01"
        Me.OwnIt01.Size = New System.Drawing.Size(14, 14)
        Me.OwnIt01.TabIndex = 180
        Me.OwnIt01.TabStop = False
        Me.ToolTip1.SetToolTip(Me.OwnIt01, "Already Added")
        Me.OwnIt01.Visible = False
        '
        'OwnIt02
        '
        Me.OwnIt02.BackColor = System.Drawing.Color.Transparent
        Me.OwnIt02.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.OwnIt02.Cursor = System.Windows.Forms.Cursors.Help
        Me.OwnIt02.Image = CType(resources.GetObject("OwnIt02.Image"), System.Drawing.Image)
        Me.OwnIt02.Location = New System.Drawing.Point(284, 263)
        Me.OwnIt02.Name = "OwnIt02"
        Me.OwnIt02.Size = New System.Drawing.Size(14, 14)
        Me.OwnIt02.TabIndex = 181
        Me.OwnIt02.TabStop = False
        Me.ToolTip1.SetToolTip(Me.OwnIt02, "Already Added")
        Me.OwnIt02.Visible = False
        '
        'OwnIt03
        '
        Me.OwnIt03.BackColor = System.Drawing.Color.Transparent
        Me.OwnIt03.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.OwnIt03.Cursor = System.Windows.Forms.Cursors.Help
        Me.OwnIt03.Image = CType(resources.GetObject("OwnIt03.Image"), System.Drawing.Image)
        Me.OwnIt03.Location = New System.Drawing.Point(492, 263)
        Me.OwnIt03.Name = "OwnIt03"
        Me.OwnIt03.Size = New System.Drawing.Size(14, 14)
        Me.OwnIt03.TabIndex = 182
        Me.OwnIt03.TabStop = False
        Me.ToolTip1.SetToolTip(Me.OwnIt03, "Already Added")
        Me.OwnIt03.Visible = False
        '
        'OwnIt04
        '
        Me.OwnIt04.BackColor = System.Drawing.Color.Transparent
        Me.OwnIt04.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.OwnIt04.Cursor = System.Windows.Forms.Cursors.Help
        Me.OwnIt04.Image = CType(resources.GetObject("OwnIt04.Image"), System.Drawing.Image)
        Me.OwnIt04.Location = New System.Drawing.Point(700, 263)
        Me.OwnIt04.Name = "OwnIt04"
        Me.OwnIt04.Size = New System.Drawing.Size(14, 14)
        Me.OwnIt04.TabIndex = 183
        Me.OwnIt04.TabStop = False
        Me.ToolTip1.SetToolTip(Me.OwnIt04, "Already Added")
        Me.OwnIt04.Visible = False
        '
        'OwnIt05
        '
        Me.OwnIt05.BackColor = System.Drawing.Color.Transparent
        Me.OwnIt05.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.OwnIt05.Cursor = System.Windows.Forms.Cursors.Help
        Me.OwnIt05.Image = CType(resources.GetObject("OwnIt05.Image"), System.Drawing.Image)
        Me.OwnIt05.Location = New System.Drawing.Point(74, 474)
        Me.OwnIt05.Name = "OwnIt05"
        Me.OwnIt05.Size = New System.Drawing.Size(14, 14)
        Me.OwnIt05.TabIndex = 184
        Me.OwnIt05.TabStop = False
        Me.ToolTip1.SetToolTip(Me.OwnIt05, "Already Added")
        Me.OwnIt05.Visible = False
        '
        'OwnIt06
        '
        Me.OwnIt06.BackColor = System.Drawing.Color.Transparent
        Me.OwnIt06.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.OwnIt06.Cursor = System.Windows.Forms.Cursors.Help
        Me.OwnIt06.Image = CType(resources.GetObject("OwnIt06.Image"), System.Drawing.Image)
        Me.OwnIt06.Location = New System.Drawing.Point(284, 474)
        Me.OwnIt06.Name = "OwnIt06"
        Me.OwnIt06.Size = New System.Drawing.Size(14, 14)
        Me.OwnIt06.TabIndex = 185
        Me.OwnIt06.TabStop = False
        Me.ToolTip1.SetToolTip(Me.OwnIt06, "Already Added")
        Me.OwnIt06.Visible = False
        '
        'OwnIt07
        '
        Me.OwnIt07.BackColor = System.Drawing.Color.Transparent
        Me.OwnIt07.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.OwnIt07.Cursor = System.Windows.Forms.Cursors.Help
        Me.OwnIt07.Image = CType(resources.GetObject("OwnIt07.Image"), System.Drawing.Image)
        Me.OwnIt07.Location = New System.Drawing.Point(492, 474)
        Me.OwnIt07.Name = "OwnIt07"
        Me.OwnIt07.Size = New System.Drawing.Size(14, 14)
        Me.OwnIt07.TabIndex = 186
        Me.OwnIt07.TabStop = False
        Me.ToolTip1.SetToolTip(Me.OwnIt07, "Already Added")
        Me.OwnIt07.Visible = False
        '
        'OwnIt08
        '
        Me.OwnIt08.BackColor = System.Drawing.Color.Transparent
        Me.OwnIt08.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.OwnIt08.Cursor = System.Windows.Forms.Cursors.Help
        Me.OwnIt08.Image = CType(resources.GetObject("OwnIt08.Image"), System.Drawing.Image)
        Me.OwnIt08.Location = New System.Drawing.Point(700, 474)
        Me.OwnIt08.Name = "OwnIt08"
        Me.OwnIt08.Size = New System.Drawing.Size(14, 14)
        Me.OwnIt08.TabIndex = 187
        Me.OwnIt08.TabStop = False
        Me.ToolTip1.SetToolTip(Me.OwnIt08, "Already Added")
        Me.OwnIt08.Visible = False
        '
        'OwnIt09
        '
        Me.OwnIt09.BackColor = System.Drawing.Color.Transparent
        Me.OwnIt09.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.OwnIt09.Cursor = System.Windows.Forms.Cursors.Help
        Me.OwnIt09.Image = CType(resources.GetObject("OwnIt09.Image"), System.Drawing.Image)
        Me.OwnIt09.Location = New System.Drawing.Point(74, 685)
        Me.OwnIt09.Name = "OwnIt09"
        Me.OwnIt09.Size = New System.Drawing.Size(14, 14)
        Me.OwnIt09.TabIndex = 188
        Me.OwnIt09.TabStop = False
        Me.ToolTip1.SetToolTip(Me.OwnIt09, "Already Added")
        Me.OwnIt09.Visible = False
        '
        'OwnIt10
        '
        Me.OwnIt10.BackColor = System.Drawing.Color.Transparent
        Me.OwnIt10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.OwnIt10.Cursor = System.Windows.Forms.Cursors.Help
        Me.OwnIt10.Image = CType(resources.GetObject("OwnIt10.Image"), System.Drawing.Image)
        Me.OwnIt10.Location = New System.Drawing.Point(284, 685)
        Me.OwnIt10.Name = "OwnIt10"
        Me.OwnIt10.Size = New System.Drawing.Size(14, 14)
        Me.OwnIt10.TabIndex = 189
        Me.OwnIt10.TabStop = False
        Me.ToolTip1.SetToolTip(Me.OwnIt10, "Already Added")
        Me.OwnIt10.Visible = False
        '
        'OwnIt11
        '
        Me.OwnIt11.BackColor = System.Drawing.Color.Transparent
        Me.OwnIt11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.OwnIt11.Cursor = System.Windows.Forms.Cursors.Help
        Me.OwnIt11.Image = CType(resources.GetObject("OwnIt11.Image"), System.Drawing.Image)
        Me.OwnIt11.Location = New System.Drawing.Point(492, 685)
        Me.OwnIt11.Name = "OwnIt11"
        Me.OwnIt11.Size = New System.Drawing.Size(14, 14)
        Me.OwnIt11.TabIndex = 190
        Me.OwnIt11.TabStop = False
        Me.ToolTip1.SetToolTip(Me.OwnIt11, "Already Added")
        Me.OwnIt11.Visible = False
        '
        'OwnIt12
        '
        Me.OwnIt12.BackColor = System.Drawing.Color.Transparent
        Me.OwnIt12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.OwnIt12.Cursor = System.Windows.Forms.Cursors.Help
        Me.OwnIt12.Image = CType(resources.GetObject("OwnIt12.Image"), System.Drawing.Image)
        Me.OwnIt12.Location = New System.Drawing.Point(700, 685)
        Me.OwnIt12.Name = "OwnIt12"
        Me.OwnIt12.Size = New System.Drawing.Size(14, 14)
        Me.OwnIt12.TabIndex = 191
        Me.OwnIt12.TabStop = False
        Me.ToolTip1.SetToolTip(Me.OwnIt12, "Already Added")
        Me.OwnIt12.Visible = False
        '
        'SubPic01
        '
        Me.SubPic01.Cursor = System.Windows.Forms.Cursors.Help
        Me.SubPic01.Image = CType(resources.GetObject("SubPic01.Image"), System.Drawing.Image)
        Me.SubPic01.Location = New System.Drawing.Point(218, 87)
        Me.SubPic01.Name = "SubPic01"
        Me.SubPic01.Size = New System.Drawing.Size(18, 18)
        Me.SubPic01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.SubPic01.TabIndex = 192
        Me.SubPic01.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SubPic01, "This is a Subscription Photo")
        Me.SubPic01.Visible = False
        '
        'SubPic02
        '
        Me.SubPic02.Cursor = System.Windows.Forms.Cursors.Help
        Me.SubPic02.Image = CType(resources.GetObject("SubPic02.Image"), System.Drawing.Image)
        Me.SubPic02.Location = New System.Drawing.Point(427, 87)
        Me.SubPic02.Name = "SubPic02"
        Me.SubPic02.Size = New System.Drawing.Size(18, 18)
        Me.SubPic02.TabIndex = 193
        Me.SubPic02.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SubPic02, "This is a Subscription Photo")
        Me.SubPic02.Visible = False
        '
        'SubPic03
        '
        Me.SubPic03.Cursor = System.Windows.Forms.Cursors.Help
        Me.SubPic03.Image = CType(resources.GetObject("SubPic03.Image"), System.Drawing.Image)
        Me.SubPic03.Location = New System.Drawing.Point(635, 87)
        Me.SubPic03.Name = "SubPic03"
        Me.SubPic03.Size = New System.Drawing.Size(18, 18)
        Me.SubPic03.TabIndex = 194
        Me.SubPic03.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SubPic03, "This is a Subscription Photo")
        Me.SubPic03.Visible = False
        '
        'SubPic04
        '
        Me.SubPic04.Cursor = System.Windows.Forms.Cursors.Help
        Me.SubPic04.Image = CType(resources.GetObject("SubPic04.Image"), System.Drawing.Image)
        Me.SubPic04.Location = New System.Drawing.Point(843, 87)
        Me.SubPic04.Name = "SubPic04"
        Me.SubPic04.Size = New System.Drawing.Size(18, 18)
        Me.SubPic04.TabIndex = 195
        Me.SubPic04.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SubPic04, "This is a Subscription Photo")
        Me.SubPic04.Visible = False
        '
        'SubPic05
        '
        Me.SubPic05.Cursor = System.Windows.Forms.Cursors.Help
        Me.SubPic05.Image = CType(resources.GetObject("SubPic05.Image"), System.Drawing.Image)
        Me.SubPic05.Location = New System.Drawing.Point(218, 298)
        Me.SubPic05.Name = "SubPic05"
        Me.SubPic05.Size = New System.Drawing.Size(18, 18)
        Me.SubPic05.TabIndex = 196
        Me.SubPic05.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SubPic05, "This is a Subscription Photo")
        Me.SubPic05.Visible = False
        '
        'SubPic06
        '
        Me.SubPic06.Cursor = System.Windows.Forms.Cursors.Help
        Me.SubPic06.Image = CType(resources.GetObject("SubPic06.Image"), System.Drawing.Image)
        Me.SubPic06.Location = New System.Drawing.Point(427, 298)
        Me.SubPic06.Name = "SubPic06"
        Me.SubPic06.Size = New System.Drawing.Size(18, 18)
        Me.SubPic06.TabIndex = 197
        Me.SubPic06.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SubPic06, "This is a Subscription Photo")
        Me.SubPic06.Visible = False
        '
        'SubPic07
        '
        Me.SubPic07.Cursor = System.Windows.Forms.Cursors.Help
        Me.SubPic07.Image = CType(resources.GetObject("SubPic07.Image"), System.Drawing.Image)
        Me.SubPic07.Location = New System.Drawing.Point(635, 298)
        Me.SubPic07.Name = "SubPic07"
        Me.SubPic07.Size = New System.Drawing.Size(18, 18)
        Me.SubPic07.TabIndex = 198
        Me.SubPic07.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SubPic07, "This is a Subscription Photo")
        Me.SubPic07.Visible = False
        '
        'SubPic08
        '
        Me.SubPic08.Cursor = System.Windows.Forms.Cursors.Help
        Me.SubPic08.Image = CType(resources.GetObject("SubPic08.Image"), System.Drawing.Image)
        Me.SubPic08.Location = New System.Drawing.Point(843, 298)
        Me.SubPic08.Name = "SubPic08"
        Me.SubPic08.Size = New System.Drawing.Size(18, 18)
        Me.SubPic08.TabIndex = 199
        Me.SubPic08.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SubPic08, "This is a Subscription Photo")
        Me.SubPic08.Visible = False
        '
        'SubPic09
        '
        Me.SubPic09.Cursor = System.Windows.Forms.Cursors.Help
        Me.SubPic09.Image = CType(resources.GetObject("SubPic09.Image"), System.Drawing.Image)
        Me.SubPic09.Location = New System.Drawing.Point(218, 509)
        Me.SubPic09.Name = "SubPic09"
        Me.SubPic09.Size = New System.Drawing.Size(18, 18)
        Me.SubPic09.TabIndex = 200
        Me.SubPic09.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SubPic09, "This is a Subscription Photo")
        Me.SubPic09.Visible = False
        '
        'SubPic10
        '
        Me.SubPic10.Cursor = System.Windows.Forms.Cursors.Help
        Me.SubPic10.Image = CType(resources.GetObject("SubPic10.Image"), System.Drawing.Image)
        Me.SubPic10.Location = New System.Drawing.Point(427, 509)
        Me.SubPic10.Name = "SubPic10"
        Me.SubPic10.Size = New System.Drawing.Size(18, 18)
        Me.SubPic10.TabIndex = 201
        Me.SubPic10.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SubPic10, "This is a Subscription Photo")
        Me.SubPic10.Visible = False
        '
        'SubPic11
        '
        Me.SubPic11.Cursor = System.Windows.Forms.Cursors.Help
        Me.SubPic11.Image = CType(resources.GetObject("SubPic11.Image"), System.Drawing.Image)
        Me.SubPic11.Location = New System.Drawing.Point(635, 509)
        Me.SubPic11.Name = "SubPic11"
        Me.SubPic11.Size = New System.Drawing.Size(18, 18)
        Me.SubPic11.TabIndex = 202
        Me.SubPic11.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SubPic11, "This is a Subscription Photo")
        Me.SubPic11.Visible = False
        '
        'SubPic12
        '
        Me.SubPic12.Cursor = System.Windows.Forms.Cursors.Help
        Me.SubPic12.Image = CType(resources.GetObject("SubPic12.Image"), System.Drawing.Image)
        Me.SubPic12.Location = New System.Drawing.Point(843, 509)
        Me.SubPic12.Name = "SubPic12"
        Me.SubPic12.Size = New System.Drawing.Size(18, 18)
        Me.SubPic12.TabIndex = 203
        Me.SubPic12.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SubPic12, "This is a Subscription Photo")
        Me.SubPic12.Visible = False
        '
        'BookPhoto2
        '
        Me.BookPhoto2.BackColor = System.Drawing.Color.Black
        Me.BookPhoto2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BookPhoto2.Cursor = System.Windows.Forms.Cursors.Help
        Me.BookPhoto2.ForeColor = System.Drawing.Color.White
        Me.BookPhoto2.Location = New System.Drawing.Point(415, 262)
        Me.BookPhoto2.Name = "BookPhoto2"
        Me.BookPhoto2.Size = New System.Drawing.Size(37, 13)
        Me.BookPhoto2.TabIndex = 205
        Me.BookPhoto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.BookPhoto2, "Unique Catalog ID Number")
        Me.BookPhoto2.Visible = False
        '
        'BookPhoto3
        '
        Me.BookPhoto3.BackColor = System.Drawing.Color.Black
        Me.BookPhoto3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BookPhoto3.Cursor = System.Windows.Forms.Cursors.Help
        Me.BookPhoto3.ForeColor = System.Drawing.Color.White
        Me.BookPhoto3.Location = New System.Drawing.Point(623, 262)
        Me.BookPhoto3.Name = "BookPhoto3"
        Me.BookPhoto3.Size = New System.Drawing.Size(37, 13)
        Me.BookPhoto3.TabIndex = 206
        Me.BookPhoto3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.BookPhoto3, "Unique Catalog ID Number")
        Me.BookPhoto3.Visible = False
        '
        'BookPhoto4
        '
        Me.BookPhoto4.BackColor = System.Drawing.Color.Black
        Me.BookPhoto4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BookPhoto4.Cursor = System.Windows.Forms.Cursors.Help
        Me.BookPhoto4.ForeColor = System.Drawing.Color.White
        Me.BookPhoto4.Location = New System.Drawing.Point(832, 262)
        Me.BookPhoto4.Name = "BookPhoto4"
        Me.BookPhoto4.Size = New System.Drawing.Size(37, 13)
        Me.BookPhoto4.TabIndex = 207
        Me.BookPhoto4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.BookPhoto4, "Unique Catalog ID Number")
        Me.BookPhoto4.Visible = False
        '
        'BookPhoto5
        '
        Me.BookPhoto5.BackColor = System.Drawing.Color.Black
        Me.BookPhoto5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BookPhoto5.Cursor = System.Windows.Forms.Cursors.Help
        Me.BookPhoto5.ForeColor = System.Drawing.Color.White
        Me.BookPhoto5.Location = New System.Drawing.Point(205, 473)
        Me.BookPhoto5.Name = "BookPhoto5"
        Me.BookPhoto5.Size = New System.Drawing.Size(37, 13)
        Me.BookPhoto5.TabIndex = 208
        Me.BookPhoto5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.BookPhoto5, "Unique Catalog ID Number")
        Me.BookPhoto5.Visible = False
        '
        'BookPhoto6
        '
        Me.BookPhoto6.BackColor = System.Drawing.Color.Black
        Me.BookPhoto6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BookPhoto6.Cursor = System.Windows.Forms.Cursors.Help
        Me.BookPhoto6.ForeColor = System.Drawing.Color.White
        Me.BookPhoto6.Location = New System.Drawing.Point(415, 473)
        Me.BookPhoto6.Name = "BookPhoto6"
        Me.BookPhoto6.Size = New System.Drawing.Size(37, 13)
        Me.BookPhoto6.TabIndex = 209
        Me.BookPhoto6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.BookPhoto6, "Unique Catalog ID Number")
        Me.BookPhoto6.Visible = False
        '
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
