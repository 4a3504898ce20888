Imports System.Reflection
Imports Microsoft.Win32

''' <summary>
''' Test helper shared by the parts' test projects: a fresh Mono registry for each test, and
''' answers for the modal dialogs (message boxes and forms) that a job opens, given in order.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Private ReadOnly answers As New Queue(Of Action(Of Form))
    Private ReadOnly seen As New HashSet(Of Form)
    Private WithEvents poll As New Timer()
    ''' <summary>Title and text of every modal dialog seen, in order.</summary>
    Public ReadOnly Shown As New List(Of String)
    Private failed As Exception

    ''' <summary>Exceptions that reached the message loop (Mono would otherwise end the program).</summary>
    Public Shared ReadOnly Errors As New List(Of Exception)

    Shared Sub New()
        AddHandler Application.ThreadException, Sub(s, e) Errors.Add(e.Exception)
    End Sub

    Public Sub New(ParamArray replies() As Action(Of Form))
        For Each f As Form In Application.OpenForms
            seen.Add(f)
        Next
        For Each a In replies
            answers.Enqueue(a)
        Next
        poll.Interval = 30
        poll.Start()
    End Sub

    Private Sub poll_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles poll.Tick
        ' Only the topmost form is answered: a form whose Load opens a message box waits its turn.
        Dim f = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Visible)
        If f Is Nothing OrElse seen.Contains(f) OrElse Not f.Modal Then Exit Sub
        seen.Add(f)
        Shown.Add(Describe(f))
        Dim reply As Action(Of Form) = If(answers.Count > 0, answers.Dequeue(), Sub(x) x.Close())
        f.BeginInvoke(New Action(Sub()
                                     Try
                                         reply(f)
                                     Catch ex As Exception
                                         Shown.Add("error: " & ex.ToString())
                                         ' Closed, so that the job that opened it returns; Dispose then fails the test.
                                         failed = ex
                                         f.Close()
                                     End Try
                                 End Sub))
    End Sub

    ''' <summary>The title, then the message of a message box or the texts of a form's labels.</summary>
    Public Shared Function Describe(ByVal f As Form) As String
        Dim msg = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        If msg IsNot Nothing Then Return f.Text & ": " & CStr(msg.GetValue(f))
        Return f.Text & ": " & String.Join(" | ", AllControls(f).OfType(Of Label)().Select(Function(l) l.Text))
    End Function

    Public Shared Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>Clicks the button or menu item with this text.</summary>
    Public Shared Function Press(ByVal text As String) As Action(Of Form)
        Return Sub(f)
                   Dim b = AllControls(f).OfType(Of Button)().FirstOrDefault(Function(x) x.Text.Replace("&", "") = text)
                   If b IsNot Nothing Then
                       b.PerformClick()
                   Else
                       FindMenu(f.Menu.MenuItems, text).PerformClick()
                   End If
               End Sub
    End Function

    ''' <summary>Runs a step on the dialog (filling it in), then presses the button or menu item.</summary>
    Public Shared Function Fill(ByVal fillin As Action(Of Form), Optional ByVal text As String = Nothing) As Action(Of Form)
        Return Sub(f)
                   fillin(f)
                   If text IsNot Nothing Then Press(text)(f) Else f.Close()
               End Sub
    End Function

    Public Shared Function FindMenu(ByVal items As Menu.MenuItemCollection, ByVal text As String) As MenuItem
        For Each m As MenuItem In items
            If m.Text.Replace("&", "") = text Then Return m
            Dim found = FindMenu(m.MenuItems, text)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>Clicks a control that has no PerformClick (a picture or a label).</summary>
    Public Shared Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Types into a field as a user does: focus first, so the field left behind is validated.</summary>
    Public Shared Sub Type(ByVal field As Control, ByVal text As String)
        field.Focus()
        field.Text = text
    End Sub

    ''' <summary>Lets queued events and timers run for a while.</summary>
    Public Shared Sub Pump(Optional ByVal ms As Integer = 200)
        Dim until = DateTime.Now.AddMilliseconds(ms)
        Do While DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>
    ''' Points Mono's registry (machine and user stores) at a new empty folder, so each test starts
    ''' from a registry of its own. Mono caches its stores and keys in KeyHandler.
    ''' </summary>
    Public Shared Function FreshRegistry() As String
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "reg-" & Guid.NewGuid().ToString("N"))
        Dim kh = GetType(Registry).Assembly.GetType("Microsoft.Win32.KeyHandler")
        Dim flags = BindingFlags.Static Or BindingFlags.NonPublic
        kh.GetField("machine_store", flags).SetValue(Nothing, IO.Path.Combine(dir, "machine"))
        kh.GetField("user_store", flags).SetValue(Nothing, IO.Path.Combine(dir, "user"))
        CType(kh.GetField("key_to_handler", flags).GetValue(Nothing), Hashtable).Clear()
        CType(kh.GetField("dir_to_handler", flags).GetValue(Nothing), Hashtable).Clear()
        Return dir
    End Function

    ''' <summary>
    ''' Points xdg-open's browser at a script that records the link it is given; Opened then waits
    ''' for it and returns it.
    ''' </summary>
    Public Shared Function Browser() As String
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "browser-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Dim script = IO.Path.Combine(dir, "browser")
        IO.File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo ""$1"" > """ & dir & "/part"" && mv """ & dir & "/part"" """ & dir & "/url""" & vbLf)
        Environment.SetEnvironmentVariable("BROWSER", "/bin/sh " & script)
        Return IO.Path.Combine(dir, "url")
    End Function

    Public Shared Function Opened(ByVal record As String) As String
        Dim until = DateTime.Now.AddSeconds(10)
        Do Until IO.File.Exists(record) OrElse DateTime.Now > until
            Pump(50)
        Loop
        Return If(IO.File.Exists(record), IO.File.ReadAllText(record).Trim(), Nothing)
    End Function

    ''' <summary>Queues a window message for a control, as the display delivers input.</summary>
    Public Shared Sub Post(ByVal c As Control, ByVal message As Integer, ByVal wparam As Integer, ByVal lparam As Integer)
        Dim xplat = GetType(Control).Assembly.GetType("System.Windows.Forms.XplatUI")
        Dim msg = xplat.Assembly.GetType("System.Windows.Forms.Msg")
        Dim postmessage = xplat.GetMethod("PostMessage", BindingFlags.Static Or BindingFlags.NonPublic, Nothing, {GetType(IntPtr), msg, GetType(IntPtr), GetType(IntPtr)}, Nothing)
        postmessage.Invoke(Nothing, {c.Handle, [Enum].ToObject(msg, message), New IntPtr(wparam), New IntPtr(lparam)})
    End Sub

    ''' <summary>A key press on the control, through the message queue.</summary>
    Public Shared Sub Key(ByVal c As Control, ByVal k As Keys)
        Post(c, &H100, k, 0)
        Post(c, &H101, k, 0)
        Pump(50)
    End Sub

    ''' <summary>A click (or double click) of the left or right button at a point of the control, through the message queue.</summary>
    Public Shared Sub Mouse(ByVal c As Control, ByVal at As Point, Optional ByVal right As Boolean = False, Optional ByVal twice As Boolean = False)
        Dim down = If(right, &H204, &H201)
        Cursor.Position = c.PointToScreen(at)
        Post(c, &H200, 0, at.Y << 16 Or at.X)
        For Each message In If(twice, {down, down + 1, down + 2, down + 1}, {down, down + 1})
            Post(c, message, If(message = down + 1, 0, If(right, 2, 1)), at.Y << 16 Or at.X)
        Next
        Pump(100)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        poll.Stop()
        poll.Dispose()
        If failed IsNot Nothing Then Throw New Exception("A dialog's reply failed.", failed)
    End Sub
End Class
