Imports System.Reflection
Imports System.Threading
Imports Collector_Database

''' <summary>
''' Runs the program's forms on one thread of their own, as the program does, in the folder the
''' tests run from, laid out as the install folder. Message boxes are answered as they come, and
''' their texts kept.
''' </summary>
Public Module Program
    Public ReadOnly Folder As String = Application.StartupPath & "/"
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Buttons to press in the next message boxes, by their text; "OK" or the first by default.</summary>
    Public ReadOnly Answers As New Queue(Of String)
    Private Host As Control

    ''' <summary>The program's forms, as the program reaches them (Form1.X, Reports.X).</summary>
    Friend ReadOnly Property Screens As Global.Collector_Database.My.MyProject.MyForms
        Get
            Return Global.Collector_Database.My.MyProject.Forms
        End Get
    End Property

    Public Function OnUi(Of T)(f As Func(Of T)) As T
        If Host Is Nothing Then
            ' Pictures load through the thread pool: a test thread waiting on the UI must not starve it.
            ThreadPool.SetMinThreads(16, 16)
            Dim ready As New ManualResetEvent(False)
            Dim ui As New Thread(Sub()
                                     Host = New Control()
                                     Host.CreateControl()
                                     Dim answering As New System.Windows.Forms.Timer With {.Interval = 100}
                                     AddHandler answering.Tick, AddressOf Answer
                                     answering.Start()
                                     AddHandler Application.ThreadException, Sub(s, e) Messages.Add(e.Exception.ToString())
                                     ready.Set()
                                     Application.Run()
                                 End Sub)
            ui.SetApartmentState(ApartmentState.STA)
            ui.IsBackground = True
            ui.Start()
            ready.WaitOne()
        End If
        Return CType(Host.Invoke(f), T)
    End Function

    ''' <summary>
    ''' Lets the pictures being loaded finish, as they do before a user clicks again: Mono's
    ''' PictureBox refuses a new address while it still loads the last one.
    ''' </summary>
    Public Sub Settle()
        Dim download = GetType(PictureBox).GetField("image_download", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim until = Date.Now.AddSeconds(10)
        Do
            Application.DoEvents()
            Dim loading = Application.OpenForms.Cast(Of Form).SelectMany(AddressOf AllControls).OfType(Of PictureBox)().
                Any(Function(p) TypeOf download?.GetValue(p) Is Net.WebClient AndAlso CType(download.GetValue(p), Net.WebClient).IsBusy)
            If Not loading Then Exit Do
            Thread.Sleep(10)
        Loop Until Date.Now > until
    End Sub

    Private Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    Public Sub OnUi(a As Action)
        OnUi(Function()
                 a()
                 Return True
             End Function)
    End Sub

    ''' <summary>Clicks a control as a user does, Button or PictureBox alike.</summary>
    Public Sub Click(target As Control)
        Raise(target, "OnClick")
    End Sub

    ''' <summary>Raises a control's event through its On method, e.g. "OnMouseHover".</summary>
    Public Sub Raise(target As Control, method As String)
        Settle()
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    ''' <summary>Picks Category, Manufacturer and Group by their names, as a user picks them in turn.</summary>
    Public Sub Browse(main As Form1, ParamArray names As String())
        Dim boxes = {main.Category, main.Manufacturer, main.Group}
        For i = 0 To names.Length - 1
            Dim name = names(i)
            boxes(i).SelectedIndex = boxes(i).Items.Cast(Of String).ToList().FindIndex(Function(t) t.StartsWith(name & " "))
        Next
        Settle()
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs)
        For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
            If box.GetType().Name <> "MessageBoxForm" OrElse Not box.Visible Then Continue For
            Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
            Messages.Add(CStr(box.GetType().GetField("msgbox_text", flags).GetValue(box)))
            Dim buttons = CType(box.GetType().GetField("buttons", flags).GetValue(box), Button()).Where(Function(b) b IsNot Nothing).ToList()
            Dim wanted = If(Answers.Count > 0, Answers.Dequeue(), "OK")
            Dim chosen = If(buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = wanted), buttons(0))
            chosen.PerformClick()
        Next
    End Sub

    ''' <summary>
    ''' Starts the program afresh on a new user's folder, or on one whose Database.dat holds the
    ''' given lines: its own state is removed, then the program is launched.
    ''' </summary>
    Public Function Start(ParamArray database As String()) As Form1
        For Each name In {"Config.dat", "Database.dat", "Collection.dat", "Generate.idx", "Report.html", "Pass.txt"}
            File.Delete(Folder & name)
        Next
        For Each leftover In {Folder & "Backup", Path.Combine(Path.GetTempPath(), "recovery")}.Where(AddressOf Directory.Exists)
            Directory.Delete(leftover, True)
        Next
        If database.Length > 0 Then File.WriteAllLines(Folder & "Database.dat", database)
        Return Launch()
    End Function

    ''' <summary>
    ''' Closes every screen and shows Form1 anew, which runs its startup to the end on the folder
    ''' as it is.
    ''' </summary>
    Public Function Launch() As Form1
        Return OnUi(Function()
                        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                            open.Dispose()
                        Next
                        For Each screen In Screens.GetType().GetProperties()
                            screen.SetValue(Screens, Nothing)
                        Next
                        Messages.Clear()
                        Answers.Clear()
                        Screens.Form1.Show()
                        Return Screens.Form1
                    End Function)
    End Function
End Module
