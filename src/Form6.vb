''' <summary>
''' The startup's progress window: a bar and a line of status text.
''' </summary>
Public Class Form6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both controls start at x 12 and are 360 wide, so the 384-wide client area leaves 12 pixels
    ''' on each side.
    ''' </summary>
    Friend WithEvents ProgressBar1 As New System.Windows.Forms.ProgressBar With {.Location = New System.Drawing.Point(12, 40), .Size = New System.Drawing.Size(360, 23)}
    Friend WithEvents Label1 As New System.Windows.Forms.Label With {.Location = New System.Drawing.Point(12, 12), .Size = New System.Drawing.Size(360, 20), .Text = "Loading Catalog Data..."}

    Public Sub New()
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        ' The bar ends at 63 (40 plus 23), so a height of 75 leaves a 12-pixel bottom margin.
        ClientSize = New System.Drawing.Size(384, 75)
        Text = "Collector Database"
        Controls.Add(ProgressBar1)
        Controls.Add(Label1)
    End Sub
End Class
