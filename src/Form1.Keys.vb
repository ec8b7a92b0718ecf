Partial Public Class Form1
  Inherits System.Windows.Forms.Form

#Region " Declarations "

  ''' <summary>
  ''' PassKey is the buffer that the four key routines read and rewrite in place, and Ladder fills
  ''' it. CSign is placed before the sample money amounts in the generated HTML files.
  ''' </summary>
  Public CSign, PassKey As String

#End Region

#Region " Form Controls "

#End Region
#Region " All Other Code "
  
  ''' <summary>
  ''' Writes each default report file only when it does not exist yet, so files already on disk are
  ''' left untouched. Every block opens file number 1 and closes it before the next block reuses
  ''' that number.
  ''' </summary>
  Sub Report_Check()
    ' Ten style entries, each holding five fields in order: size, font name, weight or slant,
    ' underline, and color. An empty field shows up as two S separators in a row, as in the first
    ' line, which has no underline.
    If My.Computer.FileSystem.FileExists(Path & "Default.dat") = False Then
      FileOpen(1, Path & "Default.dat", OpenMode.Output)
      PrintLine(1, Q & "5" & S & "Times New Roman" & S & "Bold" & S & S & "Red" & Q)
      PrintLine(1, Q & "3" & S & "Courier New" & S & "Bold" & S & S & "Blue 1" & Q)
      PrintLine(1, Q & "1" & S & "Courier New" & S & "Bold" & S & "Underline" & S & "Black" & Q)
      PrintLine(1, Q & "2" & S & "Arial" & S & S & S & "Black" & Q)
      PrintLine(1, Q & "1" & S & "Arial" & S & S & S & "Gray" & Q)
      PrintLine(1, Q & "2" & S & "Vrinda" & S & "Italic" & S & S & "Black" & Q)
      PrintLine(1, Q & "1" & S & "Arial" & S & S & S & "Black" & Q)
      PrintLine(1, Q & "1" & S & "Arial" & S & S & S & "Black" & Q)
      PrintLine(1, Q & "1" & S & "Arial" & S & "Italic" & S & S & "Black" & Q)
      PrintLine(1, Q & "1" & S & "Arial" & S & S & S & "Black" & Q)
      FileClose(1)
    End If

    ' The style block sets link decoration and ten named classes. It is written as literal text,
    ' with no values taken from the form.
    If My.Computer.FileSystem.FileExists(Path & "Default.css") = False Then
      FileOpen(1, Path & "Default.css", OpenMode.Output)
      PrintLine(1, "<style rel=" & Q & "stylesheet" & Q & " type=" & Q & "text/css" & Q & ">")
      PrintLine(1, "")
      PrintLine(1, "A:link{ text-decoration: none;}")
      PrintLine(1, "A:visited{ text-decoration: none;}")
      PrintLine(1, "A:active{ text-decoration: none;}")
      PrintLine(1, "A:hover{ text-decoration: underline overline;background:#395a85;}")
      PrintLine(1, "")
      PrintLine(1, ".cat")
      PrintLine(1, "{")
      PrintLine(1, "font-family: times new roman;")
      PrintLine(1, "font-size:23px;")
      PrintLine(1, "font-weight:bold;")
      PrintLine(1, "color: #FF0000;")
      PrintLine(1, "}")
      PrintLine(1, "")
      PrintLine(1, ".man")
      PrintLine(1, "{")
      PrintLine(1, "font-family: courier new;")
      PrintLine(1, "font-size:18px;")
      PrintLine(1, "color: #0000FF;")
      PrintLine(1, "}")
      PrintLine(1, "")
      PrintLine(1, ".grp")
      PrintLine(1, "{")
      PrintLine(1, "font-family: times new roman;")
      PrintLine(1, "font-size:13px;")
      PrintLine(1, "text-decoration: underline;")
      PrintLine(1, "color: #000000;")
      PrintLine(1, "}")
      PrintLine(1, "")
      PrintLine(1, ".des")
      PrintLine(1, "{")
      PrintLine(1, "font-family: arial;")
      PrintLine(1, "font-size:13px;")
      PrintLine(1, "color: #000000;")
      PrintLine(1, "}")
      PrintLine(1, "")
      PrintLine(1, ".dat")
      PrintLine(1, "{")
      PrintLine(1, "font-family: arial;")
      PrintLine(1, "font-size:8px;")
      PrintLine(1, "color: #808080;")
      PrintLine(1, "}")
      PrintLine(1, "")
      PrintLine(1, ".not")
      PrintLine(1, "{")
      PrintLine(1, "font-family: vrinda;")
      PrintLine(1, "font-size:13px;")
      PrintLine(1, "font-style:italic;")
      PrintLine(1, "color: #000000;")
      PrintLine(1, "}")
      PrintLine(1, "")
      PrintLine(1, ".add")
      PrintLine(1, "{")
      PrintLine(1, "font-family: courier new;")
      PrintLine(1, "font-size:8px;")
      PrintLine(1, "font-weight:bold;")
      PrintLine(1, "color: #000000;")
      PrintLine(1, "}")
      PrintLine(1, "")
      PrintLine(1, ".con")
      PrintLine(1, "{")
      PrintLine(1, "font-family: arial;")
      PrintLine(1, "font-size:8px;")
      PrintLine(1, "color: #000000;")
      PrintLine(1, "}")
      PrintLine(1, "")
      PrintLine(1, ".val")
      PrintLine(1, "{")
      PrintLine(1, "font-family: arial;")
      PrintLine(1, "font-size:8px;")
      PrintLine(1, "font-style:italic;")
      PrintLine(1, "color: #000000;")
      PrintLine(1, "}")
      PrintLine(1, "")
      PrintLine(1, ".inv")
      PrintLine(1, "{")
      PrintLine(1, "font-family: arial;")
      PrintLine(1, "font-size:8px;")
      PrintLine(1, "color: #000000;")
      PrintLine(1, "}")
      PrintLine(1, "")
      PrintLine(1, "</style>")
      FileClose(1)
    End If

    ' CSign is read when the file is created, so a later change to CSign does not reach a file
    ' that already exists.
    If My.Computer.FileSystem.FileExists(Path & "Default.html") = False Then
      FileOpen(1, Path & "Default.html", OpenMode.Output)
      PrintLine(1, "<html>")
      PrintLine(1, "<head><title>Sample Report</title></head>")
      PrintLine(1, "<body>")
      PrintLine(1, "<font size=" & Q & "5" & Q & " face=" & Q & "Times New Roman" & Q & " color=" & Q & "#FF0000" & Q & "><B>Category</B></font><br>")
      PrintLine(1, "<font size=" & Q & "3" & Q & " face=" & Q & "Courier New" & Q & " color=" & Q & "#0000FF" & Q & "><B>Manufacturer</B></font><br>")
      PrintLine(1, "<font size=" & Q & "1" & Q & " face=" & Q & "Courier New" & Q & " color=" & Q & "#000000" & Q & "><B><U>Group</B></U></font><br>")
      PrintLine(1, "<table width=100%><tr><td valign=top><font size=" & Q & "2" & Q & " face=" & Q & "Arial" & Q & " color=" & Q & "#000000" & Q & ">___ Name and Description</font> <font size=" & Q & "1" & Q & " face=" & Q & "Arial" & Q & " color=" & Q & "#808080" & Q & "> (Year)</font> <font size=" & Q & "2" & Q & " face=" & Q & "Vrinda" & Q & " color=" & Q & "#000000" & Q & "><I> Collection notes</I></font></td><td align=right valign=bottom><font size=" & Q & "1" & Q & " face=" & Q & "Arial" & Q & " color=" & Q & "#000000" & Q & "> 00/00/00</font></td><td align=right valign=bottom><font size=" & Q & "1" & Q & " face=" & Q & "Arial" & Q & " color=" & Q & "#000000" & Q & ">MISP C-10</font></td><td align=right valign=bottom><font size=" & Q & "1" & Q & " face=" & Q & "Arial" & Q & " color=" & Q & "#000000" & Q & "><I>Est. Val.: " & CSign & "00.00</I></font></td><td align=right valign=bottom><font size=" & Q & "1" & Q & " face=" & Q & "Arial" & Q & " color=" & Q & "#000000" & Q & ">Paid: " & CSign & "0.00</font></td></tr></table></body>")
      PrintLine(1, "</html>")
      FileClose(1)
    End If

    ' Same content as Default.html under a second name. Each file is checked separately, so
    ' deleting one regenerates only that one.
    If My.Computer.FileSystem.FileExists(Path & "sample.html") = False Then
      FileOpen(1, Path & "sample.html", OpenMode.Output)
      PrintLine(1, "<html>")
      PrintLine(1, "<head><title>Sample Report</title></head>")
      PrintLine(1, "<body>")
      PrintLine(1, "<font size=" & Q & "5" & Q & " face=" & Q & "Times New Roman" & Q & " color=" & Q & "#FF0000" & Q & "><B>Category</B></font><br>")
      PrintLine(1, "<font size=" & Q & "3" & Q & " face=" & Q & "Courier New" & Q & " color=" & Q & "#0000FF" & Q & "><B>Manufacturer</B></font><br>")
      PrintLine(1, "<font size=" & Q & "1" & Q & " face=" & Q & "Courier New" & Q & " color=" & Q & "#000000" & Q & "><B><U>Group</B></U></font><br>")
      PrintLine(1, "<table width=100%><tr><td valign=top><font size=" & Q & "2" & Q & " face=" & Q & "Arial" & Q & " color=" & Q & "#000000" & Q & ">___ Name and Description</font> <font size=" & Q & "1" & Q & " face=" & Q & "Arial" & Q & " color=" & Q & "#808080" & Q & "> (Year)</font> <font size=" & Q & "2" & Q & " face=" & Q & "Vrinda" & Q & " color=" & Q & "#000000" & Q & "><I> Collection notes</I></font></td><td align=right valign=bottom><font size=" & Q & "1" & Q & " face=" & Q & "Arial" & Q & " color=" & Q & "#000000" & Q & "> 00/00/00</font></td><td align=right valign=bottom><font size=" & Q & "1" & Q & " face=" & Q & "Arial" & Q & " color=" & Q & "#000000" & Q & ">MISP C-10</font></td><td align=right valign=bottom><font size=" & Q & "1" & Q & " face=" & Q & "Arial" & Q & " color=" & Q & "#000000" & Q & "><I>Est. Val.: " & CSign & "00.00</I></font></td><td align=right valign=bottom><font size=" & Q & "1" & Q & " face=" & Q & "Arial" & Q & " color=" & Q & "#000000" & Q & ">Paid: " & CSign & "0.00</font></td></tr></table></body>")
      PrintLine(1, "</html>")
      FileClose(1)
    End If

    ' The first ten lines use the same five-field layout as Default.dat. The six lines after them
    ' carry a single value each.
    If My.Computer.FileSystem.FileExists(Path & "Report.dat") = False Then
      FileOpen(1, Path & "Report.dat", OpenMode.Output)
      PrintLine(1, Q & "5" & S & "Arial" & S & "Bold" & S & S & "Red" & Q)
      PrintLine(1, Q & "5" & S & "Arial" & S & S & S & "Blue 1" & Q)
      PrintLine(1, Q & "1" & S & "Times New Roman" & S & "Italic" & S & "Underline" & S & "Black" & Q)
      PrintLine(1, Q & "2" & S & "Arial" & S & S & S & "Black" & Q)
      PrintLine(1, Q & "1" & S & "Arial" & S & S & S & "Black" & Q)
      PrintLine(1, Q & "1" & S & "Arial" & S & "Italic" & S & S & "Black" & Q)
      PrintLine(1, Q & "1" & S & "Courier New" & S & S & S & "Black" & Q)
      PrintLine(1, Q & "1" & S & "Arial" & S & S & S & "Black" & Q)
      PrintLine(1, Q & "1" & S & "Arial" & S & S & S & "Black" & Q)
      PrintLine(1, Q & "1" & S & "Arial" & S & S & S & "Black" & Q)
      PrintLine(1, Q & "1")
      PrintLine(1, Q & "1")
      PrintLine(1, Q & "1")
      PrintLine(1, Q & "1")
      PrintLine(1, Q & "1")
      PrintLine(1, Q & "1")
      FileClose(1)
    End If
  End Sub
  ''' <summary>
  ''' Turns a six-character code made by Key_Store back into digits. For each position B it compares
  ''' the character with position B of every table row and appends the row number. In each column of
  ''' this table the ten characters are all different, so a matching position adds exactly one
  ''' digit. A character found in no row adds none, which makes the result shorter than six. For
  ''' example, if position 1 matches row 4 only, "4" is appended.
  ''' </summary>
  Public Sub Store_Key()
    Dim B As Integer
    Dim C As Integer
    Dim Z, D(10) As String
    D(0) = "A1KXY7"
    D(1) = "4WAS6N"
    D(2) = "8GXPEJ"
    D(3) = "LJRT3C"
    D(4) = "97NCM5"
    D(5) = "HFT94P"
    D(6) = "2LFL14"
    D(7) = "E6H4ZB"
    D(8) = "XC2ERH"
    D(9) = "1MPG53"
    Z = ""
    ' Mid returns "" for positions past the end of PassKey, and "" matches no row, so a short
    ' input gives a short result.
    For B = 1 To 6
      For C = 0 To 9
        If Mid(PassKey, B, 1) = Mid(D(C), B, 1) Then
          ' Str puts a leading space before non-negative numbers, and Trim removes it so only the
          ' digit is added.
          Z = Z & Trim(Str(C))
        End If
      Next C
    Next B
    PassKey = Z
  End Sub
  ''' <summary>
  ''' Encodes a six-digit PassKey in place. The digit at each position picks a table row, and that
  ''' row's character at the same position replaces the digit. A non-digit character gives Val 0 and
  ''' so picks row 0. The Mid statement keeps PassKey's length, and Store_Key reverses this table.
  ''' </summary>
  Public Sub Key_Store()
    Dim B As Integer
    Dim X As Integer
    Dim D(10) As String
    D(0) = "A1KXY7"
    D(1) = "4WAS6N"
    D(2) = "8GXPEJ"
    D(3) = "LJRT3C"
    D(4) = "97NCM5"
    D(5) = "HFT94P"
    D(6) = "2LFL14"
    D(7) = "E6H4ZB"
    D(8) = "XC2ERH"
    D(9) = "1MPG53"
    ' Only the first six positions are converted, so PassKey needs at least six characters. Ladder
    ' pads or cuts its value to exactly six before encoding.
    For B = 1 To 6
      X = CInt(Val(Mid(PassKey, B, 1)))
      Mid(PassKey, B, 1) = Mid(D(X), B, 1)
    Next B
  End Sub
  ''' <summary>
  ''' Same position-by-position substitution as Key_Store, but with a second table. Save_Key is its
  ''' inverse, and Ladder uses this one.
  ''' </summary>
  Public Sub Key_Save()
    Dim B As Integer
    Dim X As Integer
    Dim D(10) As String
    D(0) = "A1N9Z7"
    D(1) = "3LF5EA"
    D(2) = "LHYCJW"
    D(3) = "K2E8RH"
    D(4) = "MW6TN8"
    D(5) = "6MPJ1K"
    D(6) = "HSA4XL"
    D(7) = "XC4P2E"
    D(8) = "9ACKSR"
    D(9) = "T7L3CM"
    For B = 1 To 6
      X = CInt(Val(Mid(PassKey, B, 1)))
      Mid(PassKey, B, 1) = Mid(D(X), B, 1)
    Next B
  End Sub
  ''' <summary>
  ''' Inverse of Key_Save, working like Store_Key. Every column of this table also holds ten
  ''' different characters, so each matched position adds exactly one digit.
  ''' </summary>
  Public Sub Save_Key()
    Dim B, C As Integer
    Dim Z, D(10) As String
    D(0) = "A1N9Z7"
    D(1) = "3LF5EA"
    D(2) = "LHYCJW"
    D(3) = "K2E8RH"
    D(4) = "MW6TN8"
    D(5) = "6MPJ1K"
    D(6) = "HSA4XL"
    D(7) = "XC4P2E"
    D(8) = "9ACKSR"
    D(9) = "T7L3CM"
    Z = ""
    For B = 1 To 6
      For C = 0 To 9
        If Mid(PassKey, B, 1) = Mid(D(C), B, 1) Then
          Z = Z & Trim(Str(C))
        End If
      Next C
    Next B
    PassKey = Z
  End Sub

  ''' <summary>
  ''' Takes the next number from a remote counter file and stores it back incremented. It then
  ''' builds and uploads a key file in which every "#ERROR" in the downloaded Database.txt is
  ''' replaced by that number encoded with Key_Save. The steps must run in this order for the
  ''' uploaded key to match the counter value that was taken.
  ''' </summary>
  Public Sub Ladder()
    Dim X As String
    My.Computer.Network.DownloadFile("http://www.keyserver.example/00zyxwvut12453/TheLadder.txt", Path & "TheLadder.txt", "", "", True, 120, True)
    ' File 64 holds the downloaded copy. The overwrite argument of DownloadFile replaces any
    ' earlier local copy.
    FileOpen(64, Path & "TheLadder.txt", OpenMode.Input)
    ' Only the first line is read. PassKey keeps the value from before the increment, so with "42"
    ' on the server this run uses 42 and the server gets 43.
    PassKey = LineInput(64)
    FileClose(64)
    FileOpen(64, Path & "TheLadder.txt", OpenMode.Output)
    ' Val turns text with no number into 0, so such a counter is written back as "1". Print adds
    ' no line break.
    Print(64, Trim(Str(Val(PassKey) + 1)))
    FileClose(64)
    My.Computer.Network.UploadFile(Path & "TheLadder.txt", New Uri("ftp://keyserver.example/TheLadder.txt"), "keys@keyserver.example", "<ftp-password>", True, 120)
    ' The body runs before the test and adds one leading zero per pass, so "42" becomes "000042"
    ' and an empty value becomes "000000".
    Do
      If Len(PassKey) < 6 Then PassKey = "0" & PassKey
    Loop Until Len(PassKey) > 5
    ' A longer counter keeps only its first six digits, so "1234567" becomes "123456".
    If Len(PassKey) > 6 Then PassKey = Mid(PassKey, 1, 6)
    ' Ladder.id keeps the plain six-digit number from before encoding.
    FileOpen(65, Path & "Ladder.id", OpenMode.Output)
    PrintLine(65, PassKey)
    FileClose(65)
    Key_Save()
    My.Computer.Network.DownloadFile("http://www.keyserver.example/00zyxwvut12453/Database.txt", Path & "Database.txt", "", "", True, 120, True)
    FileOpen(64, Path & "Database.txt", OpenMode.Input)
    FileOpen(65, Path & "Database_Key.txt", OpenMode.Output)
    ' The body runs before EOF is tested, so Database.txt must hold at least one line.
    Do
      X = LineInput(64)
      ' Replace changes every "#ERROR" on the line, and lines without it are copied unchanged.
      X = X.Replace("#ERROR", PassKey)
      PrintLine(65, X)
    Loop Until EOF(64)
    FileClose(64)
    FileClose(65)
    My.Computer.Network.UploadFile(Path & "Database_Key.txt", New Uri("ftp://keyserver.example/Database_Key.txt"), "keys@keyserver.example", "<ftp-password>", True, 120)
  End Sub

#End Region

End Class
