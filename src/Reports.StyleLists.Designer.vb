Partial Class Reports
    Inherits System.Windows.Forms.Form

    Friend WithEvents Report_Size3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Report_Font3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Report_Style13 As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Report_Style23 As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Report_Color3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Report_Size4 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Color0 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Font4 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Style20 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Style14 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Style10 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Style24 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Font0 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Color4 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Size0 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Size5 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Color9 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Font5 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Style29 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Style15 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Style19 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Style25 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Font9 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Color5 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Size9 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Size6 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Color8 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Font6 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Style28 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Style16 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Style18 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Style26 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Font8 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Color6 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Size8 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Size7 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Color7 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Font7 As System.Windows.Forms.ComboBox
    Friend WithEvents Report_Style27 As System.Windows.Forms.ComboBox

End Class
