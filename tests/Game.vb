Imports System.Reflection
Imports System.Runtime.ExceptionServices

''' <summary>
''' Test helper. Starts the program through Sub Main in a fresh run folder, as a new process would, runs
''' a test once the deal is ready and the start notices are answered, and answers every dialog that opens.
''' </summary>
Public Module Game

    Public Class Dialog
        Public ReadOnly Title As String
        Public ReadOnly Text As String
        Sub New(f As Form)
            Title = f.Text
            Dim field = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If field IsNot Nothing Then Text = CStr(field.GetValue(f)).Replace(vbCr, "")
        End Sub
    End Class

    Public RunFolder As String
    Private Declare Function symlink Lib "libc" (target As String, link As String) As Integer
    ''' <summary>Every dialog seen since the program was started, in the order it opened.</summary>
    Public Shown As New List(Of Dialog)
    ''' <summary>Prints each dialog as it opens (for the child run, which ends the process itself).</summary>
    Public Echo As Boolean
    Private ReadOnly handlers As New Queue(Of Action(Of Form))
    Private ReadOnly seen As New HashSet(Of Form)
    Private handlerFailure As Exception
    Private WithEvents answerer As New Timer With {.Interval = 20}
    Private initial As Dictionary(Of FieldInfo, Object)

    ''' <summary>A fresh run folder: the shipped Data and WAV files and the folder that stands for Program Files.</summary>
    Public Function NewRunFolder() As String
        Dim dir = Path.Combine(Path.GetTempPath(), "ms-run-" & Guid.NewGuid().ToString("N"))
        For Each d In {"Data", "WAV"}
            Directory.CreateDirectory(Path.Combine(dir, d))
            For Each f In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, d))
                File.Copy(f, Path.Combine(dir, d, Path.GetFileName(f)))
            Next
        Next
        Directory.CreateDirectory(Path.Combine(dir, "C:", "Program Files", "xTempFiles"))
        ' Mono maps the program's backslash paths when it opens a file, not in File.Exists: the markers
        ' are kept under the names the program spells, and links lead its writes there, as in start.sh.
        For Each n In {"001", "002"}
            symlink("../../../C:\Program Files\xTempFiles\MS-VT-" & n & ".DAT", Path.Combine(dir, "C:", "Program Files", "xTempFiles", "MS-VT-" & n & ".DAT"))
        Next
        Return dir
    End Function

    Public Function Marker(name As String) As String
        Return Path.Combine(RunFolder, "C:\Program Files\xTempFiles\" & name)
    End Function

    ''' <summary>An 8 x 8 picture file in the run folder.</summary>
    Public Function Picture(name As String, format As Imaging.ImageFormat) As String
        Dim file = Path.Combine(RunFolder, name)
        Using b As New Bitmap(8, 8)
            b.Save(file, format)
        End Using
        Return file
    End Function

    ''' <summary>Writes custom.dat as the program does at exit ("" for no custom image).</summary>
    Public Sub WriteCustom(background As String, cardBack As String)
        FileOpen(3, Path.Combine(RunFolder, "Data", "custom.dat"), OpenMode.Output)
        Write(3, background <> "", background, cardBack <> "", cardBack)
        FileClose(3)
    End Sub

    ''' <summary>Writes topscore.dat with the score, name pairs given and the other ranks empty.</summary>
    Public Sub WriteScores(ParamArray scoreThenName() As Object)
        FileOpen(1, Path.Combine(RunFolder, "Data", "topscore.dat"), OpenMode.Output)
        Write(1, scoreThenName)
        For rank = scoreThenName.Length \ 2 + 1 To 10
            Write(1, 0, "")
        Next
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Runs Sub Main in a fresh run folder (or the one given) and calls body once the game is ready
    ''' for the timer and no dialog is open. prepare may change the run folder before the start.
    ''' </summary>
    Public Sub Play(body As Action, Optional prepare As Action = Nothing, Optional folder As String = Nothing)
        Fresh(folder)
        If prepare IsNot Nothing Then prepare()
        Dim failure As Exception = Nothing
        Dim started = DateTime.Now
        Dim starter As New Timer With {.Interval = 50}
        AddHandler starter.Tick,
            Sub()
                If DateTime.Now - started > TimeSpan.FromSeconds(60) Then
                    starter.Stop()
                    failure = New TimeoutException("the game never became ready")
                    MainForm.Close()
                    Exit Sub
                End If
                If LastAction <> "Ready for Timer" OrElse MainForm.timer_PopUpNotice.Enabled OrElse Dialogs().Any() Then Exit Sub
                starter.Stop()
                Try
                    body()
                Catch ex As Exception
                    failure = ex
                End Try
                MainForm.Close()
            End Sub
        starter.Start()
        answerer.Start()
        mod_Main.Main()
        starter.Stop()
        answerer.Stop()
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>The program's state as a new process has it, working in a fresh run folder (or the one given).</summary>
    Public Sub Fresh(Optional folder As String = Nothing)
        Restart()
        RunFolder = If(folder, NewRunFolder())
        Environment.CurrentDirectory = RunFolder
        mod_Main.strPath = RunFolder
    End Sub

    ''' <summary>Puts the program's modules and forms back as a new process has them.</summary>
    Private Sub Restart()
        Dim fields = {GetType(mod_Main), GetType(mod_Routines)}.SelectMany(
            Function(t) t.GetFields(BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic)).
            Where(Function(f) Not f.IsLiteral).ToList()
        If initial Is Nothing Then
            initial = fields.Where(Function(f) Not GetType(Form).IsAssignableFrom(f.FieldType)).
                ToDictionary(Function(f) f, Function(f) f.GetValue(Nothing))
        Else
            For Each f In fields
                If GetType(Form).IsAssignableFrom(f.FieldType) Then
                    CType(f.GetValue(Nothing), Form).Dispose()
                    f.SetValue(Nothing, Activator.CreateInstance(f.FieldType))
                Else
                    f.SetValue(Nothing, initial(f))
                End If
            Next
        End If
        Shown.Clear()
        handlers.Clear()
        seen.Clear()
    End Sub

    Private Function Dialogs() As IEnumerable(Of Form)
        Return Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot MainForm AndAlso f.Visible).ToList()
    End Function

    Private Sub answerer_Tick(sender As Object, e As EventArgs) Handles answerer.Tick
        seen.RemoveWhere(Function(f) Not f.Visible)
        For Each f In Dialogs()
            If seen.Contains(f) Then Continue For
            seen.Add(f)
            Dim s As New Dialog(f)
            Shown.Add(s)
            If Echo Then Console.WriteLine("DIALOG|" & s.Title & "|" & s.Text)
            Dim handler = If(handlers.Count > 0, handlers.Dequeue(), Sub(d As Form) Reply(d, DialogResult.OK))
            ' Run from the dialog's own message loop, so a dialog the handler opens is answered too.
            f.BeginInvoke(New Action(
                Sub()
                    Try
                        handler(f)
                    Catch ex As Exception
                        handlerFailure = ex
                        Reply(f, DialogResult.Cancel)
                    End Try
                End Sub))
        Next
    End Sub

    ''' <summary>
    ''' Runs action; each dialog that opens meanwhile goes to the next handler given, the rest are
    ''' answered OK. Returns the dialogs that opened.
    ''' </summary>
    Public Function During(action As Action, ParamArray answers() As Action(Of Form)) As List(Of Dialog)
        Dim first = Shown.Count
        answerer.Start()
        handlers.Clear()
        For Each a In answers
            handlers.Enqueue(a)
        Next
        handlerFailure = Nothing
        seen.RemoveWhere(Function(f) Not f.Visible)
        action()
        handlers.Clear()
        If handlerFailure IsNot Nothing Then ExceptionDispatchInfo.Capture(handlerFailure).Throw()
        Return Shown.Skip(first).ToList()
    End Function

    ''' <summary>Answers a message box (or closes any other dialog) with the result given.</summary>
    Public Sub Reply(f As Form, result As DialogResult)
        f.DialogResult = result
        f.Close()
    End Sub

    Public Function Answer(result As DialogResult) As Action(Of Form)
        Return Sub(f) Reply(f, result)
    End Function

    ''' <summary>Types text into an InputBox and presses OK.</summary>
    Public Function Typing(text As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of TextBox)().Single().Text = text
                   f.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "OK").PerformClick()
               End Sub
    End Function

    ''' <summary>Types a file's path into the program's open-file dialog and presses Open.</summary>
    Public Function Choosing(file As String) As Action(Of Form)
        Return Sub(f)
                   Dim part = Function(name As String) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(MainForm.OpenFileDialog1)
                   ' Mono's file dialog lists its folder on another thread: pressing Open before that
                   ' is done can hang it.
                   Dim listed = DateTime.Now.AddMilliseconds(500)
                   Pump(Function() DateTime.Now > listed)
                   CType(part("fileNameComboBox"), ComboBox).Text = file
                   CType(part("openSaveButton"), Button).PerformClick()
               End Sub
    End Function

    ''' <summary>Processes window messages until the condition holds (the program's timers run meanwhile).</summary>
    Public Sub Pump(condition As Func(Of Boolean), Optional seconds As Integer = 10)
        Dim until = DateTime.Now.AddSeconds(seconds)
        Do Until condition()
            If DateTime.Now > until Then Throw New TimeoutException("condition not met")
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Presses a mouse button on a control, as a click on it does.</summary>
    Public Sub Press(c As Control, Optional button As MouseButtons = MouseButtons.Left)
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(c, {New MouseEventArgs(button, 1, 10, 10, 0)})
    End Sub

    ''' <summary>Reads a numbered module field such as v07 or C23.</summary>
    Public Function Slot(name As String) As Object
        Return GetType(mod_Main).GetField(name).GetValue(Nothing)
    End Function

    Public Sub SetSlot(name As String, value As Object)
        GetType(mod_Main).GetField(name).SetValue(Nothing, value)
    End Sub

    ''' <summary>Lays out the pyramid: every slot 1 to 23 empty but those given as slot, value pairs.</summary>
    Public Sub Lay(ParamArray slotValues() As Integer)
        For n = 1 To 23
            SetSlot("v" & n.ToString("00"), 0)
        Next
        For pair = 0 To slotValues.Length - 1 Step 2
            SetSlot("v" & slotValues(pair).ToString("00"), slotValues(pair + 1))
        Next
    End Sub

    ''' <summary>The card picture of a slot on the main window.</summary>
    Public Function Card(n As Integer) As PictureBox
        Return CType(MainForm.Controls("pic_Card_" & n.ToString("00")), PictureBox)
    End Function

    ''' <summary>Waits until the deal or the turned card has come to rest.</summary>
    Public Sub Settle()
        Pump(Function() Not MainForm.timer_Initial_FlipDeck.Enabled AndAlso Not MainForm.timer_Initial_SlideCard.Enabled AndAlso
                        Not MainForm.timer_Other_SlideCards.Enabled)
    End Sub

End Module
