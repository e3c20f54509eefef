''' <summary>
''' Test helper: the program itself, DazzleCutter.exe started by mono from a folder of its own
''' and on an Xvfb display of its own, driven with xdotool as a user would.
''' </summary>
Friend Class RealProgram
    Implements IDisposable

    ''' <summary>
    ''' A random folder under the temp path for each instance, so each run has its own INI and
    ''' copies.
    ''' </summary>
    ReadOnly Property Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Private ReadOnly xvfb As Process, display As String
    Private prog As Process

    Sub New()
        IO.Directory.CreateDirectory(Folder)
        For Each f In IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory)
            Dim n = IO.Path.GetFileName(f)
            ' Only the program, the System.* libraries and readme.txt are copied, so the INI is
            ' absent until the program or a test writes it.
            If n.StartsWith("DazzleCutter.exe") Or n.StartsWith("System.") Or n = "readme.txt" Then IO.File.Copy(f, IO.Path.Combine(Folder, n))
        Next
        ' -displayfd 1 makes Xvfb pick a free display and print its number on stdout; reading that
        ' line waits for the server and gives the DISPLAY value.
        xvfb = Process.Start(New ProcessStartInfo("Xvfb", "-displayfd 1 -screen 0 1280x1024x24") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        display = ":" & xvfb.StandardOutput.ReadLine()
    End Sub

    ReadOnly Property IniPath As String
        Get
            Return IO.Path.Combine(Folder, "DazzleCutter.ini")
        End Get
    End Property

    ' What the program saved, as section/key → value.
    Function Saved() As Dictionary(Of String, String)
        ' A flat map keyed "section/key"; a key before any header gets an empty section, and a
        ' repeated key keeps its last value.
        Dim d As New Dictionary(Of String, String), section = ""
        For Each line In IO.File.ReadAllLines(IniPath)
            If line.StartsWith("[") Then
                section = line.Trim("["c, "]"c)
            ElseIf line.Contains("=") Then
                ' The key is the text before the first '=' and the value is all that follows it,
                ' so a value containing '=' is kept whole.
                d(section & "/" & line.Split("="c)(0)) = line.Substring(line.IndexOf("=") + 1)
            End If
        Next
        Return d
    End Function

    Private Function run(ByVal file As String, ByVal args As String) As Process
        Dim si As New ProcessStartInfo(file, args) With {.UseShellExecute = False, .WorkingDirectory = Folder, .RedirectStandardOutput = True}
        ' Each helper process (mono, xwininfo, xdotool) runs on this instance's display and in its
        ' folder.
        si.EnvironmentVariables("DISPLAY") = display
        Return Process.Start(si)
    End Function

    Sub Start()
        prog = run("mono", "DazzleCutter.exe")
    End Sub

    ' The id of the window (a form or a control) named text, once it is there.
    Function WaitWindow(ByVal text As String) As String
        ' Polls the window tree every 200 ms for up to 30 s; the name must match exactly inside
        ' its quotes, and the line's first field is the window id.
        Dim until = Date.Now.AddSeconds(30)
        Do
            Dim p = run("xwininfo", "-root -tree")
            For Each line In p.StandardOutput.ReadToEnd().Split(ChrW(10))
                If line.Contains("""" & text & """") Then Return line.Trim().Split(" "c)(0)
            Next
            Threading.Thread.Sleep(200)
        Loop While Date.Now < until
        Throw New TimeoutException("no window " & text)
    End Function

    Sub Click(ByVal text As String)
        ' Clicks at (8,8) inside the window, near its top-left corner.
        run("xdotool", "mousemove --window " & WaitWindow(text) & " 8 8 click 1").WaitForExit()
    End Sub

    Function WaitExit() As Integer
        Assert.True(prog.WaitForExit(30000), "the program did not end")
        Return prog.ExitCode
    End Function

    Sub Dispose() Implements IDisposable.Dispose
        ' The program is killed if it is still running, then the display server, and the folder is
        ' deleted with everything written there.
        If prog IsNot Nothing AndAlso Not prog.HasExited Then prog.Kill()
        xvfb.Kill()
        IO.Directory.Delete(Folder, True)
    End Sub
End Class
