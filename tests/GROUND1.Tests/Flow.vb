Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one STA thread, as a user would, and takes the steps of a test in
''' turn: each step waits until the window in front matches it. A message box that comes to the
''' front and is not the next step fails the test. When the steps are done, every open window is
''' closed, so the program's own modal chain unwinds.
''' </summary>
Public Class Flow
    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly Steps As New Queue(Of KeyValuePair(Of String, Action(Of Form)))
    Private Failure As String
    Private Done As Boolean
    Private ReadOnly Watch As New Stopwatch()
    ' The window in front at the last tick, and whether a step waits for its timer to run.
    Private Candidate As Form
    Private Pending As Boolean
    ' Every window seen, disposed on the UI thread at the end: Mono's finalizer cannot dispose an
    ' owned form without failing and ending the run.
    Private ReadOnly Known As New HashSet(Of Form)

    ''' <summary>A blank working file, no registry key and the module's state flags of a fresh start.</summary>
    Public Shared Sub Fresh()
        FileClose()
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\Talvenor\GROUND1", False)
        IO.File.WriteAllBytes(Working, New Byte(128 * 1100 - 1) {})
        NEWF = 0 : NEW1 = 0 : NEW2 = 0 : NEW3 = 0 : NEW5 = 0
        FilenameDir = ""
        Array.Clear(ConditionTable, 0, ConditionTable.Length)
    End Sub

    ''' <summary>A trial started on the day given, as the login stores it.</summary>
    Public Shared Sub Trial(started As Date)
        Dim key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Talvenor\GROUND1")
        key.SetValue("Key01", Text.Encoding.Unicode.GetBytes(started.ToString("yyyyMMdd")))
        key.SetValue("Key02", Text.Encoding.Unicode.GetBytes(started.AddDays(30).ToString("yyyyMMdd")))
        key.Close()
    End Sub

    Public Shared ReadOnly Property Working As String
        Get
            Return IO.Path.Combine(Application.StartupPath, "GROUND1DAT.GRR")
        End Get
    End Property

    Public Shared Function TempFile(name As String) As String
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "ground1-tests")
        IO.Directory.CreateDirectory(dir)
        Dim p As String = IO.Path.Combine(dir, name)
        If IO.File.Exists(p) Then IO.File.Delete(p)
        Return p
    End Function

    ''' <summary>When the front window's text or type holds key, run act on it.</summary>
    Public Function [On](key As String, act As Action(Of Form)) As Flow
        Steps.Enqueue(New KeyValuePair(Of String, Action(Of Form))(key, act))
        Return Me
    End Function

    ''' <summary>Answers the message box whose text holds key with the button of that result.</summary>
    Public Function Answer(key As String, Optional result As DialogResult = DialogResult.OK) As Flow
        Return [On](key, Sub(f) Press(f, result))
    End Function

    ''' <summary>Types text into an input box whose prompt holds key and presses OK.</summary>
    Public Function Type(key As String, text As String) As Flow
        Return [On](key, Sub(f) TypeInto(f, text))
    End Function

    Public Shared Sub TypeInto(f As Form, text As String)
        AllControls(f).OfType(Of TextBox)().First().Text = text
        Press(f, DialogResult.OK)
    End Sub

    Public Shared Sub Press(f As Form, result As DialogResult)
        ' Mono's message box gives its No button the Cancel result too, so the label decides.
        Dim word As String = If(result = DialogResult.Yes, "Yes", If(result = DialogResult.No, "No", If(result = DialogResult.Cancel, "Cancel", "OK")))
        Dim buttons = AllControls(f).OfType(Of Button)()
        Dim b = If(buttons.FirstOrDefault(Function(x) x.Text.Replace("&", "") = word), buttons.First(Function(x) x.DialogResult = result))
        b.PerformClick()
    End Sub

    Public Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    Public Shared Function Find(Of T As Control)(f As Control, name As String) As T
        Return AllControls(f).OfType(Of T)().First(Function(x) x.Name = name)
    End Function

    Private Shared Function IsDialog(f As Form) As Boolean
        Return f.GetType().Name = "MessageBoxForm"
    End Function

    Private Shared Function Describe(f As Form) As String
        If IsDialog(f) Then
            Return CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
        End If
        Return f.GetType().Name & ":" & f.Text & ":" & String.Join(" ", AllControls(f).OfType(Of Label)().Select(Function(x) x.Text))
    End Function

    Private Function Front() As Form
        Known.UnionWith(Application.OpenForms.Cast(Of Form)())
        Return Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible AndAlso Not f.IsDisposed)
    End Function

    Private Sub Tick(sender As Object, e As EventArgs)
        If Done Then Exit Sub
        Dim f As Form = Front()
        If Watch.Elapsed.TotalSeconds > 60 Then
            Failure = "timed out"
            Done = True
            CloseAll()
        End If
        If f Is Nothing OrElse Done OrElse Pending Then Exit Sub
        ' A window is taken once it has stayed in front for a tick: Mono shows a modal form, and
        ' runs timers, before the form's own loop has started.
        If f IsNot Candidate Then
            Candidate = f
            Exit Sub
        End If
        Dim text As String = Describe(f)
        If Environment.GetEnvironmentVariable("GROUND1_TRACE") IsNot Nothing Then Console.Error.WriteLine("front: " & text.Substring(0, Math.Min(60, text.Length)) & " | awaiting: " & If(Steps.Count > 0, Steps.Peek().Key, "-"))
        If Steps.Count = 0 Then
            Done = True
            CloseAll()
            Exit Sub
        End If
        Dim [step] = Steps.Peek()
        If text.Contains([step].Key) Then
            Pending = True
            ' Mono does not tick a timer again while its handler runs, so each step runs from a
            ' timer of its own and this one goes on answering the dialogs that the step raises.
            Dim once As New Windows.Forms.Timer With {.Interval = 1}
            AddHandler once.Tick,
                Sub()
                    once.Stop()
                    Pending = False
                    ' A window that left the front before its step ran is waited for again.
                    If Not f.Visible Then Exit Sub
                    Steps.Dequeue()
                    Seen.Add(text)
                    If Environment.GetEnvironmentVariable("GROUND1_TRACE") IsNot Nothing Then Console.Error.WriteLine("step: " & [step].Key)
                    Try
                        [step].Value.Invoke(f)
                    Catch ex As Exception
                        Failure = "step """ & [step].Key & """: " & ex.ToString()
                        Done = True
                        CloseAll()
                    End Try
                End Sub
            once.Start()
        ElseIf IsDialog(f) Then
            Seen.Add(text)
            Failure = "unexpected message """ & text & """ while waiting for """ & [step].Key & """"
            Done = True
            CloseAll()
        End If
    End Sub

    Private Shared Sub CloseAll()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
            If Not f.IsDisposed Then
                f.DialogResult = DialogResult.Cancel
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>Starts the program's code on the UI thread and takes the steps; fails on what is left.</summary>
    Public Sub Run(start As Action)
        Dim t As New Thread(
            Sub()
                Dim timer As New Windows.Forms.Timer With {.Interval = 40}
                AddHandler timer.Tick, AddressOf Tick
                timer.Start()
                Watch.Start()
                Try
                    start()
                    While Not Done AndAlso Watch.Elapsed.TotalSeconds < 60
                        Application.DoEvents()
                        Thread.Sleep(10)
                    End While
                Catch ex As Exception
                    If Failure Is Nothing Then Failure = ex.ToString()
                End Try
                If Not Done AndAlso Failure Is Nothing Then Failure = "timed out"
                Done = True
                timer.Stop()
                CloseAll()
                Application.DoEvents()
                For Each f In Known
                    If Not f.IsDisposed Then f.Dispose()
                Next
            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        If Not t.Join(TimeSpan.FromSeconds(90)) Then Failure = "hung on a window the steps do not reach"
        If Failure IsNot Nothing OrElse Steps.Count > 0 Then
            Throw New Xunit.Sdk.XunitException(If(Failure, "steps left: " & String.Join(", ", Steps.Select(Function(s) s.Key))) &
                                               vbLf & "seen: " & String.Join(" | ", Seen))
        End If
    End Sub
End Class
