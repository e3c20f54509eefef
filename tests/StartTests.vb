''' <summary>
''' The program as it starts (My.MyApplication → Form1), closes and starts again.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub FirstStart_ShowsTheSmallPanel_AndSavesTheDefaultsOnClose()
        Using p As New RealProgram
            p.Start()
            p.WaitWindow("↓↓調整・このソフトについて↓↓")
            ' The title key is already in the INI while the program runs, before any close.
            Assert.Contains("title=眩しカッター Lite", IO.File.ReadAllText(p.IniPath))
            p.Click("閉じる")
            Assert.Equal(0, p.WaitExit())
            Dim s = p.Saved()
            ' The defaults are saved on close; nose/code is 1 after closing from the small layout,
            ' and 11 after closing from the large one in the next test.
            Assert.Equal("1", s("mask/on"))
            Assert.Equal("30", s("mask/opacity"))
            Assert.Equal("10", s("mask/sampling"))
            Assert.Equal("20", s("panel/timer"))
            Assert.Equal("1", s("nose/code"))
        End Using
    End Sub

    <Fact>
    Public Sub Settings_SurviveACloseAndANewStart()
        Dim keys As String() = {"last/window=1", "last/top=300", "last/left=100", "mask/on=0", "mask/opacity=40",
            "mask/max=60", "mask/sampling=250", "mask/hole=7", "mask/adj=0", "mask/delta1=3", "mask/delta2=20",
            "mask/deltas=9", "panel/timer=30", "nose/on=0"}
        Using p As New RealProgram
            Dim text = "", section = ""
            ' The INI is built by sorting keys by section and writing a header each time the
            ' section changes.
            For Each k In keys.Concat({"last/color=1", "nose/code=4"}).OrderBy(Function(x) x.Split("/"c)(0))
                If k.Split("/"c)(0) <> section Then section = k.Split("/"c)(0) : text &= "[" & section & "]" & vbLf
                text &= k.Split("/"c)(1) & vbLf
            Next
            IO.File.WriteAllText(p.IniPath, text)
            p.Start()
            ' A countdown label of 30 seconds shows that panel/timer=30 was read.
            p.WaitWindow("あと30秒で最小化します")
            ' Colour and closing from the large layout: the colour is saved for the next start,
            ' and closing there saves the large layout's button.
            p.Click("↓↓調整・このソフトについて↓↓")
            p.Click("通常の色にする")
            p.Click("閉じる")
            Assert.Equal(0, p.WaitExit())
            Dim s = p.Saved()
            For Each k In keys
                ' Each setting must come back unchanged; comparing the whole "section/key=value"
                ' text names the key in any failure.
                Assert.Equal(k, k.Split("="c)(0) & "=" & s(k.Split("="c)(0)))
            Next
            Assert.Equal("0", s("last/color"))
            Assert.Equal("11", s("nose/code"))
        End Using
    End Sub

    <Fact>
    Public Sub MaskOffAndOnAgain_LeavesThePanelAboveTheMask()
        Using p As New RealProgram
            p.Start()
            p.Click("オフにする")
            p.Click("オンにする")
            p.WaitWindow("オフにする")
            ' The panel is back with the mask on once the off button shows again, and this click
            ' raising the opacity from 30 to 35 shows the click reached the panel.
            p.Click("すこし暗く")
            p.Click("閉じる")
            Assert.Equal(0, p.WaitExit())
            Assert.Equal("35", p.Saved()("mask/opacity"))
        End Using
    End Sub
End Class
