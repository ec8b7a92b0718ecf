' Exports the collection held in Form1.Collection to a delimited text file, and brings Form1 back
' when this form closes. The export button first checks that the chosen path can be written to. It
' then writes a header row and one row per non-empty collection entry, with CheckBox13 to
' CheckBox23 choosing the columns. Each row combines fixed-position fields of the entry with
' pipe-separated fields of the matching Form1.Items record, found through Form1.RVL. Toggling
' Which shows or hides the category selector.
Partial Public Class Reports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copied from Form1 when this form is created, so message text uses the same line break.
    ''' </summary>
    Public CR As String = Form1.CR 'Carriage return

    'Jump out on progress
    Private Sub BuhBye(sender As Object, e As EventArgs) Handles Me.FormClosing

        ' Hiding and then re-showing Form1 before BringToFront makes sure it is displayed again on
        ' top of other windows.
        Form1.Visible = False
        Form1.Visible = True
        Form1.BringToFront()
        Me.Visible = False

    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click

        Dim j As Long
        Dim K As Long
        Dim X As Long
        Dim ItemRecord As String
        Dim ItemLine As String, Favs As String, Ownd As String, Wanted As String, Notes As String
        Dim CheckP As Object
        Dim Temp As String

        Temp = Nothing

        If Trim(FolderChoiceTextBox.Text) = Nothing Then
            MessageBox.Show("Please enter a file name and folder destination" & CR & "for your export file.")
            Exit Sub
        End If

        Try
            ' Trial open and write so that a bad path or folder shows a message instead of failing
            ' partway through the export.
            FileOpen(1, FolderChoiceTextBox.Text, OpenMode.Output) 'Create / overwrite the export file

            PrintLine(1, "Header") 'Throw a header record in there just to be safe.
        Catch ex As Exception

            ' Releases file number 1 so the next attempt can open it again.
            FileClose(1)
            MessageBox.Show("I am unable to write to that filename and / or folder." & CR & "Please re-select and try again.")
            Exit Sub

        End Try

        FileClose(1)

        ' Reopening in Output mode truncates the file, which discards the trial header line.
        FileOpen(1, FolderChoiceTextBox.Text, OpenMode.Output)
        ' The header must list columns in the same checkbox order as the data rows below, or the
        ' columns will not line up with their names.
        Print(1, Q & "Collection")
        If CheckBox13.Checked Then Print(1, S & "Category")

        If CheckBox14.Checked Then Print(1, S & "Manufacturer")
        If CheckBox15.Checked Then Print(1, S & "Group")
        If CheckBox16.Checked Then Print(1, S & "Name")
        If CheckBox17.Checked Then Print(1, S & "Year")
        If CheckBox18.Checked Then Print(1, S & "Date Added")
        If CheckBox19.Checked Then Print(1, S & "Packaging")
        If CheckBox20.Checked Then Print(1, S & "Condition")
        If CheckBox21.Checked Then Print(1, S & "Paid")
        If CheckBox22.Checked Then Print(1, S & "Photo URL")
        If CheckBox23.Checked Then Print(1, S & "Notes")


        ' Writes the closing Q and ends the header line.
        PrintLine(1, Q)

        For X = 1 To 150000

            ' In Visual Basic, comparing a string to Nothing also matches an empty string, so both
            ' unset and blank slots jump to the label below.
            If Form1.Collection(X) = Nothing Then GoTo JustSkipTheNextRecordBecauseThingsBlewUp

            ' Characters 11 to 16 of the entry hold the item number, which RVL maps to an index in
            ' Items.
            ItemRecord = Form1.Items(Form1.RVL(Val(Mid(Form1.Collection(X), 11, 6)))) 'Grab the item data record
            ' In the item record, characters 1 to 5 hold the category number, 6 to 10 the
            ' manufacturer and 11 to 15 the group. Pipe-separated text fields begin at 17. Each
            ' scan below starts one character after K and stops at the next pipe, so the record
            ' needs a pipe after every field read.
            K = 17
            J = K

            Do
                J = J + 1
            Loop Until Mid(ItemRecord, J, 1) = "|"


            ItemLine = Mid(ItemRecord, K, (J - K)) 'Grab the item name, minus the last character

            ItemLine = ItemLine.Replace("^", "") 'Ditch any ^ characters

            K = J + 1
            J = K

            Do
                J = J + 1
            Loop Until Mid(ItemRecord, J, 1) = "|"

            Favs = Mid(ItemRecord, K, (J - K))

            ' A field holding only a pipe is treated as empty.
            If Trim(Favs) = "|" Then Favs = Nothing

            K = J + 1
            J = K

            Do
                J = J + 1
            Loop Until Mid(ItemRecord, J, 1) = "|"

            Ownd = Mid(ItemRecord, K, (J - K))

            If Trim(Ownd) = "|" Then Ownd = Nothing

            ' These four scans each step over one field, so Wanted gets the seventh text field,
            ' counting the name as the first.
            K = J
            Do
                J = J + 1
            Loop Until Mid(ItemRecord, J, 1) = "|"

            K = J
            Do
                J = J + 1
            Loop Until Mid(ItemRecord, J, 1) = "|"

            K = J
            Do
                J = J + 1
            Loop Until Mid(ItemRecord, J, 1) = "|"

            K = J
            Do
                J = J + 1
            Loop Until Mid(ItemRecord, J, 1) = "|"


            Wanted = Mid(ItemRecord, K + 1, J - K - 1)


            K = J
            Do
                J = J + 1
            Loop Until Mid(ItemRecord, J, 1) = "|"

            ' Resetting J to K undoes the scan just made. Notes therefore ends up holding the
            ' tenth text field, and it is written in the Year column.
            J = K
            Do
                J = J + 1
            Loop Until Mid(ItemRecord, J, 1) = "|"
            K = J
            Do
                J = J + 1
            Loop Until Mid(ItemRecord, J, 1) = "|"

            K = J
            Do
                J = J + 1
            Loop Until Mid(ItemRecord, J, 1) = "|"

            Notes = Mid(ItemRecord, K + 1, J - K - 1)

            ' Builds the name column as "name [Wanted], Ownd, Favs", leaving out any part that is
            ' empty.
            If Wanted <> Nothing Then
                ItemLine = ItemLine & " [" & Wanted & "]"
            End If
            If Ownd <> Nothing Then
                ItemLine = ItemLine & ", " & Ownd
            End If
            If Favs <> Nothing Then
                ItemLine = ItemLine & ", " & Favs
            End If
            ' Characters 1 to 2 of the entry select the collection name through CollChoice.
            Print(1, Q + CollChoice(Mid(Form1.Collection(X), 1, 2)))

            If CheckBox13.Checked Then Print(1, S & Form1.CatNames(Val(Mid(ItemRecord, 1, 5))))
            ' A manufacturer or group name of "-" is written as an empty field, so the column is
            ' kept.
            If CheckBox14.Checked Then If Form1.MfgNames(Val(Mid(ItemRecord, 6, 5))) <> "-" Then Print(1, S & Form1.MfgNames(Val(Mid(ItemRecord, 6, 5)))) Else Print(1, S & "")
            If CheckBox15.Checked Then If Form1.GrpNames(Val(Mid(ItemRecord, 11, 5))) <> "-" Then Print(1, S & Form1.GrpNames(Val(Mid(ItemRecord, 11, 5)))) Else Print(1, S & "")
            If CheckBox16.Checked Then Print(1, S & ItemLine)
            If CheckBox17.Checked Then Print(1, S & Notes)
            ' Characters 3-4, 5-6 and 7-10 are joined with slashes.
            If CheckBox18.Checked Then Print(1, S & Mid(Form1.Collection(X), 3, 2) & "/" & Mid(Form1.Collection(X), 5, 2) & "/" & Mid(Form1.Collection(X), 7, 4))

            Temp = ""
            ' Any letter other than A to D leaves the packaging column empty.
            If Mid(Form1.Collection(X), 17, 1) = "A" Then Temp = "MISP"
            If Mid(Form1.Collection(X), 17, 1) = "B" Then Temp = "MIP"
            If Mid(Form1.Collection(X), 17, 1) = "C" Then Temp = "LWP"
            If Mid(Form1.Collection(X), 17, 1) = "D" Then Temp = "LMC"

            If CheckBox19.Checked Then Print(1, S & Temp)
            Temp = Mid(Form1.Collection(X), 18, 1)

            ' The condition is stored in one character, so "0" stands for 10. For example, "7" is
            ' written as 7 and "0" is written as 10.
            If Temp = "0" Then Temp = "10"

            If CheckBox20.Checked Then Print(1, S & Temp)
            ' The price takes characters 19 to 26 with leading zeros. Example: "00012.50" has its
            ' first three zeros blanked and is then trimmed to "12.50". Example: "00000.75"
            ' becomes ".75", and the line below turns it into "0.75".
            Temp = Mid(Form1.Collection(X), 19, 8)
            K = 0

            Do
                K = K + 1
                If Mid(Temp, K, 1) = "0" Then Mid(Temp, K, 1) = " " Else Exit Do
            Loop Until Mid(Temp, K + 1, 1) <> "0"

            Temp = Trim(Temp)

            If Mid(Temp, 1, 1) = "." Then Temp = "0" & Temp

            If CheckBox21.Checked Then Print(1, S & Temp)

            ' Notes are the text between the last pipe and the entry's final character. A record
            ' ending in |abc| yields abc. If the next-to-last character is a pipe, there are no
            ' notes.
            If Mid(Form1.Collection(X), Len(Form1.Collection(X)) - 1, 1) = "|" Then
                Temp = Nothing
                K = Len(Form1.Collection(X)) - 1
            Else
                K = Len(Form1.Collection(X))

                Do
                    K = K - 1
                Loop Until Mid(Form1.Collection(X), K, 1) = "|"

                Temp = Mid(Form1.Collection(X), K + 1, Len(Form1.Collection(X)) - K - 1)
            End If

            CheckP = Temp

            ' Replaces each Q character with an apostrophe, so the field text cannot contain the
            ' character that wraps each line.
            If Len(CheckP) > 0 Then
                For J = 1 To Len(CheckP)
                    If Mid(CheckP, J, 1) = Q Then Mid(CheckP, J, 1) = "'"
                Next
            End If

            ' The photo URL starts at character 27 and runs to the next pipe. A pipe at 27 means
            ' there is no URL.
            If Mid(Form1.Collection(X), 27, 1) = "|" Then
                Temp = Nothing
            Else
                K = 26

                Do
                    K = K + 1
                Loop Until Mid(Form1.Collection(X), K, 1) = "|"

                Temp = Mid(Form1.Collection(X), 27, K - 27)
            End If

            If Len(Temp) > 0 Then
                For J = 1 To Len(Temp)
                    If Mid(Temp, J, 1) = Q Then Mid(Temp, J, 1) = "'"
                Next
            End If

            If CheckBox22.Checked Then Print(1, S & Temp)
            If CheckBox23.Checked Then Print(1, S + CheckP)
            PrintLine(1, Q)

' Reached for every skipped entry, so those entries write nothing.
JustSkipTheNextRecordBecauseThingsBlewUp:

        Next

        FileClose(1)
        MessageBox.Show("Data export completed.")

    End Sub

    Private Sub Which_CheckedChanged(sender As Object, e As EventArgs) Handles Which.CheckedChanged

        ' Hides the category selector and its name while Which is checked, and shows them again
        ' when it is cleared.
        If Which.Checked = True Then
            Which.ForeColor = Color.Yellow
            CatSel.Visible = False
            CatName.Visible = False
        Else
            Which.ForeColor = Color.Red
            CatSel.Visible = True
            CatName.Visible = True
        End If

    End Sub
End Class
