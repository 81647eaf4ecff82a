''' <summary>
''' Runs GROUND1.exe as a process of its own on this display, with the tests' HOME and working
''' file, since End stops the whole process, and clicks its windows from outside with xdotool as a
''' user would. Each time a new window comes to the front, the step for its title clicks the named
''' window at a point; any other window gets its OK button clicked.
''' </summary>
Public Class Child
    ''' <summary>The title of every window that came to the front, in turn.</summary>
    Public ReadOnly Titles As New List(Of String)
    Public ExitCode As Integer
    Public Errors As String
    Private ReadOnly Steps As New Dictionary(Of String, Tuple(Of String, Integer, Integer))

    ''' <summary>When the window in front has this title, click the window named target at x, y.</summary>
    Public Function [On](title As String, target As String, Optional x As Integer = 5, Optional y As Integer = 5) As Child
        Steps(title) = Tuple.Create(target, x, y)
        Return Me
    End Function

    Private Shared Function Xdo(arguments As String) As String
        Dim p = Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True, .StandardOutputEncoding = System.Text.Encoding.UTF8})
        Dim output = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return output
    End Function

    ''' <summary>The visible windows, the newest last, with their names.</summary>
    Private Shared Function Windows(topLevel As Boolean) As List(Of KeyValuePair(Of Long, String))
        Dim ids = Xdo("search --onlyvisible " & If(topLevel, "--maxdepth 1 ", "") & "--name .").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(s) CLng(s)).OrderBy(Function(i) i)
        Return ids.Select(Function(i) New KeyValuePair(Of Long, String)(i, Xdo("getwindowname " & i).TrimEnd(vbLf(0)))).ToList()
    End Function

    ''' <summary>Starts the program and takes the steps until it ends; a program still running after the time is ended.</summary>
    Public Function Run(Optional seconds As Integer = 40) As Child
        Dim info As New ProcessStartInfo("mono", "GROUND1.exe") With {.UseShellExecute = False, .RedirectStandardError = True, .WorkingDirectory = Application.StartupPath}
        Dim program = Process.Start(info)
        Dim errorText = program.StandardError.ReadToEndAsync()
        Dim front As Long = 0, acted As Long = 0, watch = Stopwatch.StartNew(), since = Stopwatch.StartNew()
        While Not program.WaitForExit(300) AndAlso watch.Elapsed.TotalSeconds < seconds
            Dim tops = Windows(True)
            If tops.Count = 0 Then Continue While
            If tops.Last().Key <> front Then
                front = tops.Last().Key
                Titles.Add(tops.Last().Value)
            End If
            ' A click is taken once for each window in front, and again if it is still there after a while.
            If front = acted AndAlso since.Elapsed.TotalSeconds < 3 Then Continue While
            Dim [step] As Tuple(Of String, Integer, Integer) = Nothing
            If Not Steps.TryGetValue(tops.Last().Value, [step]) Then [step] = Tuple.Create("OK", 5, 5)
            Dim target = If([step].Item1 = tops.Last().Value, tops.Last(), Windows(False).LastOrDefault(Function(w) w.Value = [step].Item1))
            If target.Key = 0 Then Continue While
            Xdo("mousemove --window " & target.Key & " " & [step].Item2 & " " & [step].Item3 & " click 1")
            acted = front
            since.Restart()
        End While
        If Not program.HasExited Then program.Kill()
        program.WaitForExit()
        ExitCode = program.ExitCode
        Errors = errorText.Result
        Return Me
    End Function
End Class
