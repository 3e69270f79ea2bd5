' Test helper shared by both programs' tests: runs every test body on one long-lived UI thread
' (My.Forms default instances live per thread) and answers the program's modal dialogs and
' message boxes the way a person would, by clicking or typing into them.
Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

Public Module Ui
    Private ReadOnly Gate As New Object
    Private Work As New BlockingCollection(Of Action)
    Private UiThread As Thread
    Private WithEvents Clock As System.Windows.Forms.Timer
    Private ReadOnly Answers As New List(Of KeyValuePair(Of String, Action(Of Form)))
    Private ReadOnly Seen As New HashSet(Of Form)
    Private ReadOnly Known As New List(Of Form)
    Private ReadOnly Hooked As New HashSet(Of Form)
    Private ReadOnly Problems As New List(Of String)
    ''' <summary>Title and text of every message box the program showed in the running test.</summary>
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>Runs body on the UI thread; fails on its exception or on a dialog nobody answered.</summary>
    Public Sub Run(body As Action)
        SyncLock Gate
            If UiThread Is Nothing Then
                UiThread = New Thread(AddressOf Pump) With {.IsBackground = True}
                UiThread.SetApartmentState(ApartmentState.STA)
                UiThread.Start()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        Dim queue As BlockingCollection(Of Action)
        SyncLock Gate
            queue = Work
        End SyncLock
        queue.Add(Sub()
                     Answers.Clear() : Messages.Clear() : Problems.Clear() : Seen.Clear() : Hooked.Clear()
                     Dim home As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
                     Try
                         body()
                     Catch ex As Exception
                         failure = ex
                     End Try
                     ' Every window is disposed here, the dialogs before their owners: Mono's
                     ' finalizer crashes on an owned form that was left undisposed.
                     Known.AddRange(Application.OpenForms.Cast(Of Form)())
                     For Each f As Form In Known.AsEnumerable().Reverse().Distinct().ToList()
                         Try : f.Dispose() : Catch : End Try
                     Next
                     Known.Clear()
                     ' Mono's file dialogs can hang making thumbnails of pictures in the folder they show.
                     For Each picture In Directory.GetFiles(home).Where(Function(n) {".bmp", ".png", ".jpg", ".gif"}.Contains(Path.GetExtension(n).ToLower()))
                         File.Delete(picture)
                     Next
                     ' Application.Exit (the programs' quit) leaves a quit message that would end
                     ' the next test's dialogs at once.
                     Application.DoEvents()
                     done.Set()
                 End Sub)
        If Not done.Wait(TimeSpan.FromSeconds(90)) Then
            ' The hung thread is left behind; the next test gets a new UI thread.
            SyncLock Gate
                Work = New BlockingCollection(Of Action)
                UiThread = Nothing
            End SyncLock
            Throw New TimeoutException("UI test hangs; windows: " & String.Join(", ", Known.Select(Function(f) f.GetType().Name & " '" & f.Text & "'")))
        End If
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
        If Problems.Count > 0 Then Throw New Exception(String.Join(vbLf, Problems))
    End Sub

    Private Sub Pump()
        Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Thread.CurrentThread.CurrentUICulture = Thread.CurrentThread.CurrentCulture
        Clock = New System.Windows.Forms.Timer With {.Interval = 40}
        Clock.Start()
        Dim queue As BlockingCollection(Of Action)
        SyncLock Gate
            queue = Work
        End SyncLock
        For Each a In queue.GetConsumingEnumerable()
            a()
        Next
    End Sub

    ''' <summary>When a modal window whose type name, title or text holds key shows, act on it.</summary>
    Public Sub Answer(key As String, act As Action(Of Form))
        Answers.Add(New KeyValuePair(Of String, Action(Of Form))(key, act))
    End Sub

    ''' <summary>Answers the message box or dialog holding key with the given button.</summary>
    Public Sub Answer(key As String, result As DialogResult)
        Answer(key, Sub(f) f.DialogResult = result)
    End Sub

    Private Sub Clock_Tick(sender As Object, e As EventArgs) Handles Clock.Tick
        ' Mono shows a common dialog (print, folder …) in the same window each time: once hidden,
        ' it counts as new again.
        Seen.RemoveWhere(Function(x) x.IsDisposed OrElse Not x.Visible)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not Known.Contains(f) Then Known.Add(f)
            If Not f.Modal OrElse Not f.Visible OrElse Seen.Contains(f) Then Continue For
            Seen.Add(f)
            ' A default instance may show again before the next tick: hiding makes it new again.
            If Hooked.Add(f) Then AddHandler f.VisibleChanged, Sub(w, a) If Not CType(w, Form).Visible Then Seen.Remove(CType(w, Form))
            Dim text As String = TextOf(f)
            If f.GetType().Name = "MessageBoxForm" Then Messages.Add(text)
            Dim i As Integer = Answers.FindIndex(Function(a) f.GetType().Name = a.Key OrElse text.Contains(a.Key))
            If i < 0 Then
                Problems.Add("Unanswered window: " & f.GetType().Name & ": " & text)
                f.DialogResult = DialogResult.Cancel
                Continue For
            End If
            Dim act As Action(Of Form) = Answers(i).Value
            Answers.RemoveAt(i)
            ' Posted, not run here: Mono's timer does not tick again until this handler returns,
            ' and the answer may open the next dialog.
            f.BeginInvoke(New Action(Sub()
                                         Try
                                             act(f)
                                         Catch ex As Exception
                                             Problems.Add("Answer to " & text & " failed: " & ex.ToString())
                                             f.DialogResult = DialogResult.Cancel
                                         End Try
                                     End Sub))
        Next
    End Sub

    ''' <summary>Title plus the message of a message box (Mono keeps it in a private field).</summary>
    Public Function TextOf(f As Form) As String
        Dim text As String = f.Text
        For Each fi In f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic)
            If fi.FieldType Is GetType(String) Then text &= " | " & CStr(fi.GetValue(f))
        Next
        Return text
    End Function

    ''' <summary>Types text into a control key by key, through its own key events.</summary>
    Public Sub Type(c As Control, text As String)
        c.Focus()
        For Each ch As Char In text
            Dim down As New KeyEventArgs(KeyOf(ch))
            Raise(c, "OnKeyDown", down)
            If down.SuppressKeyPress Then Continue For
            ' As the message loop does, the form's mnemonics get the character unless the control wants it.
            Dim msg As Message = Message.Create(c.Handle, &H102, New IntPtr(AscW(ch)), IntPtr.Zero)
            If c.PreProcessControlMessage(msg) = PreProcessControlState.MessageProcessed Then Continue For
            Dim press As New KeyPressEventArgs(ch)
            Raise(c, "OnKeyPress", press)
            If press.Handled OrElse press.KeyChar = ChrW(0) Then Continue For
            If TypeOf c Is TextBoxBase Then
                CType(c, TextBoxBase).SelectedText = press.KeyChar
            Else
                c.Text &= press.KeyChar
            End If
        Next
    End Sub

    ''' <summary>Presses one key (Enter, Delete …) on a control.</summary>
    Public Sub Press(c As Control, key As Keys)
        Raise(c, "OnKeyDown", New KeyEventArgs(key))
        If key = Keys.Enter Then Raise(c, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
    End Sub

    ''' <summary>Leaves a control as a person does by moving on (its Leave/LostFocus/Validating run).</summary>
    Public Sub Leave(c As Control)
        Raise(c, "OnLeave", EventArgs.Empty)
        Raise(c, "OnLostFocus", EventArgs.Empty)
        Raise(c, "OnValidating", New System.ComponentModel.CancelEventArgs())
        Raise(c, "OnValidated", EventArgs.Empty)
    End Sub

    Private Function KeyOf(ch As Char) As Keys
        If Char.IsLetter(ch) AndAlso Asc(Char.ToUpper(ch)) < 91 Then Return CType(Asc(Char.ToUpper(ch)), Keys)
        If Char.IsDigit(ch) Then Return CType(Asc(ch), Keys)
        Select Case ch
            Case ","c : Return Keys.Oemcomma
            Case "."c : Return Keys.OemPeriod
            Case "-"c : Return Keys.OemMinus
            Case " "c : Return Keys.Space
        End Select
        Return Keys.None
    End Function

    ''' <summary>Calls a control's protected On... method, as the window system does for an event.</summary>
    Public Sub Raise(c As Control, method As String, args As EventArgs)
        c.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {args.GetType()}, Nothing).Invoke(c, {args})
    End Sub

    ''' <summary>A left mouse click at (x, y): MouseDown, Click (check boxes toggle), MouseClick, MouseUp.</summary>
    Public Sub Click(c As Control, Optional x As Integer = 3, Optional y As Integer = 3)
        Dim m As New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)
        Raise(c, "OnMouseDown", m)
        Raise(c, "OnClick", EventArgs.Empty)
        Raise(c, "OnMouseClick", m)
        Raise(c, "OnMouseUp", m)
    End Sub

    ''' <summary>Answers the next print preview: check runs while it is open, then its pages are
    ''' rendered (at least one), their count goes into pages, their picture sizes into sizes, and it is closed.</summary>
    Public Sub AnswerPreview(Optional pages As List(Of Integer) = Nothing, Optional check As Action = Nothing, Optional sizes As List(Of Drawing.Size) = Nothing)
        Answer("PrintPreviewDialog", Sub(f)
                                         If check IsNot Nothing Then check()
                                         Dim doc = CType(f, PrintPreviewDialog).Document
                                         Dim pc As New Drawing.Printing.PreviewPrintController()
                                         doc.PrintController = pc
                                         doc.Print()
                                         If pc.GetPreviewPageInfo().Length = 0 Then Throw New Exception("The print preview holds no page")
                                         If pages IsNot Nothing Then pages.Add(pc.GetPreviewPageInfo().Length)
                                         If sizes IsNot Nothing Then sizes.AddRange(pc.GetPreviewPageInfo().Select(Function(p) p.Image.Size))
                                         f.Close()
                                     End Sub)
    End Sub

    ''' <summary>The control named name anywhere on form f.</summary>
    Public Function Find(Of T As Control)(f As Control, name As String) As T
        Return CType(f.Controls.Find(name, True).First(), T)
    End Function

    ''' <summary>A fresh, empty data folder under $HOME for one test.</summary>
    Public Function FreshFolder(name As String) As String
        Dim dir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), name)
        ' Some windows make the data folder the current one; Mono's file dialogs hang once it is gone.
        Environment.CurrentDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Return dir
    End Function

    ''' <summary>Lets go of the windows the running test has shown: Ui neither keeps nor disposes
    ''' them any more, so only the program holds them, as in a run without Ui.</summary>
    Public Sub Forget()
        Known.Clear() : Hooked.Clear() : Seen.Clear()
    End Sub
End Module
