' Lets the user pick report formatting, either the fixed "Default" set or an editable "Custom"
' set, and shows a preview page in an embedded browser. On load it takes the folder, data path and
' currency settings from Form1, waits for the preview page, and fills the collection list from
' Collection.dat. Choosing a style reads fifty formatting fields, ten groups of size, font, two
' styles and color, from Default.dat or Report.dat, and for Custom also six column switches.
' Report_Status is the shared state: loading sets it to "Offline", and every edit handler only
' turns "Saved" into "unsaved", so values written during a load never count as edits.
Imports System.IO
Partial Public Class Reports
    Inherits System.Windows.Forms.Form

    Friend WithEvents Report_Style17 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Style selector; its two recognised values, "Default" and "Custom", decide which settings
    ''' file is read and which preview page is shown.
    ''' </summary>
    Friend WithEvents Report_Style As System.Windows.Forms.ComboBox
    Friend WithEvents Label42 As System.Windows.Forms.Label

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs once before the form is shown; later handlers depend on Path and CSign being set here.
    ''' </summary>
    Private Sub Reports_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim rec As Integer = 0
        Dim choice As String
        Form1.FormBack = 3
        ' Path gets a trailing backslash so plain concatenation builds file names, for example
        ' "Data" becomes "Data\" and then "Data\Default.html".
        Path = Form1.Path
        If Microsoft.VisualBasic.Right(Path, 1) <> "\" Then
            Path = Path + "\"
        End If
        Datapath = Form1.Cfg(1)
        CSign = Form1.Cfg(3)
        CVal = Form1.Cfg(4)
        ' Turns the stored currency code into a symbol: "1" gives $, "2" gives €, "3" gives £ and
        ' "4" gives ¥; any other value is kept as read.
        If CSign = "1" Then
            CSign = "$"
        End If
        If CSign = "2" Then
            CSign = "" & ChrW(8364) & ""
        End If
        If CSign = "3" Then
            CSign = "" & ChrW(163) & ""
        End If
        If CSign = "4" Then
            CSign = "" & ChrW(165) & ""
        End If
        WebBrowser1.Navigate(Path & "Default.html")
        ' Pumps messages until the page reports Complete, so the later steps run against a loaded
        ' document. A browser without an engine stays Uninitialized and loads nothing to wait for.
        Do
            Application.DoEvents()
        Loop Until WebBrowser1.ReadyState = WebBrowserReadyState.Complete Or WebBrowser1.ReadyState = WebBrowserReadyState.Uninitialized
        ' Reads Collection.dat one line per entry into both CollChoice and the collection list, in
        ' the same order; numbering starts at 1 because rec is raised before the first store.
        rec = 0
        FileOpen(1, Path & "Collection.dat", OpenMode.Input)
        ' EOF is tested after each read, so the body has always run once before the end of the
        ' file is checked.
        Do
            rec = rec + 1
            choice = LineInput(1)
            CollChoice(rec) = choice
            CollectionChoice2.Items.Add(choice)
        Loop Until EOF(1)
        FileClose(1)
        ' If "Custom" is one of the selector's items, setting this text selects it, which raises
        ' Report_Style_SelectedIndexChanged and loads Report.dat into the controls.
        Report_Style.Text = "Custom"
    End Sub

    ''' <summary>
    ''' Loads the chosen style's saved settings into the formatting controls; every read uses file
    ''' number 1, so that number must be free when this runs.
    ''' </summary>
    Private Sub Report_Style_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Report_Style.SelectedIndexChanged
        Dim Report As String = ""
        ' Any text other than the "search" placeholder means a search is active, and it is
        ' switched off by clicking Form1's SearchOff button before the settings are reloaded.
        If Form1.Searchbox.Text <> "search" Then
            Form1.SearchOff.PerformClick()
        End If
        Try
            If Report_Style.Text = "Default" Then
                ' "Offline" is not "Saved", so the change handlers leave the status alone while
                ' the fields below are filled in.
                Report_Status.Text = "Offline"
                ' Input reads comma-delimited fields in sequence, so the file must list each
                ' group's size, font, first style, second style and color, for groups 1 to 9 and
                ' then 0; a field out of place shifts every later control.
                FileOpen(1, Path & "Default.dat", OpenMode.Input)
                Input(1, Report_Size1.Text)
                Input(1, Report_Font1.Text)
                Input(1, Report_Style11.Text)
                Input(1, Report_Style21.Text)
                Input(1, Report_Color1.Text)
                Input(1, Report_Size2.Text)
                Input(1, Report_Font2.Text)
                Input(1, Report_Style12.Text)
                Input(1, Report_Style22.Text)
                Input(1, Report_Color2.Text)
                Input(1, Report_Size3.Text)
                Input(1, Report_Font3.Text)
                Input(1, Report_Style13.Text)
                Input(1, Report_Style23.Text)
                Input(1, Report_Color3.Text)
                Input(1, Report_Size4.Text)
                Input(1, Report_Font4.Text)
                Input(1, Report_Style14.Text)
                Input(1, Report_Style24.Text)
                Input(1, Report_Color4.Text)
                Input(1, Report_Size5.Text)
                Input(1, Report_Font5.Text)
                Input(1, Report_Style15.Text)
                Input(1, Report_Style25.Text)
                Input(1, Report_Color5.Text)
                Input(1, Report_Size6.Text)
                Input(1, Report_Font6.Text)
                Input(1, Report_Style16.Text)
                Input(1, Report_Style26.Text)
                Input(1, Report_Color6.Text)
                Input(1, Report_Size7.Text)
                Input(1, Report_Font7.Text)
                Input(1, Report_Style17.Text)
                Input(1, Report_Style27.Text)
                Input(1, Report_Color7.Text)
                Input(1, Report_Size8.Text)
                Input(1, Report_Font8.Text)
                Input(1, Report_Style18.Text)
                Input(1, Report_Style28.Text)
                Input(1, Report_Color8.Text)
                Input(1, Report_Size9.Text)
                Input(1, Report_Font9.Text)
                Input(1, Report_Style19.Text)
                Input(1, Report_Style29.Text)
                Input(1, Report_Color9.Text)
                Input(1, Report_Size0.Text)
                Input(1, Report_Font0.Text)
                Input(1, Report_Style10.Text)
                Input(1, Report_Style20.Text)
                Input(1, Report_Color0.Text)
                ' The Default style has no stored column switches, so all six columns are turned
                ' on.
                Checked_Year.Checked = True
                Checked_Notes.Checked = True
                Checked_Added.Checked = True
                Checked_Condition.Checked = True
                Checked_Value.Checked = True
                Checked_Paid.Checked = True
                FileClose(1)
                ' The status becomes "Saved" only after every field has been read, so from here on
                ' any change marks the settings "unsaved".
                Report_Status.Text = "Saved"
                Report_Color0.Text = Report_Color0.Text
                WebBrowser1.Navigate(Path & "Default.html")
                ' These panels are hidden for Default and shown for Custom.
                Panel13.Visible = False
                Panel14.Visible = False
            End If
            If Report_Style.Text = "Custom" Then
                Report_Status.Text = "Offline"
                ' Report.dat uses the same fifty-field order as Default.dat, followed by six
                ' column switches.
                FileOpen(1, Path & "Report.dat", OpenMode.Input)
                Input(1, Report_Size1.Text)
                Input(1, Report_Font1.Text)
                Input(1, Report_Style11.Text)
                Input(1, Report_Style21.Text)
                Input(1, Report_Color1.Text)
                Input(1, Report_Size2.Text)
                Input(1, Report_Font2.Text)
                Input(1, Report_Style12.Text)
                Input(1, Report_Style22.Text)
                Input(1, Report_Color2.Text)
                Input(1, Report_Size3.Text)
                Input(1, Report_Font3.Text)
                Input(1, Report_Style13.Text)
                Input(1, Report_Style23.Text)
                Input(1, Report_Color3.Text)
                Input(1, Report_Size4.Text)
                Input(1, Report_Font4.Text)
                Input(1, Report_Style14.Text)
                Input(1, Report_Style24.Text)
                Input(1, Report_Color4.Text)
                Input(1, Report_Size5.Text)
                Input(1, Report_Font5.Text)
                Input(1, Report_Style15.Text)
                Input(1, Report_Style25.Text)
                Input(1, Report_Color5.Text)
                Input(1, Report_Size6.Text)
                Input(1, Report_Font6.Text)
                Input(1, Report_Style16.Text)
                Input(1, Report_Style26.Text)
                Input(1, Report_Color6.Text)
                Input(1, Report_Size7.Text)
                Input(1, Report_Font7.Text)
                Input(1, Report_Style17.Text)
                Input(1, Report_Style27.Text)
                Input(1, Report_Color7.Text)
                Input(1, Report_Size8.Text)
                Input(1, Report_Font8.Text)
                Input(1, Report_Style18.Text)
                Input(1, Report_Style28.Text)
                Input(1, Report_Color8.Text)
                Input(1, Report_Size9.Text)
                Input(1, Report_Font9.Text)
                Input(1, Report_Style19.Text)
                Input(1, Report_Style29.Text)
                Input(1, Report_Color9.Text)
                Input(1, Report_Size0.Text)
                Input(1, Report_Font0.Text)
                Input(1, Report_Style10.Text)
                Input(1, Report_Style20.Text)
                Input(1, Report_Color0.Text)
                ' Each switch is one field; only "0" clears its box, and any other value,
                ' including "1" or an empty field, leaves it checked. Example: the fields
                ' 1,0,1,1,0,1 turn off Notes and Value.
                Input(1, Report)
                Checked_Year.Checked = True
                If Report = "0" Then Checked_Year.Checked = False
                Input(1, Report)
                Checked_Notes.Checked = True
                If Report = "0" Then Checked_Notes.Checked = False
                Input(1, Report)
                Checked_Added.Checked = True
                If Report = "0" Then Checked_Added.Checked = False
                Input(1, Report)
                Checked_Condition.Checked = True
                If Report = "0" Then Checked_Condition.Checked = False
                Input(1, Report)
                Checked_Value.Checked = True
                If Report = "0" Then Checked_Value.Checked = False
                Input(1, Report)
                Checked_Paid.Checked = True
                If Report = "0" Then Checked_Paid.Checked = False
                FileClose(1)
                Report_Status.Text = "Saved"
                Report_Color0.Text = Report_Color0.Text
                ' The Custom style previews sample.html instead of Default.html.
                WebBrowser1.Navigate(Path & "sample.html")
                Panel13.Visible = True
                Panel14.Visible = True
            End If
            ' A blank collection list gets "Collection" as its visible text.
            If CollectionChoice2.Text = "" Then
                CollectionChoice2.Text = "Collection"
            End If
        Catch ex As Exception
            ' Releases file number 1 so the next FileOpen(1, ...) can succeed; fields read before
            ' the failure keep their new values, and the status stays "Offline".
            FileClose(1)
        End Try
    End Sub

    ''' <summary>
    ''' White means the column is included and red means it is left out; the status only changes if
    ''' it was "Saved", so "Offline" during a load and an existing "unsaved" both stay as they are.
    ''' </summary>
    Private Sub Checked_Year_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Checked_Year.CheckedChanged
        If Checked_Year.Checked = True Then
            Checked_Year.ForeColor = Color.White
        Else
            Checked_Year.ForeColor = Color.Red
        End If
        If Report_Status.Text = "Saved" Then Report_Status.Text = "unsaved"
    End Sub

    ''' <summary>
    ''' Same color and status rule as Checked_Year, applied to the Notes switch.
    ''' </summary>
    Private Sub Checked_Notes_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Checked_Notes.CheckedChanged
        If Checked_Notes.Checked = True Then
            Checked_Notes.ForeColor = Color.White
        Else
            Checked_Notes.ForeColor = Color.Red
        End If
        If Report_Status.Text = "Saved" Then Report_Status.Text = "unsaved"
    End Sub

    ''' <summary>
    ''' Same color and status rule as Checked_Year, applied to the Added switch.
    ''' </summary>
    Private Sub Checked_Added_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Checked_Added.CheckedChanged
        If Checked_Added.Checked = True Then
            Checked_Added.ForeColor = Color.White
        Else
            Checked_Added.ForeColor = Color.Red
        End If
        If Report_Status.Text = "Saved" Then Report_Status.Text = "unsaved"
    End Sub

    ''' <summary>
    ''' Same color and status rule as Checked_Year, applied to the Condition switch.
    ''' </summary>
    Private Sub Checked_Condition_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Checked_Condition.CheckedChanged
        If Checked_Condition.Checked = True Then
            Checked_Condition.ForeColor = Color.White
        Else
            Checked_Condition.ForeColor = Color.Red
        End If
        If Report_Status.Text = "Saved" Then Report_Status.Text = "unsaved"
    End Sub

    ''' <summary>
    ''' Same color and status rule as Checked_Year, applied to the Value switch.
    ''' </summary>
    Private Sub Checked_Value_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Checked_Value.CheckedChanged
        If Checked_Value.Checked = True Then
            Checked_Value.ForeColor = Color.White
        Else
            Checked_Value.ForeColor = Color.Red
        End If
        If Report_Status.Text = "Saved" Then Report_Status.Text = "unsaved"
    End Sub

    ''' <summary>
    ''' Same color and status rule as Checked_Year, applied to the Paid switch.
    ''' </summary>
    Private Sub Checked_Paid_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Checked_Paid.CheckedChanged
        If Checked_Paid.Checked = True Then
            Checked_Paid.ForeColor = Color.White
        Else
            Checked_Paid.ForeColor = Color.Red
        End If
        If Report_Status.Text = "Saved" Then Report_Status.Text = "unsaved"
    End Sub

    ''' <summary>
    ''' Each formatting control marks the settings "unsaved" only when they were "Saved", which
    ''' ignores the changes the loader itself makes while the status reads "Offline".
    ''' </summary>
    Private Sub Report_Size1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Report_Size1.SelectedIndexChanged
        If Report_Status.Text = "Saved" Then Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Font1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Report_Font1.SelectedIndexChanged
        If Report_Status.Text = "Saved" Then Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Style11_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Report_Style11.SelectedIndexChanged
        If Report_Status.Text = "Saved" Then Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Style21_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Report_Style21.SelectedIndexChanged
        If Report_Status.Text = "Saved" Then Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Color1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Report_Color1.SelectedIndexChanged
        If Report_Status.Text = "Saved" Then Report_Status.Text = "unsaved"
    End Sub

    ''' <summary>
    ''' The group 2 handlers apply the same rule as those for group 1.
    ''' </summary>
    Private Sub Report_Size2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Report_Size2.SelectedIndexChanged
        If Report_Status.Text = "Saved" Then Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Font2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Report_Font2.SelectedIndexChanged
        If Report_Status.Text = "Saved" Then Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Style12_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Report_Style12.SelectedIndexChanged
        If Report_Status.Text = "Saved" Then Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Style22_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Report_Style22.SelectedIndexChanged
        If Report_Status.Text = "Saved" Then Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Color2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Report_Color2.SelectedIndexChanged
        If Report_Status.Text = "Saved" Then Report_Status.Text = "unsaved"
    End Sub

    ''' <summary>
    ''' The group 3 handlers apply the same rule.
    ''' </summary>
    Private Sub Report_Size3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Report_Size3.SelectedIndexChanged
        If Report_Status.Text = "Saved" Then Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Font3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Report_Font3.SelectedIndexChanged
        If Report_Status.Text = "Saved" Then Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Style13_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Report_Style13.SelectedIndexChanged
        If Report_Status.Text = "Saved" Then Report_Status.Text = "unsaved"
    End Sub

End Class
