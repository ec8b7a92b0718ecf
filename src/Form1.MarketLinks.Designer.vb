Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents EBAY10 As System.Windows.Forms.PictureBox
    Friend WithEvents EBAY11 As System.Windows.Forms.PictureBox
    Friend WithEvents EBAY12 As System.Windows.Forms.PictureBox
    Friend WithEvents Mercari06 As System.Windows.Forms.PictureBox
    Friend WithEvents Mercari05 As System.Windows.Forms.PictureBox
    Friend WithEvents Mercari04 As System.Windows.Forms.PictureBox
    Friend WithEvents Mercari03 As System.Windows.Forms.PictureBox
    Friend WithEvents Mercari02 As System.Windows.Forms.PictureBox
    Friend WithEvents Mercari01 As System.Windows.Forms.PictureBox
    Friend WithEvents Mercari12 As System.Windows.Forms.PictureBox
    Friend WithEvents Mercari11 As System.Windows.Forms.PictureBox
    Friend WithEvents Mercari10 As System.Windows.Forms.PictureBox
    Friend WithEvents Mercari09 As System.Windows.Forms.PictureBox
    Friend WithEvents Mercari08 As System.Windows.Forms.PictureBox
    Friend WithEvents Mercari07 As System.Windows.Forms.PictureBox
    Friend WithEvents gg06 As System.Windows.Forms.PictureBox
    Friend WithEvents gg05 As System.Windows.Forms.PictureBox
    Friend WithEvents gg04 As System.Windows.Forms.PictureBox
    Friend WithEvents gg03 As System.Windows.Forms.PictureBox
    Friend WithEvents gg02 As System.Windows.Forms.PictureBox
    Friend WithEvents gg01 As System.Windows.Forms.PictureBox
    Friend WithEvents gg12 As System.Windows.Forms.PictureBox
    Friend WithEvents gg11 As System.Windows.Forms.PictureBox
    Friend WithEvents gg10 As System.Windows.Forms.PictureBox
    Friend WithEvents gg09 As System.Windows.Forms.PictureBox
    Friend WithEvents gg08 As System.Windows.Forms.PictureBox
    Friend WithEvents gg07 As System.Windows.Forms.PictureBox
End Class
