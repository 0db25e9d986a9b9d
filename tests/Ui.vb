Option Strict On
Imports System.Configuration
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Xunit

' All forms live on the one UI thread below, and the dialog answerer is shared: tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>A modal prompt the harness saw: a MsgBox/MessageBox.Show, an InputBox, or a form shown with ShowDialog.</summary>
Public Class Prompt
    Public Kind As String        ' "MessageBox", "InputBox" or "Form"
    Public FormType As String
    Public Caption As String
    Public Message As String     ' the message box text; for other forms, their labels' texts
    Public Buttons As String()
    Public Answer As String      ' the button clicked, the DialogResult set, "handler" or "closed"
    Public Expected As Boolean   ' False: nothing queued matched it, so the harness dismissed it

    Public Overrides Function ToString() As String
        Return $"{If(Expected, "", "UNEXPECTED ")}{Kind} [{Caption}] ""{Message}"" ({String.Join("/", Buttons)}) -> {Answer}"
    End Function
End Class

''' <summary>
''' Drives WinForms in-process for tests: one STA UI thread for the whole run (<see cref="Run"/>), and a timer on it
''' that answers modal prompts (MsgBox, InputBox, MessageBox.Show, ShowDialog) from answers queued beforehand.
''' </summary>
Public NotInheritable Class Ui
    ''' <summary>How long one <see cref="Run"/> may take; a stuck dialog fails the test after this.</summary>
    Public Shared Timeout As TimeSpan = TimeSpan.FromSeconds(30)

    Private Class Expectation
        Public Text As String, Button As String, Input As String   ' for Answer
        Public FormName As String, Handler As Action(Of Form)      ' for OnForm
        Public Overrides Function ToString() As String
            Return If(Handler Is Nothing, $"Answer(""{Text}"", ""{Button}"")", $"OnForm({FormName})")
        End Function
    End Class

    Private Shared ReadOnly Gate As New Object()
    Private Shared ReadOnly Pending As New List(Of Expectation)()
    Private Shared ReadOnly SeenList As New List(Of Prompt)()
    Private Shared ReadOnly LoopErrors As New List(Of Exception)()
    Private Shared ReadOnly Busy As New HashSet(Of Form)()      ' dialogs being answered right now (UI thread only)
    Private Shared ReadOnly Answered As New Dictionary(Of Form, Date)()   ' when each dialog was last answered (UI thread only)
    Private Shared UiThread As Thread
    Private Shared Pump As Control
    Private Shared abandon As Boolean                           ' a Run timed out: close every modal form
    Private Shared stuck As ManualResetEventSlim                ' set when the action that timed out at last ends

    ' Not a Shared Sub New: the UI thread touches this class, so it would wait for the type initializer that waits for it.
    Private Shared Sub Start()
        Dim ready As New ManualResetEventSlim()
        UiThread = New Thread(
            Sub()
                AddHandler Application.ThreadException, Sub(s, e) Record(e.Exception)
                Pump = New Control()
                Pump.CreateControl()
                Dim unused = Pump.Handle
                Dim timer As New System.Windows.Forms.Timer() With {.Interval = 50}
                AddHandler timer.Tick, AddressOf Tick
                timer.Start()
                ready.Set()
                ' Mono fires Forms timers only inside a loop that has an ApplicationContext, so run one for good.
                ' The loop ends when the program calls Application.Exit, and an exception in a timer's Tick escapes it
                ' (a window message's goes to ThreadException): keep the exception for the test and loop again.
                Do
                    Try
                        Application.Run(New ApplicationContext())
                    Catch ex As Exception
                        Record(ex)
                    End Try
                Loop
            End Sub) With {.IsBackground = True, .Name = "UI"}
        UiThread.SetApartmentState(ApartmentState.STA)
        UiThread.Start()
        If Not ready.Wait(Timeout) Then Throw New TimeoutException("The UI thread did not start.")
    End Sub

    ' ---- running code on the UI thread ----

    ''' <summary>Runs <paramref name="action"/> on the UI thread, waits for it and rethrows what it threw.</summary>
    Public Shared Sub Run(action As Action)
        Run(Function()
                action()
                Return True
            End Function)
    End Sub

    ''' <summary>Runs <paramref name="func"/> on the UI thread and returns its result.</summary>
    Public Shared Function Run(Of T)(func As Func(Of T)) As T
        SyncLock Gate
            If UiThread Is Nothing Then Start()
        End SyncLock
        If Thread.CurrentThread Is UiThread Then Return func()
        If stuck IsNot Nothing AndAlso Not stuck.IsSet Then Throw New TimeoutException("The UI thread is still stuck in an earlier test's action.")
        Dim result As T = Nothing, failure As ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEventSlim()
        abandon = False
        Pump.BeginInvoke(New MethodInvoker(
            Sub()
                Try
                    result = func()
                Catch ex As Exception
                    failure = ExceptionDispatchInfo.Capture(ex)
                Finally
                    done.Set()
                End Try
            End Sub))
        If Not done.Wait(Timeout) Then
            abandon = True
            Dim freed = done.Wait(TimeSpan.FromSeconds(5))
            If Not freed Then stuck = done
            Throw New TimeoutException($"The UI action did not finish within {Timeout.TotalSeconds} s" &
                If(freed, " (its modal forms were closed).", " and is still stuck.") & Environment.NewLine & "Prompts seen:" & Environment.NewLine & Report())
        End If
        failure?.Throw()
        Dim loopError As Exception
        SyncLock Gate
            loopError = LoopErrors.FirstOrDefault()
            LoopErrors.Clear()
        End SyncLock
        If loopError IsNot Nothing Then ExceptionDispatchInfo.Capture(loopError).Throw()
        Return result
    End Function

    ''' <summary>Closes every open form and forgets queued answers and seen prompts. Call it at the start of each test.</summary>
    Public Shared Sub Reset()
        SyncLock Gate
            LoopErrors.Clear()   ' a previous test's leftovers must not fail this one
        End SyncLock
        Run(Sub()
                Answered.Clear()
                For Each f In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
                    f.Dispose()
                Next
                ' Mono drops hidden forms from OpenForms: dispose the programs' default instances (My.Forms) too.
                For Each asm In AppDomain.CurrentDomain.GetAssemblies().Where(Function(a) a.GetName().Name = "TalnoDor" OrElse a.GetName().Name = "CyvoBex")
                    Dim forms = asm.GetType(asm.GetName().Name & ".My.MyProject")?.GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic)?.GetValue(Nothing)
                    If forms Is Nothing Then Continue For
                    For Each field In forms.GetType().GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Where(Function(x) GetType(Form).IsAssignableFrom(x.FieldType))
                        TryCast(field.GetValue(forms), Form)?.Dispose()
                    Next
                Next
            End Sub)
        SyncLock Gate
            Pending.Clear()
            SeenList.Clear()
            LoopErrors.Clear()
        End SyncLock
    End Sub

    ' ---- answering modal prompts ----

    ''' <summary>
    ''' Queues the answer to a coming prompt whose caption or text contains <paramref name="expect"/> (ignoring case):
    ''' types <paramref name="input"/> into its text box, if given, then clicks the button whose text is
    ''' <paramref name="button"/> (or, without such a button, sets that DialogResult).
    ''' </summary>
    Public Shared Sub Answer(expect As String, Optional button As String = "OK", Optional input As String = Nothing)
        SyncLock Gate
            Pending.Add(New Expectation With {.Text = expect, .Button = button, .Input = input})
        End SyncLock
    End Sub

    ''' <summary>Queues a handler for the next form of type <typeparamref name="TForm"/> shown with ShowDialog.</summary>
    Public Shared Sub OnForm(Of TForm As Form)(handler As Action(Of TForm))
        OnForm(GetType(TForm).FullName, Sub(f) handler(DirectCast(f, TForm)))
    End Sub

    ''' <summary>Queues a handler for the next modal form whose type's Name or FullName is <paramref name="typeName"/>.</summary>
    Public Shared Sub OnForm(typeName As String, handler As Action(Of Form))
        SyncLock Gate
            Pending.Add(New Expectation With {.FormName = typeName, .Handler = handler})
        End SyncLock
    End Sub

    ''' <summary>Every prompt seen since the last <see cref="Reset"/>, in the order they appeared.</summary>
    Public Shared ReadOnly Property Seen As List(Of Prompt)
        Get
            SyncLock Gate
                Return SeenList.ToList()
            End SyncLock
        End Get
    End Property

    ''' <summary>Fails if a prompt appeared that no queued answer matched, or a queued answer was never used.</summary>
    Public Shared Sub AssertAllAnswered()
        SyncLock Gate
            If SeenList.Any(Function(p) Not p.Expected) OrElse Pending.Any() Then
                Throw New Xunit.Sdk.XunitException("Prompts seen:" & Environment.NewLine & Report() &
                    Environment.NewLine & "Never used: " & String.Join(", ", Pending))
            End If
        End SyncLock
    End Sub

    Private Shared Function Report() As String
        SyncLock Gate
            Return If(SeenList.Count = 0, "  (none)", String.Join(Environment.NewLine, SeenList.Select(Function(p) "  " & p.ToString())))
        End SyncLock
    End Function

    Private Shared Sub Record(ex As Exception)
        SyncLock Gate
            LoopErrors.Add(ex)
        End SyncLock
    End Sub

    ' Runs on the UI thread every 50 ms, also inside the modal loops of ShowDialog and MessageBox.
    Private Shared Sub Tick(sender As Object, e As EventArgs)
        Try
            Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(
                Function(f) f.Modal AndAlso f.Visible AndAlso Not f.IsDisposed)
            If dialog Is Nothing Then Return
            If abandon Then
                dialog.Dispose()
            ElseIf Answered.ContainsKey(dialog) AndAlso Date.Now - Answered(dialog) < TimeSpan.FromSeconds(If(dialog.DialogResult = DialogResult.None, 0.3, 3)) Then
                Return   ' give a dialog that was just answered time to close before it counts as a new prompt
            ElseIf Busy.Add(dialog) Then
                ' Answer after this Tick returns: the answer may open a nested modal loop, and Mono won't re-enter a busy timer.
                Pump.BeginInvoke(New MethodInvoker(Sub() Respond(dialog)))
            End If
        Catch ex As Exception
            Record(ex)
        End Try
    End Sub

    Private Shared Sub Respond(dialog As Form)
        Try
            Dim p = Describe(dialog)
            Dim match As Expectation
            SyncLock Gate
                match = Pending.FirstOrDefault(Function(x) Matches(x, dialog, p))
                Pending.Remove(match)
                p.Expected = match IsNot Nothing
                SeenList.Add(p)
            End SyncLock
            If match Is Nothing Then
                Dim button = {"Cancel", "No", "OK"}.FirstOrDefault(Function(b) FindButton(dialog, b) IsNot Nothing)
                p.Answer = If(button, "closed")
                If button Is Nothing Then dialog.Close() Else Press(dialog, button)
            ElseIf match.Handler IsNot Nothing Then
                p.Answer = "handler"
                match.Handler(dialog)
            Else
                If match.Input IsNot Nothing Then
                    Dim box = All(Of TextBox)(dialog).FirstOrDefault()
                    If box Is Nothing Then Throw New InvalidOperationException($"No text box for input ""{match.Input}"" on {p}.")
                    box.Text = match.Input
                End If
                p.Answer = match.Button
                Press(dialog, match.Button)
            End If
        Catch ex As Exception
            Record(ex)
            dialog.Close()
        Finally
            Busy.Remove(dialog)    ' a dialog still open after its answer counts as a new prompt shortly after
            Answered(dialog) = Date.Now
        End Try
    End Sub

    Private Shared Function Matches(x As Expectation, f As Form, p As Prompt) As Boolean
        If x.Handler IsNot Nothing Then Return x.FormName = f.GetType().Name OrElse x.FormName = f.GetType().FullName
        Return (p.Caption & vbLf & p.Message).IndexOf(x.Text, StringComparison.OrdinalIgnoreCase) >= 0
    End Function

    Private Shared Function Describe(f As Form) As Prompt
        Dim p As New Prompt With {.FormType = f.GetType().FullName, .Caption = f.Text,
            .Buttons = All(Of ButtonBase)(f).Select(Function(b) b.Text).ToArray(),
            .Message = String.Join(vbLf, All(Of Label)(f).Select(Function(l) l.Text))}
        ' Mono's MessageBox form paints its text itself, from a private field.
        Dim text = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        If text IsNot Nothing Then
            p.Kind = "MessageBox"
            p.Message = CStr(text.GetValue(f))
        ElseIf f.GetType() Is GetType(Form) AndAlso All(Of TextBox)(f).Any() Then
            p.Kind = "InputBox"   ' Microsoft.VisualBasic's InputBox is a plain Form with a Label, a TextBox, OK and Cancel
        Else
            p.Kind = "Form"
        End If
        Return p
    End Function

    Private Shared Function FindButton(root As Control, text As String) As ButtonBase
        Return All(Of ButtonBase)(root).FirstOrDefault(
            Function(b) String.Equals(b.Text.Replace("&", ""), text, StringComparison.OrdinalIgnoreCase))
    End Function

    Private Shared Sub Press(f As Form, button As String)
        Dim b = TryCast(FindButton(f, button), IButtonControl)
        Dim result As DialogResult
        If b IsNot Nothing Then
            b.PerformClick()
        ElseIf [Enum].TryParse(button, True, result) Then
            f.DialogResult = result
        Else
            Throw New InvalidOperationException($"No button ""{button}"" on {f.GetType().Name} [{f.Text}].")
        End If
    End Sub

    ' ---- finding controls, reflection ----

    ''' <summary>All controls of type <typeparamref name="T"/> under <paramref name="root"/>, depth first.</summary>
    Public Shared Function All(Of T As Control)(root As Control) As IEnumerable(Of T)
        Return root.Controls.Cast(Of Control)().SelectMany(
            Function(c) If(TypeOf c Is T, {DirectCast(c, T)}, Array.Empty(Of T)()).Concat(All(Of T)(c)))
    End Function

    ''' <summary>The control named <paramref name="name"/> anywhere under <paramref name="root"/>; throws if there is none.</summary>
    Public Shared Function Find(Of T As Control)(root As Control, name As String) As T
        Return Run(Function()
                       Dim found = All(Of T)(root).FirstOrDefault(Function(c) c.Name = name)
                       If found Is Nothing Then Throw New ArgumentException($"No {GetType(T).Name} named ""{name}"" in {root.Name}.")
                       Return found
                   End Function)
    End Function

    ''' <summary>Clicks the button named <paramref name="name"/> in <paramref name="root"/> on the UI thread (the form must be shown).</summary>
    Public Shared Sub Click(root As Control, name As String)
        Run(Sub()
                Dim b = Find(Of Button)(root, name)
                If Not b.CanSelect Then Throw New InvalidOperationException($"Button {name} is hidden or disabled, so a click would do nothing.")
                b.PerformClick()
            End Sub)
    End Sub

    ''' <summary>
    ''' Double-clicks a grid's cell as the mouse does: the cell is selected and so shown, the pointer moves onto it and
    ''' the grid gets a double-click's button messages (down, up, double-click, up), from which Mono raises its events.
    ''' </summary>
    Public Shared Sub DoubleClickCell(grid As DataGridView, row As Integer, column As Integer)
        Run(Sub()
                grid.CurrentCell = grid.Rows(row).Cells(column)   ' scrolls it into view
                Dim cell = grid.GetCellDisplayRectangle(column, row, False)
                If cell.IsEmpty Then Throw New InvalidOperationException($"Cell ({row}, {column}) of {grid.Name} is not shown.")
                Dim x = cell.X + cell.Width \ 2, y = cell.Y + cell.Height \ 2
                Cursor.Position = grid.PointToScreen(New Point(x, y))
                Dim wndProc = GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic)
                For Each message In {&H201, &H202, &H203, &H202}   ' WM_LBUTTONDOWN, WM_LBUTTONUP, WM_LBUTTONDBLCLK, WM_LBUTTONUP
                    wndProc.Invoke(grid, {Windows.Forms.Message.Create(grid.Handle, message, New IntPtr(If(message = &H202, 0, 1)), New IntPtr(y << 16 Or x))})
                Next
            End Sub)
    End Sub

    Private Const AnyMember As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly

    Private Shared Function Hierarchy(target As Object) As IEnumerable(Of Type)
        Dim types As New List(Of Type)()
        Dim t = If(TypeOf target Is Type, DirectCast(target, Type), target.GetType())
        While t IsNot Nothing
            types.Add(t)
            t = t.BaseType
        End While
        Return types
    End Function

    ''' <summary>Calls a method of any visibility on the UI thread; <paramref name="target"/> may be a Type for a Shared method.</summary>
    Public Shared Function CallPrivate(target As Object, method As String, ParamArray args As Object()) As Object
        Dim m = Hierarchy(target).SelectMany(Function(t) t.GetMethods(AnyMember)).FirstOrDefault(
            Function(x) x.Name = method AndAlso x.GetParameters().Length = args.Length)
        If m Is Nothing Then Throw New MissingMethodException(target.GetType().Name, method)
        Return Run(Function()
                       Try
                           Return m.Invoke(If(m.IsStatic, Nothing, target), args)
                       Catch ex As TargetInvocationException
                           ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
                           Throw
                       End Try
                   End Function)
    End Function

    ''' <summary>Reads a field (or, failing that, a property such as a WithEvents control) of any visibility, on the UI thread.</summary>
    Public Shared Function GetField(target As Object, name As String) As Object
        Return Run(Function() Member(target, name, Nothing, False))
    End Function

    ''' <summary>Writes a field (or property) of any visibility, on the UI thread.</summary>
    Public Shared Sub SetField(target As Object, name As String, value As Object)
        Run(Function() Member(target, name, value, True))
    End Sub

    Private Shared Function Member(target As Object, name As String, value As Object, write As Boolean) As Object
        Dim instance = If(TypeOf target Is Type, Nothing, target)
        For Each t In Hierarchy(target)
            Dim f = t.GetField(name, AnyMember)
            If f IsNot Nothing Then
                If write Then f.SetValue(instance, value)
                Return f.GetValue(instance)
            End If
            Dim p = t.GetProperty(name, AnyMember)
            If p IsNot Nothing Then
                If write Then p.SetValue(instance, value)
                Return p.GetValue(instance)
            End If
        Next
        Throw New MissingMemberException(target.GetType().Name, name)
    End Function

    ' <Root>.My.<name>, e.g. TalnoDor.My.MySettings (the programs' root namespace is their assembly name).
    Private Shared Function MyType(asm As Assembly, name As String) As Type
        Return If(asm.GetType(asm.GetName().Name & ".My." & name),
                  asm.GetTypes().First(Function(x) x.FullName = "My." & name OrElse x.FullName.EndsWith(".My." & name)))
    End Function

    ''' <summary>
    ''' The program's default instance of <typeparamref name="TForm"/> (what its own code calls plain <c>POS</c>,
    ''' i.e. My.Forms.POS), made on the UI thread: My.Forms is per thread, so only the UI thread's instances are the program's.
    ''' </summary>
    Public Shared Function MyForm(Of TForm As Form)() As TForm
        Return Run(Function()
                       Dim forms = MyType(GetType(TForm).Assembly, "MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Nothing)
                       Return DirectCast(forms.GetType().GetProperty(GetType(TForm).Name).GetValue(forms), TForm)
                   End Function)
    End Function

    ''' <summary>The program's My.Settings (the Friend class &lt;root&gt;.My.MySettings) in the loaded assembly <paramref name="assemblyName"/>.</summary>
    Public Shared Function Settings(assemblyName As String) As ApplicationSettingsBase
        Dim asm = AppDomain.CurrentDomain.GetAssemblies().FirstOrDefault(Function(a) a.GetName().Name = assemblyName)
        If asm Is Nothing Then asm = Assembly.Load(assemblyName)
        ' Made on the UI thread: the first use of My.Settings joins its save to that thread's My.Application shutdown.
        Return Run(Function() DirectCast(MyType(asm, "MySettings").GetProperty("Default", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Nothing), ApplicationSettingsBase))
    End Function

    Public Shared Function Setting(assemblyName As String, name As String) As Object
        Return Settings(assemblyName)(name)
    End Function

    Public Shared Sub SetSetting(assemblyName As String, name As String, value As Object)
        Settings(assemblyName)(name) = value
    End Sub
End Class
