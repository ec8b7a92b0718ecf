Partial Public Class Reports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every handler in this class has this same body, one per font, size, style or colour list,
    ''' and each is wired through its Handles clause. A list added to the form without its own
    ''' handler here leaves the label reading "Saved" when that list changes.
    ''' </summary>
    Private Sub Report_Style23_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Style23.SelectedIndexChanged
        ' The guard only moves "Saved" to "unsaved". Any other text, including an empty label, is
        ' left alone. A further change while the label already reads "unsaved" does nothing, so
        ' repeated picks are harmless.
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    ''' <summary>
    ''' SelectedIndexChanged fires when SelectedIndex is set from code as well as when the user
    ''' picks an item. If these lists are filled after "Saved" is written, the label flips straight
    ''' back to "unsaved". "Saved" has to be written after the lists are set.
    ''' </summary>
    Private Sub Report_Color3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Color3.SelectedIndexChanged
        ' Under Visual Basic's default Option Compare Binary, the test is an exact, case-sensitive
        ' match. Any other casing or spacing, such as "saved" or "Saved ", never matches. The
        ' literal here must therefore match, character for character, the text that the saving
        ' code writes into the label.
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    ''' <summary>
    ''' Handles needs the list's field to be declared WithEvents. If a new control is assigned to
    ''' that field, this handler moves to the new control and stops listening to the old one.
    ''' </summary>
    Private Sub Report_Size4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Size4.SelectedIndexChanged
        ' Report_Status has to be assigned before any list raises this event, for example when
        ' designer code sets a starting SelectedIndex. The handler reads Report_Status.Text
        ' without first checking it for Nothing.
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    ''' <summary>
    ''' From index 4 through 9 and then 0, the handlers come in groups of five: SizeN, FontN,
    ''' Style1N, Style2N and ColorN. So Style1N and Style2N sit beside the size, font and colour
    ''' lists of the same digit N.
    ''' </summary>
    Private Sub Report_Font4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Font4.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Style14_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Style14.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    ''' <summary>
    ''' Picking the item that is already selected leaves SelectedIndex unchanged. The event does not
    ''' fire, so a label reading "Saved" keeps reading "Saved".
    ''' </summary>
    Private Sub Report_Style24_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Style24.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Color4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Color4.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    ''' <summary>
    ''' Clearing the selection moves SelectedIndex to -1, which is still a change of index. It turns
    ''' "Saved" into "unsaved" just as a real pick does.
    ''' </summary>
    Private Sub Report_Size5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Size5.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Font5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Font5.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    ''' <summary>
    ''' Events from these lists run one after another on the thread that owns the form. No other
    ''' handler here can run between the read and the write, so two lists changing in turn cannot
    ''' undo each other's mark.
    ''' </summary>
    Private Sub Report_Style15_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Style15.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Style25_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Style25.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    ''' <summary>
    ''' If this handler ends up attached twice, for example by an AddHandler call as well as
    ''' Handles, it simply runs twice. The second run finds "unsaved" and does nothing.
    ''' </summary>
    Private Sub Report_Color5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Color5.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Size6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Size6.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    ''' <summary>
    ''' Renaming a list means renaming it in this Handles clause too. A Handles clause that names a
    ''' WithEvents field which no longer exists stops the class from compiling.
    ''' </summary>
    Private Sub Report_Font6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Font6.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Style16_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Style16.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub


    ''' <summary>
    ''' No handler in this class ever writes "Saved", so here the label only moves from "Saved" to
    ''' "unsaved". Moving it back is left to whatever code writes "Saved", and that write rearms
    ''' every guard at once.
    ''' </summary>
    Private Sub Report_Style26_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Style26.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Color6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Color6.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Size7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Size7.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub


    ''' <summary>
    ''' Worked case: the label reads "Saved" and the user picks a colour, so the label becomes
    ''' "unsaved". A size pick right after finds "unsaved" and leaves it alone. Only a later write
    ''' of "Saved" lets the next pick flip the label again.
    ''' </summary>
    Private Sub Report_Font7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Font7.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Style17_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Style17.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Style27_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Style27.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Color7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Color7.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Size8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Size8.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    ''' <summary>
    ''' The label holds a single flag for the whole report and records no value. Changing a font and
    ''' then picking the old font again still leaves the label reading "unsaved".
    ''' </summary>
    Private Sub Report_Font8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Font8.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Style18_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Style18.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Style28_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Style28.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Color8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Color8.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Size9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Size9.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub


    ''' <summary>
    ''' Control.Text raises TextChanged only when the value actually changes. The label therefore
    ''' raises it once, on the first change after a save, because later runs skip the assignment
    ''' altogether.
    ''' </summary>
    Private Sub Report_Font9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Font9.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Style19_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Style19.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Style29_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Style29.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Color9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Color9.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Size0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Size0.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Font0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Font0.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub


    ''' <summary>
    ''' The two handlers for the Style1N and Style2N lists of a digit have no link to each other.
    ''' Changing either one marks the report unsaved the same way, and neither handler reads the
    ''' other list.
    ''' </summary>
    Private Sub Report_Style10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Style10.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    Private Sub Report_Style20_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Style20.SelectedIndexChanged
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

    ''' <summary>
    ''' None of these handlers read sender or e. Which list changed makes no difference to the
    ''' label, only that one of them did.
    ''' </summary>
    Private Sub Report_Color0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Color0.SelectedIndexChanged
        ' When code sets SelectedIndex, this handler runs before the setter returns. By the next
        ' statement of that code the label already reads "unsaved", which is why any write of
        ' "Saved" has to come after the lists are set.
        If Me.Report_Status.Text = "Saved" Then Me.Report_Status.Text = "unsaved"
    End Sub

End Class
