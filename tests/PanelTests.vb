Imports F = 眩しカッター.Form1

''' <summary>
''' The panel (Form1) as the program starts it, driven through its controls.
''' </summary>
Public Class PanelTests

    ''' <summary>
    ''' Form1.st holds the current layout; the layout test waits on it rather than reading it once.
    ''' </summary>
    Private Shared Function Small() As Boolean
        Return Forms.Form1.st = F.now.small
    End Function

    <Fact>
    Public Sub MaxDarkness_StepsBy5From10To90_AndPullsTheOpacityDown()
        Ui.Start()
        Ui.Run(Sub()
                   With Forms.Form1
                       ' From the default 80, three presses of dd reach 90 and then hold there.
                       ' With opacity at 60, seven presses of db bring the max to 55 (90−35) and
                       ' pull the opacity, which NumericUpDownopc.Maximum bounds, down to 55; ten
                       ' more would go to −45 but stop at 10.
                       For i = 1 To 3
                           .Buttondd.PerformClick()
                       Next
                       Assert.Equal(90D, .NumericUpDownmax.Value)
                       Assert.Equal(90D, .NumericUpDownopc.Maximum)
                       .NumericUpDownopc.Value = 60
                       For i = 1 To 7
                           .Buttondb.PerformClick()
                       Next
                       Assert.Equal(55D, .NumericUpDownmax.Value)
                       Assert.Equal(55D, .NumericUpDownopc.Value)
                       For i = 1 To 10
                           .Buttondb.PerformClick()
                       Next
                       Assert.Equal(10D, .NumericUpDownmax.Value)
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub StepSizes_SetHowFarTheDarkenButtonsGo()
        Ui.Start()
        Ui.Run(Sub()
                   With Forms.Form1
                       ' After six rounds, delta1 is 10 and delta2 is 4; dark then adds delta1
                       ' (30→40) and darker adds delta2 (40→44).
                       For i = 1 To 6
                           .Buttonsm.PerformClick()
                           .Buttonms.PerformClick()
                       Next
                       Assert.Equal(10D, .NumericUpDowndltb1.Value)
                       Assert.Equal(4D, .NumericUpDowndltb2.Value)
                       .Buttondark.PerformClick()
                       Assert.Equal(40D, .NumericUpDownopc.Value)
                       .Buttondarker.PerformClick()
                       Assert.Equal(44D, .NumericUpDownopc.Value)
                       ' Ten rounds of ss and ms, then mm, must leave delta1 at 1 and delta2 at 2,
                       ' the values the asserts pin.
                       For i = 1 To 10
                           .Buttonss.PerformClick()
                           .Buttonms.PerformClick()
                       Next
                       .Buttonmm.PerformClick()
                       Assert.Equal(1D, .NumericUpDowndltb1.Value)
                       Assert.Equal(2D, .NumericUpDowndltb2.Value)
                   End With
               End Sub)
    End Sub

    ' Without a window manager (Xvfb here) the window cannot be minimised; the countdown still
    ' asks for it at the end, and then counts again from the set time.
    <Fact>
    Public Sub Countdown_RunsInTheSmallPanel_AndStartsAgainAtTheEnd()
        Ui.Start()
        ' With a 4-second countdown, the label shows 2 seconds left, goes empty when minimising is
        ' asked for, then starts again from 4 because the window is still up.
        Ui.Run(Sub() Forms.Form1.NumericUpDownautomin.Value = 4)
        Assert.True(Ui.Until(Function() Forms.Form1.Labelautomin.Text = "あと2秒で最小化します"))
        Assert.True(Ui.Until(Function() Forms.Form1.Labelautomin.Text = ""))
        Assert.True(Ui.Until(Function() Forms.Form1.Labelautomin.Text = "あと4秒で最小化します"))
    End Sub

    <Fact>
    Public Sub MoreButton_SwitchesTheSmallAndTheLargeLayout()
        Ui.Start()
        Assert.True(Ui.Until(AddressOf Small))
        Ui.Run(Sub()
                   With Forms.Form1
                       Dim g = .CreateGraphics()
                       ' The panel's Region ends 6 pixels below Buttonmore in the small layout and
                       ' below Buttondflt in the large one; GetBounds needs a Graphics, hence
                       ' CreateGraphics.
                       Assert.Equal(.Buttonmore.Bottom + 6, CInt(.Region.GetBounds(g).Height))
                       .Buttonmore.PerformClick()
                       Assert.Equal(F.now.large, .st)
                       Assert.Equal("↑↑ これより下をかくす ↑↑", .Buttonmore.Text)
                       Assert.Equal(.Buttondflt.Bottom + 6, CInt(.Region.GetBounds(g).Height))
                       .Buttonmore.PerformClick()
                       Assert.Equal("↓↓調整・このソフトについて↓↓", .Buttonmore.Text)
                       Assert.Equal(.Buttonmore.Bottom + 6, CInt(.Region.GetBounds(g).Height))
                   End With
               End Sub)
        Assert.True(Ui.Until(AddressOf Small))
    End Sub

    <Fact>
    Public Sub ColourButton_TakesEffectAtTheNextStart()
        Ui.Start()
        Ui.Run(Sub()
                   With Forms.Form1
                       ' The colour button only records the choice, shown by the label's colour
                       ' and the button's text, while BackColor stays black until the restart
                       ' below.
                       Assert.Equal(Color.Black, .BackColor)
                       .Buttoncolor.PerformClick()
                       Assert.Equal("黒色にする", .Buttoncolor.Text)
                       Assert.Equal(Color.LawnGreen, .Labelcolor.BackColor)
                       Assert.Equal(Color.Black, .BackColor)
                       .Buttoncolor.PerformClick()
                       Assert.Equal(Color.Transparent, .Labelcolor.BackColor)
                   End With
               End Sub)
        ' A restart with last/color=0 saved gives a background other than black, and the button
        ' offers black again.
        Ui.Start("[last]" & vbLf & "color=0" & vbLf)
        Ui.Run(Sub()
                   Assert.NotEqual(Color.Black, Forms.Form1.BackColor)
                   Assert.Equal("黒色にする", Forms.Form1.Buttoncolor.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub DefaultsButton_PutsEverySettingBack()
        ' Every saved setting differs from its default; Timer1.Interval of 250 shows the sampling
        ' value reached the mask at start.
        Ui.Start("[mask]" & vbLf & "opacity=40" & vbLf & "max=60" & vbLf & "sampling=250" & vbLf & "hole=7" & vbLf &
                 "delta1=3" & vbLf & "delta2=20" & vbLf & "deltas=9" & vbLf & "adj=0" & vbLf & "on=0" & vbLf &
                 "[panel]" & vbLf & "timer=30" & vbLf & "[nose]" & vbLf & "on=0" & vbLf)
        Ui.Run(Sub()
                   With Forms.Form1
                       Assert.Equal(250, Forms.mask.Timer1.Interval)
                       .Buttondflt.PerformClick()
                       ' The defaults in order: max 80, opacity 30, hole 5, delta1 5, delta2 10,
                       ' deltas 5, sampling 10, countdown 20. Sampling reaches Timer1 as 10, adj
                       ' and msk come back on, and the layout becomes large.
                       Assert.Equal({80D, 30D, 5D, 5D, 10D, 5D, 10D, 20D},
                                    {.NumericUpDownmax.Value, .NumericUpDownopc.Value, .NumericUpDownhole.Value, .NumericUpDowndltb1.Value,
                                     .NumericUpDowndltb2.Value, .NumericUpDowndlts.Value, .NumericUpDownsmpl.Value, .NumericUpDownautomin.Value})
                       Assert.Equal(10, Forms.mask.Timer1.Interval)
                       Assert.True(.adj And .msk)
                       Assert.Equal("●使う", .Buttonoskon.Text)
                       Assert.Equal(F.now.large, .st)
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub ReadmeButton_OpensReadmeTxtBesideTheProgram_OrSaysItIsMissing()
        Dim readme = IO.Path.Combine(Application.StartupPath, "readme.txt")
        Ui.Start()
        ' Mono starts a document by executing it, so the start fails there (see README).
        Dim ex = Record.Exception(Sub() Ui.Run(Sub() Forms.Form1.Buttonreadmeopen.PerformClick()))
        Assert.IsType(Of ComponentModel.Win32Exception)(ex.InnerException)
        Ui.Run(Sub()
                   ' The file name is the startup path joined to readme.txt with a backslash, and
                   ' the button text stays as it was while the file exists.
                   Assert.Equal(Application.StartupPath & "\readme.txt", Forms.Form1.ProcessReadmeClose.StartInfo.FileName)
                   Assert.Equal("readmeを見る", Forms.Form1.Buttonreadmeopen.Text)
               End Sub)
        ' The file is moved aside to reach the branch for a missing file, and Finally moves it
        ' back so that later tests find it.
        IO.File.Move(readme, readme & ".away")
        Try
            Ui.Run(Sub()
                       Forms.Form1.Buttonreadmeopen.PerformClick()
                       Assert.Equal("? ファイルがありません!", Forms.Form1.Buttonreadmeopen.Text)
                   End Sub)
        Finally
            IO.File.Move(readme & ".away", readme)
        End Try
    End Sub

    <Fact>
    Public Sub Dragging_ThePanel_KeepsItUnderThePointer()
        Ui.Start()
        Ui.Run(Sub() Forms.Form1.Buttonoskoff.PerformClick())
        Dim before = Ui.Run(Function() Forms.Form1.Location)
        Dim grab = Ui.Run(Function() Forms.Form1.PointToScreen(New Point(20, 50)))
        ' xdotool presses at the panel's point (20,50), moves by (10,−20) and then to (30,−40) in
        ' all, and releases, so the panel must end moved by (30,−40).
        Process.Start(New ProcessStartInfo("xdotool", String.Format("mousemove {0} {1} mousedown 1 mousemove {2} {3} mousemove {4} {5} mouseup 1",
                                           grab.X, grab.Y, grab.X + 10, grab.Y - 20, grab.X + 30, grab.Y - 40)) With {.UseShellExecute = False}).WaitForExit()
        Assert.True(Ui.Until(Function() Forms.Form1.Location = before + New Size(30, -40), 5))
    End Sub

    <Fact>
    Public Sub AboutLink_GoesToTheBrowser()
        Dim log = IO.Path.Combine(IO.Path.GetTempPath(), "IExplore.log")
        IO.File.Delete(log)
        Ui.Start()
        Dim p = Ui.Run(Function()
                           With Forms.Form1
                               .Buttonoskoff.PerformClick()
                               ' The panel is put at the screen origin, and the pointer is aimed 3
                               ' characters into the link text plus (2,4) pixels, so the click
                               ' lands inside the link.
                               .Location = New Point(0, 0)
                               Dim rt = .RichTextBoxAbt
                               Return rt.PointToScreen(rt.GetPositionFromCharIndex(rt.Text.IndexOf("http") + 3) + New Size(2, 4))
                           End With
                       End Function)
        Process.Start(New ProcessStartInfo("xdotool", String.Format("mousemove {0} {1} sleep 0.2 mousemove {2} {1} sleep 0.2 click 1", p.X, p.Y, p.X + 1)) With {.UseShellExecute = False}).WaitForExit()
        ' The link counts as followed when the log file appears with the link's address; it is
        ' deleted first so that an old file cannot pass.
        Assert.True(Ui.Until(Function() IO.File.Exists(log), 5))
        Assert.Equal("http://evraRia.example", IO.File.ReadAllText(log).Trim())
    End Sub
End Class
