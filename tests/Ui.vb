' The tests share the program's one set of forms, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helper: one UI thread on which the program's forms live, through its default instances
''' (My.Forms), as on the program's own thread. Start gives each test a new start of the panel.
''' </summary>
Friend Module Ui
    Private host As Form

    ' A new start of the panel, from the INI text given (none: a first start). The last panel is
    ' disposed, not closed, since closing ends the process.
    Sub Start(Optional ByVal iniText As String = Nothing)
        Run(Sub()
                Forms.Form1 = Nothing
                IO.File.Delete(IniPath)
                If iniText IsNot Nothing Then IO.File.WriteAllText(IniPath, iniText)
                Forms.Form1.Show()
            End Sub)
    End Sub

    Function Run(Of T)(ByVal f As Func(Of T)) As T
        If host Is Nothing Then startThread()
        Return CType(host.Invoke(f), T)
    End Function

    Sub Run(ByVal a As Action)
        Run(Function()
                a()
                Return True
            End Function)
    End Sub

    ' Whether cond comes true on the UI thread within the seconds given, while its timers run.
    Function Until(ByVal cond As Func(Of Boolean), Optional ByVal seconds As Integer = 10) As Boolean
        Dim t = Date.Now.AddSeconds(seconds)
        Do Until Run(cond)
            If Date.Now > t Then Return False
            Threading.Thread.Sleep(50)
        Loop
        Return True
    End Function

    ' Only on the UI thread, inside Run: My.Forms keeps one set of forms a thread.
    ReadOnly Property Forms As 眩しカッター.My.MyProject.MyForms
        Get
            Return 眩しカッター.My.MyProject.Forms
        End Get
    End Property

    ReadOnly Property IniPath As String
        Get
            Return IO.Path.Combine(Application.StartupPath, "DazzleCutter.ini")
        End Get
    End Property

    Private Sub startThread()
        Dim ready As New Threading.ManualResetEvent(False)
        Dim th As New Threading.Thread(
            Sub()
                host = New Form
                host.Handle.ToString()
                ready.Set()
                Application.Run()
            End Sub)
        th.IsBackground = True
        th.SetApartmentState(Threading.ApartmentState.STA)
        th.Start()
        ready.WaitOne()
    End Sub
End Module
