Imports F = 眩しカッター.Form1

''' <summary>
''' The dimming mask and the value display Form2, as the panel drives them. Under Xvfb a Region
''' is not drawn and Opacity is not shown, so the tests read mask.Region and mask.Opacity.
''' </summary>
Public Class MaskTests

    ' Puts the pointer at (x, y) and lets the mask's timer tick there a while.
    Private Shared Sub PointAt(ByVal x As Integer, ByVal y As Integer)
        ' The pointer is set on the UI thread, and the sleep gives Timer1 several ticks at the new
        ' position, since the mask reads Cursor.Position only on a tick.
        Ui.Run(Sub() Cursor.Position = New Point(x, y))
        Threading.Thread.Sleep(300)
    End Sub

    Private Shared Function Opacity() As Decimal
        ' Reads the percent held in NumericUpDownopc, which the top-edge code and Form2's label
        ' use.
        Return Ui.Run(Function() Forms.Form1.NumericUpDownopc.Value)
    End Function

    Private Shared Function OpacityComes(ByVal percent As Decimal) As Boolean
        ' Polls for up to 5 seconds, because the value changes only on later timer ticks.
        Return Ui.Until(Function() Forms.Form1.NumericUpDownopc.Value = percent, 5)
    End Function

    <Fact>
    Public Sub MaskButton_TurnsTheMaskOffAndOn()
        ' Ui.Start with no INI text is a first start, so the mask is on at 30%, as the title shows
        ' after it is switched back on.
        Ui.Start()
        Ui.Run(Sub()
                   With Forms.Form1
                       Assert.True(Forms.mask.Visible)
                       Assert.Equal("ON中", .Labelmsk.Text)
                       ' PerformClick runs the Click handler at once on the UI thread, so the
                       ' asserts that follow see the state right after the handler.
                       .Buttonmaskonoff.PerformClick()
                       Assert.False(Forms.mask.Visible)
                       Assert.False(Forms.Form2.Visible)
                       Assert.Equal("OFF", .Labelmsk.Text)
                       Assert.Equal("OFF:眩しカッター Lite", .Text)
                       .Buttonmaskonoff.PerformClick()
                       Assert.True(Forms.mask.Visible)
                       Assert.Equal(Screen.PrimaryScreen.Bounds, Forms.mask.Bounds)
                       Assert.Equal("30%:眩しカッター Lite", .Text)
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub DarkenAndBrighten_MoveTheOpacity_WithinZeroAndTheMax()
        Ui.Start()
        Ui.Run(Sub()
                   With Forms.Form1
                       ' With max 40, dark adds delta1 (30→35, 0.35); darker would reach 45 but is
                       ' held at 40, where both darken buttons go disabled. Then briter takes 10
                       ' off (30), and four more clicks bottom out at 0 without going below.
                       .NumericUpDownmax.Value = 40
                       .Buttondark.PerformClick()
                       Assert.Equal(0.35, Forms.mask.Opacity, 2)
                       .Buttondarker.PerformClick()
                       Assert.Equal(0.4, Forms.mask.Opacity, 2)
                       Assert.False(.Buttondark.Enabled Or .Buttondarker.Enabled)
                       .Buttonbriter.PerformClick()
                       Assert.Equal(30D, .NumericUpDownopc.Value)
                       Assert.True(.Buttondark.Enabled And .Buttondarker.Enabled)
                       For i = 1 To 4
                           .Buttonbriter.PerformClick()
                       Next
                       Assert.Equal(0.0, Forms.mask.Opacity, 2)
                       Assert.False(.Buttonbrite.Enabled Or .Buttonbriter.Enabled)
                       Assert.Equal("0%:眩しカッター Lite", .Text)
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub Hole_FollowsThePointer_AtTheSizeSet()
        Ui.Start()
        Ui.Run(Sub() Forms.Form1.Buttonoskoff.PerformClick())
        PointAt(400, 500)
        ' The Region changes only on the next tick, hence the wait on the pointer's own point.
        Assert.True(Ui.Until(Function() Not Forms.mask.Region.IsVisible(400, 500), 5))
        Ui.Run(Sub()
                   With Forms.mask.Region
                       ' With the default hole size 5, Rectangle(c.X−h, c.Y−h, 2h, 2h) cuts x and
                       ' y from 395 to 404, so 394 and 405 stay masked; this holds while the
                       ' mask's client origin is the screen origin.
                       Assert.False(.IsVisible(400, 500) Or .IsVisible(395, 495) Or .IsVisible(404, 504))
                       Assert.True(.IsVisible(394, 500) And .IsVisible(405, 500) And .IsVisible(400, 505))
                   End With
                   ' The asserts below show a hole size of 6: at (700,300) the hole spans
                   ' 694..705. The old hole at (400,500) is masked again because each tick builds
                   ' a new Region from the whole client rectangle.
                   Forms.Form1.Buttonhole2.PerformClick()
               End Sub)
        PointAt(700, 300)
        Assert.True(Ui.Until(Function() Not Forms.mask.Region.IsVisible(700, 300), 5))
        Ui.Run(Sub()
                   With Forms.mask.Region
                       Assert.True(.IsVisible(400, 500))
                       Assert.False(.IsVisible(694, 294) Or .IsVisible(705, 305))
                       Assert.True(.IsVisible(693, 300) And .IsVisible(706, 300))
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub TopEdge_LeftDarkens_RightBrightens_WithTheValueShown()
        Ui.Start()
        Ui.Run(Sub()
                   Forms.Form1.Buttonoskoff.PerformClick()
                   ' Each top-edge move is to change the opacity by 7, within a max of 40.
                   Forms.Form1.NumericUpDownmax.Value = 40
                   Forms.Form1.NumericUpDowndlts.Value = 7
               End Sub)
        ' The first tick at (600,0) sets lastx; Form2 shows whenever the pointer is on the top
        ' edge, even without a move.
        PointAt(600, 0)
        Assert.True(Ui.Until(Function() Forms.Form2.Visible, 5))
        ' Opacity is set to 30 only once lastx is 600, so the leftward move to 590 adds exactly
        ' one step: 30+7=37, which Form2's label and the mask's opacity follow.
        Ui.Run(Sub() Forms.Form1.NumericUpDownopc.Value = 30)
        PointAt(590, 0)
        Assert.True(OpacityComes(37D))
        Ui.Run(Sub()
                   Assert.True(Forms.Form2.Visible)
                   Assert.Equal("37%", Forms.Form2.Label1.Text)
                   Assert.Equal(0.37, Forms.mask.Opacity, 2)
               End Sub)
        PointAt(580, 0)
        ' 37+7=44 is held at the max of 40, which also disables Buttondark.
        Assert.True(OpacityComes(40D))
        Assert.False(Ui.Run(Function() Forms.Form1.Buttondark.Enabled))
        ' Twelve rightward moves each take 7 off; from 40 the value reaches 0 after six moves and
        ' stays there.
        For x = 590 To 700 Step 10
            PointAt(x, 0)
        Next
        Assert.True(OpacityComes(0D))
        Assert.Equal("0%", Ui.Run(Function() Forms.Form2.Label1.Text))
        ' y=1 is below the top edge, so p.Y <= Bounds.Top is false and the Else branch hides
        ' Form2.
        PointAt(700, 1)
        Assert.True(Ui.Until(Function() Not Forms.Form2.Visible, 5))
    End Sub

    <Fact>
    Public Sub TopEdge_ChangesNothing_WhileTheAdjustmentOrTheMaskIsOff()
        Ui.Start()
        Ui.Run(Sub()
                   Forms.Form1.Buttonoskoff.PerformClick()
                   ' With adj off, the top-edge branch is skipped, so opacity stays at 30 and
                   ' Form2 stays hidden, even after a leftward move.
                   Forms.Form1.Buttonadj.PerformClick()
                   Assert.False(Forms.Form1.adj)
               End Sub)
        PointAt(600, 0)
        PointAt(500, 0)
        Assert.Equal(30D, Opacity())
        Assert.False(Ui.Run(Function() Forms.Form2.Visible))
        Ui.Run(Sub()
                   Forms.Form1.Buttonadj.PerformClick()
                   ' With adj on again but the mask off, VisibleChanged has stopped Timer1, so no
                   ' tick sees the pointer.
                   Forms.Form1.Buttonmaskonoff.PerformClick()
               End Sub)
        PointAt(400, 0)
        Assert.Equal(30D, Opacity())
    End Sub
End Class
