Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents FullText2 As System.Windows.Forms.RichTextBox
    Friend WithEvents FullText3 As System.Windows.Forms.RichTextBox
    Friend WithEvents FullText4 As System.Windows.Forms.RichTextBox
    Friend WithEvents FullText5 As System.Windows.Forms.RichTextBox
    Friend WithEvents FullText6 As System.Windows.Forms.RichTextBox
    Friend WithEvents FullText7 As System.Windows.Forms.RichTextBox
    Friend WithEvents FullText8 As System.Windows.Forms.RichTextBox
    Friend WithEvents FullText9 As System.Windows.Forms.RichTextBox
    Friend WithEvents FullText10 As System.Windows.Forms.RichTextBox
    Friend WithEvents FullText11 As System.Windows.Forms.RichTextBox
    Friend WithEvents FullText12 As System.Windows.Forms.RichTextBox
    Friend WithEvents FullText1 As System.Windows.Forms.RichTextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents MinusOne As System.Windows.Forms.Button
    Friend WithEvents PlusOne As System.Windows.Forms.Button
    Friend WithEvents RecNo1 As System.Windows.Forms.Label
    Friend WithEvents RecNo2 As System.Windows.Forms.Label
    Friend WithEvents RecNo3 As System.Windows.Forms.Label
    Friend WithEvents RecNo4 As System.Windows.Forms.Label
    Friend WithEvents RecNo5 As System.Windows.Forms.Label
    Friend WithEvents RecNo6 As System.Windows.Forms.Label
    Friend WithEvents RecNo7 As System.Windows.Forms.Label
    Friend WithEvents RecNo8 As System.Windows.Forms.Label
    Friend WithEvents RecNo9 As System.Windows.Forms.Label
    Friend WithEvents RecNo10 As System.Windows.Forms.Label
    Friend WithEvents RecNo11 As System.Windows.Forms.Label
    Friend WithEvents RecNo12 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox

End Class
