' Runs the control panel for a screen-dimming overlay: it lets one instance run at a time, keeps
' its settings in an INI file next to the executable, and drives the Opacity of the `mask` form
' from numeric controls and darken/brighten buttons. Form1_Load builds the code-made controls,
' reads the saved position into `pos` and calls init, which fills every setting from the INI file
' or from defaults and then collapses the window with fsize. A one-second timer moves the `st`
' state field through its values, counts down to auto-minimize and can move the pointer to the
' button most likely needed next. Resize, the size button and the minimize button share `st`,
' `small` and `amc` with the timer. FormClosing writes everything back through ini_write before
' the process ends.
Option Explicit On
Imports System.Threading
Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナによって生成されたコード "

    ''' <summary>
    ''' Runs the designer setup first, so that the controls exist before any handler can touch them.
    ''' Form1_MouseDown has no Handles clause, so it is attached by hand here to record the drag
    ''' grab point.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。
        AddHandler Me.MouseDown, AddressOf Form1_MouseDown
    End Sub

#End Region

    ''' <summary>
    ''' Panel state held in `st`. vy1stboot means no saved position was found and booting means one
    ''' was. small and large mean the window is collapsed or expanded. large_to_small is a one-tick
    ''' step after collapsing, resumedflt marks an init call made by the defaults button, and
    ''' minimize marks a minimized window.
    ''' </summary>
    Public Enum now As Byte
        vy1stboot = 0
        booting = 1
        small = 2
        large = 3
        large_to_small = 4
        resumedflt = 5
        minimize = 6
        closing = 7
    End Enum
    ''' <summary>
    ''' Argument for fsize: collapse the visible region down to Buttonmore, or expand it down to
    ''' Buttondflt.
    ''' </summary>
    Private Enum to_ As Byte
        small = 0
        large = 1
    End Enum
    ''' <summary>
    ''' Last user action, kept in `lastbtn`. The timer uses it to choose the button for the pointer,
    ''' and restores use it to choose which button gets focus. It is saved as nose/code.
    ''' </summary>
    Private Enum btn As Byte
        vy1st = 0
        on_ = 1
        off = 2
        min = 3
        drkr = 4
        drk = 5
        brtr = 6
        brt = 7
        more = 8
        l_to_s = 9
        s_to_l = 10
        large = 11
    End Enum

#Region "   var & sub"
    's_ = string, i_ = int, b_ = bool, v_ = byte
    Public title As String = "眩しカッター Lite"
    ''' <summary>
    ''' Used both as the name of the single-instance mutex and as the base name of the INI file.
    ''' </summary>
    Dim prog As String = "DazzleCutter"
    Dim vers As String = "0.10"
    Dim cr As String = "Copyright(c) 2008 evraRia. All rights reserved."
    Dim url As String = "http://evraRia.example"
    Dim swnr As String = "# 3 evraRia"
    ''' <summary>
    ''' Created in code rather than in the designer. Form1_Load lines them up right to left along
    ''' the top edge.
    ''' </summary>
    Dim lblrdy As New Label, btncls As New Button, btnmin As New Button
    ''' <summary>
    ''' Current panel state. Timerautomin_Tick, Form1_Resize, Buttonmore_Click, btnminclick and init
    ''' read and change it.
    ''' </summary>
    Public st As now
    ''' <summary>
    ''' Remembered window location. The timer updates it, fsize clamps it to the screen, and
    ''' ini_write saves it.
    ''' </summary>
    Dim pos As Point
    ''' <summary>
    ''' `clr` is the colour scheme applied at startup (True means dark) and `nextclr` is the scheme
    ''' chosen for the next start. `lblfrclr` is Labelcolor's original fore colour, used to undo the
    ''' highlight on labels.
    ''' </summary>
    Dim clr As Boolean, nextclr As Boolean, lblfrclr As Color
    ''' <summary>
    ''' True while the window region is collapsed. fsize only expands when this is set, and the
    ''' timer only records pos.Y while it is set.
    ''' </summary>
    Dim small As Boolean
    ''' <summary>
    ''' True while the mask form is shown.
    ''' </summary>
    Public msk As Boolean
    ''' <summary>
    ''' Toggled by Buttonadj. When both this and `msk` are set, the timer shows the Labeladj2 hint.
    ''' </summary>
    Public adj As Boolean
    ''' <summary>
    ''' Seconds left before auto-minimize. Most user actions reload it from NumericUpDownautomin,
    ''' which restarts the countdown.
    ''' </summary>
    Dim amc As Short
    ''' <summary>
    ''' `osk` turns pointer moving on. `oskrq` asks the next timer tick, while the window is Normal,
    ''' to move the pointer once; the tick then clears it.
    ''' </summary>
    Dim osk As Boolean, oskrq As Boolean = True
    Dim lastbtn As btn
    Public act As Boolean = True
    ''' <summary>
    ''' Held for the whole session so that a second launch fails WaitOne. FormClosing releases it.
    ''' </summary>
    Dim objmutex As Mutex
    Dim inifilename As String
    ''' <summary>
    ''' Next tab index to hand out to the code-made buttons.
    ''' </summary>
    Dim tbo As Byte = 1
    Public p As New Process
    Dim readmeopen As Boolean = False
    Dim mXY As Point
    Dim lastmin As Boolean = True
    ''' <summary>
    ''' Saves settings in the section/key layout that Form1_Load and init read back. Booleans are
    ''' written as 1/0 and the window state as 0 for minimized and 1 otherwise. The colour key saves
    ''' `nextclr`, not `clr`, so a pending scheme change applies on the next start. The sampling
    ''' value is read from mask.Timer1.Interval, which NumericUpDownsmpl_ValueChanged keeps in step
    ''' with NumericUpDownsmpl.
    ''' </summary>
    Private Sub ini_write()
        ini.Write("soft", "title", title)
        ini.Write("soft", "prog", prog)
        ini.Write("soft", "version", vers)
        ini.Write("last", "time", Date.Now)
        If Me.WindowState = FormWindowState.Minimized Then
            ini.Write("last", "window", 0)
        Else
            ini.Write("last", "window", 1)
        End If
        ini.Write("last", "top", pos.Y.ToString)
        ini.Write("last", "left", pos.X.ToString)
        If nextclr = True Then
            ini.Write("last", "color", 1)
        Else
            ini.Write("last", "color", 0)
        End If
        If msk = True Then
            ini.Write("mask", "on", 1)
        Else
            ini.Write("mask", "on", 0)
        End If
        ini.Write("mask", "opacity", NumericUpDownopc.Value.ToString)
        ini.Write("mask", "max", NumericUpDownmax.Value.ToString)
        ini.Write("mask", "sampling", mask.Timer1.Interval.ToString)
        ini.Write("mask", "hole", NumericUpDownhole.Value.ToString)
        If adj = True Then
            ini.Write("mask", "adj", 1)
        Else
            ini.Write("mask", "adj", 0)
        End If
        ini.Write("mask", "delta1", NumericUpDowndltb1.Value.ToString)
        ini.Write("mask", "delta2", NumericUpDowndltb2.Value.ToString)
        ini.Write("mask", "deltas", NumericUpDowndlts.Value.ToString)
        ini.Write("panel", "timer", NumericUpDownautomin.Value.ToString)
        If osk = True Then
            ini.Write("nose", "on", 1)
        Else
            ini.Write("nose", "on", 0)
        End If
        ini.Write("nose", "code", Me.lastbtn)
    End Sub
#End Region

#Region "   起動"
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form stays hidden until init has sized and placed it, so no flash of the
        ' unconfigured layout is seen.
        Me.Visible = False
        Me.Hide()

        'singleboot
        objmutex = New Mutex(False, prog)
        ' WaitOne with a zero timeout returns False at once if another process already owns the
        ' mutex named by `prog`; this copy then closes itself.
        If objmutex.WaitOne(0, False) = False Then
            Me.Close()
            Application.Exit()
        End If

        'inifilet
        Dim default_folder As String = Application.StartupPath
        ' Application.StartupPath may or may not end in a backslash, so one is added before the
        ' file name is appended.
        If default_folder.EndsWith("\") = False Then default_folder &= "\"
        inifilename = default_folder & prog & ".ini"
        ini.File(inifilename)
        ' The identity keys are written at once, even before any setting changes.
        ini.Write("soft", "title", title)
        ini.Write("soft", "prog", prog)
        ini.Write("soft", "version", vers)
        ini.Write("last", "time", Date.Now)

        'Label & form
        With Me
            .FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            .Text = title
            .Labeltitle.Text = title
            .Labelvers.Text = " Ver. " & vers
            ' Places the version label just right of the title and aligns its bottom with the
            ' title's bottom.
            .Labelvers.Left = .Labeltitle.Left + .Labeltitle.Width
            .Labelvers.Top = .Labeltitle.Top + .Labeltitle.Height - .Labelvers.Height
            .ShowInTaskbar = True
            .MinimizeBox = True
            .MaximizeBox = False
            .ControlBox = True
            .AutoScroll = False
        End With
        ' 6-pixel gap between the top-right controls and 6-pixel top margin.
        Dim offset_h As Byte = 6, offset_w As Byte = 6
        Dim anch_ As AnchorStyles = AnchorStyles.Top Or AnchorStyles.Right
        With Me
            With lblrdy
                .Text = "Ready"
                .Font = New Font(.Font.Name, .Font.Size, FontStyle.Bold, .Font.Unit)
                .AutoSize = True
                .Anchor = anch_
            End With
            .Controls.Add(lblrdy)
            ' Right-aligns lblrdy with GroupBox1's right edge. Each later button is then placed
            ' left of the previous control with a 6-pixel gap. The top-right anchor keeps the row
            ' there when the width changes.
            .lblrdy.Location = New Point(.GroupBox1.Left + .GroupBox1.Width - lblrdy.Width, offset_w)

            With btncls
                .AutoSize = True
                .Text = "閉じる"
                .Anchor = anch_
                If Me.ControlBox = False Then .Visible = False
            End With
            .Controls.Add(btncls)
            .btncls.Location = New Point(.lblrdy.Left - btncls.Width - offset_h, offset_w)
            With btnmin
                .AutoSize = True
                .Text = "最小化"
                .Anchor = anch_
                If Me.MinimizeBox = False Then .Visible = False
            End With
            .Controls.Add(btnmin)
            .btnmin.Location = New Point(.btncls.Left - btnmin.Width - offset_h, offset_w)
        End With


        'init
        AddHandler Me.Activated, AddressOf readyon
        AddHandler Me.Deactivate, AddressOf readyoff
        AddHandler Me.btncls.Click, AddressOf btnclsclick
        AddHandler Me.btnmin.Click, AddressOf btnminclick
        Me.btncls.TabIndex = tbo
        tbo += 1
        Me.btnmin.TabIndex = tbo
        tbo += 1

        ' The code treats -999 as meaning no position was ever saved. That case becomes vy1stboot,
        ' and fsize then places the collapsed window centred at the bottom of the primary screen.
        ' Otherwise the saved left/top go to `pos` and the state is booting.
        If ini.GetI("last", "top", -999) = -999 Then
            st = now.vy1stboot
        Else
            pos.X = ini.GetI("last", "left", 6)
            pos.Y = ini.GetI("last", "top", 6)
            st = now.booting
        End If
        oskrq = True
        ' Restores the last action so that the first pointer move and the focus match the previous
        ' session.
        lastbtn = ini.GetI("nose", "code", btn.vy1st)
        ' init runs while `st` is still vy1stboot or booting, so its startup-only blocks (about
        ' text, colour scheme, placement) run this one time.
        init()
        Me.Visible = True

        ' Sets up Form2 as a hidden, disabled, borderless black window with green text and manual
        ' positioning. Label2 sits under Label1, and the form starts at Label1's size.
        With Form2
            .FormBorderStyle = Windows.Forms.FormBorderStyle.None
            .ShowInTaskbar = False
            .Enabled = False
            .AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
            .BackColor = Color.Black
            .StartPosition = FormStartPosition.Manual
            .Hide()
        End With
        With Form2.Label1
            .Left = 1
            .Top = 1
            .BackColor = Color.Black
            .ForeColor = Color.LawnGreen
            .TextAlign = ContentAlignment.MiddleCenter
            .AutoSize = True
            .Text = " "
        End With
        With Form2.Label2
            .Left = 1
            .Top = Form2.Label1.Height
            .BackColor = Color.Black
            .ForeColor = Color.LawnGreen
            .TextAlign = ContentAlignment.MiddleCenter
            .Text = title
        End With
        Form2.Height = Form2.Label1.Height
        Form2.Width = Form2.Label1.Width

        ' Starts the one-second tick that moves `st` out of its boot value.
        Timerautomin.Enabled = True
    End Sub
    ''' <summary>
    ''' Shared by startup and by Buttondflt, which sets `st` to resumedflt first. For each numeric
    ''' control it sets the limits and then loads the value from the INI file or, on resumedflt,
    ''' from the built-in default. NumericUpDownmax is set before NumericUpDownopc because the
    ''' opacity limit comes from it. At the end the mask and adjust flags are applied through
    ''' PerformClick.
    ''' </summary>
    Sub init()
        Dim i_1st As Integer, i_ As Integer, siz_ As System.Drawing.Size
        Dim bkclr As Color, frclr As Color, mtc As Color

        'var1
        With NumericUpDownmax
            i_1st = 80
            .Value = 80
            .Maximum = 90
            .Minimum = 10
            .Increment = 5
            .TextAlign = HorizontalAlignment.Right
            If st = now.resumedflt Then
                .Value = i_1st
            Else
                ' The Value setter rejects numbers outside Minimum..Maximum, so the saved number
                ' must lie between 10 and 90.
                .Value = ini.GetI("mask", "max", i_1st)
            End If
        End With
        With NumericUpDownopc
            .Value = 30
            ' The opacity limit follows the max setting, capped at 90. Example: max 70 gives
            ' opacity Maximum 70, and a saved opacity of 85 is lowered to 70 a few lines below.
            ' Only the upper end is clamped.
            i_ = NumericUpDownmax.Value
            If i_ > 90 Then
                .Maximum = 90
            Else
                .Maximum = i_
            End If
            .Minimum = 0
            .Increment = 1
            .TextAlign = HorizontalAlignment.Right
            i_1st = 30
            If st = now.resumedflt Then
                .Value = i_1st
            Else
                i_ = ini.GetI("mask", "opacity", i_1st)
                If i_ >= .Maximum Then
                    i_ = .Maximum
                End If
                .Value = i_
            End If
        End With
        With NumericUpDownhole
            i_1st = 5
            .Value = i_1st
            .Maximum = 10
            .Minimum = 1
            .Increment = 1
            .TextAlign = HorizontalAlignment.Right
            If st = now.resumedflt Then
                .Value = i_1st
            Else
                .Value = ini.GetI("mask", "hole", i_1st)
            End If
        End With
        With NumericUpDowndltb1
            i_1st = 5
            .Value = 5
            .Maximum = 10
            .Minimum = 1
            .Increment = 1
            .TextAlign = HorizontalAlignment.Right
            If st = now.resumedflt Then
                .Value = i_1st
            Else
                .Value = ini.GetI("mask", "delta1", i_1st)
            End If
        End With
        With NumericUpDowndltb2
            i_1st = 10
            .Value = 10
            .Maximum = 40
            .Minimum = 1
            .Increment = 1
            .TextAlign = HorizontalAlignment.Right
            If st = now.resumedflt Then
                .Value = i_1st
            Else
                .Value = ini.GetI("mask", "delta2", i_1st)
            End If
        End With
        With NumericUpDowndlts
            i_1st = 5
            .Value = 5
            .Maximum = 20
            .Minimum = 1
            .Increment = 1
            .TextAlign = HorizontalAlignment.Right
            If st = now.resumedflt Then
                .Value = i_1st
            Else
                .Value = ini.GetI("mask", "deltas", i_1st)
            End If
        End With
        With NumericUpDownsmpl
            i_1st = 10
            .Value = 10
            .Maximum = 500
            .Minimum = 1
            .Increment = 1
            .TextAlign = HorizontalAlignment.Right
            If st = now.resumedflt Then
                .Value = i_1st
            Else
                .Value = ini.GetI("mask", "sampling", i_1st)
            End If
        End With
        ' A zero step applies the loaded opacity. It sets mask.Opacity (30 becomes 0.30), sets the
        ' enabled state of the four buttons and puts "30%:" in front of the title.
        opcy(0)
        With NumericUpDownautomin
            ' Reset default of 20 seconds. The 1000 ms interval below makes `amc` a count of
            ' seconds.
            i_1st = 20 '秒
            .Value = 10
            .Maximum = 500
            .Minimum = 4
            .Increment = 2
            .TextAlign = HorizontalAlignment.Right
            If st = now.resumedflt Then
                .Value = i_1st
            Else
                .Value = ini.GetI("panel", "timer", i_1st)
            End If
            amc = NumericUpDownautomin.Value
            Me.Timerautomin.Interval = 1000
        End With
        i_1st = 1
        i_ = ini.GetI("nose", "on", i_1st)
        ' The defaults reset always turns pointer moving on, whatever was saved.
        If st = now.resumedflt Then i_ = i_1st
        If i_ = 1 Then
            osk = True
            Me.Labelautomin.Text = ""
            Me.Buttonoskon.Text = "●使う"
            Me.Buttonoskoff.Text = "○使わない"
        Else
            osk = False
            Me.Buttonoskon.Text = "○使う"
            Me.Buttonoskoff.Text = "●使わない"
        End If

        'init_once
        If st = now.vy1stboot Or st = now.booting Then
            With RichTextBoxAbt
                .BorderStyle = BorderStyle.None
                .DetectUrls = True
                .ReadOnly = True
                .TabStop = False
                .Text += title
                .Text += "    Version " & vers & vbCrLf
                .Text += cr & vbCrLf
                .Text += url & "    "
                .Text += swnr & vbCrLf
                .SelectAll()
                .SelectionAlignment = HorizontalAlignment.Center
            End With
        End If

        'var2
        i_1st = 1
        If st = now.resumedflt Then
            i_ = i_1st
        Else
            i_ = ini.GetI("last", "color", i_1st)
        End If
        ' Both the current and the next scheme are set from the saved choice. The colours
        ' themselves are painted only in the startup block below, so a later change made with
        ' Buttoncolor takes effect on the next start.
        If i_ = 1 Then
            clr = True
            nextclr = True
            Me.Buttoncolor.Text = "通常の色にする"
        Else
            clr = False
            nextclr = False
            Me.Buttoncolor.Text = "黒色にする"
        End If

        'clrinit_once
        If st = now.vy1stboot Or st = now.booting Then
            ' Dark scheme: black background and LawnGreen text on the form, with DarkGray buttons
            ' and numeric boxes carrying black text.
            If clr = True Then
                bkclr = Color.Black : frclr = Color.LawnGreen : mtc = Color.DarkGray
                Me.clr = True
                With Me
                    .BackColor = bkclr
                    .ForeColor = frclr
                    .RichTextBoxAbt.BackColor = bkclr
                    .RichTextBoxAbt.ForeColor = frclr
                    .Buttondark.BackColor = mtc
                    .Buttondarker.BackColor = mtc
                    .Buttonbrite.BackColor = mtc
                    .Buttonbriter.BackColor = mtc
                    .btncls.BackColor = mtc
                    .Buttonmaskonoff.BackColor = mtc
                    .btnmin.BackColor = mtc
                    .Buttonreadmeopen.BackColor = mtc
                    .Buttonadj.BackColor = mtc
                    .Buttonmore.BackColor = mtc
                    .Buttoncolor.BackColor = mtc
                    .Buttondflt.BackColor = mtc
                    .Buttonhole1.BackColor = mtc
                    .Buttonhole2.BackColor = mtc
                    .Buttonsmpl1.BackColor = mtc
                    .Buttonsmpl2.BackColor = mtc
                    .Buttonautomin1.BackColor = mtc
                    .Buttonautomin2.BackColor = mtc
                    .Buttonoskon.BackColor = mtc
                    .Buttonoskoff.BackColor = mtc
                    .Buttonadj1.BackColor = mtc
                    .Buttonadj2.BackColor = mtc
                    .Buttondark.ForeColor = bkclr
                    .Buttondarker.ForeColor = bkclr
                    .Buttonbrite.ForeColor = bkclr
                    .Buttonbriter.ForeColor = bkclr
                    .btncls.ForeColor = bkclr
                    .Buttonmaskonoff.ForeColor = bkclr
                    .btnmin.ForeColor = bkclr
                    .Buttonreadmeopen.ForeColor = bkclr
                    .Buttonadj.ForeColor = bkclr
                    .Buttonmore.ForeColor = bkclr
                    .Buttoncolor.ForeColor = bkclr
                    .Buttondflt.ForeColor = bkclr
                    .Buttonhole1.ForeColor = bkclr
                    .Buttonhole2.ForeColor = bkclr
                    .Buttonsmpl1.ForeColor = bkclr
                    .Buttonsmpl2.ForeColor = bkclr
                    .Buttonautomin1.ForeColor = bkclr
                    .Buttonautomin2.ForeColor = bkclr
                    .Buttonoskon.ForeColor = bkclr
                    .Buttonoskoff.ForeColor = bkclr
                    .Buttonadj1.ForeColor = bkclr
                    .Buttonadj2.ForeColor = bkclr
                    .NumericUpDownopc.BackColor = mtc
                    .NumericUpDownhole.BackColor = mtc
                    .NumericUpDownmax.BackColor = mtc
                    .NumericUpDowndltb1.BackColor = mtc
                    .NumericUpDowndltb2.BackColor = mtc
                    .NumericUpDowndlts.BackColor = mtc
                    .NumericUpDownsmpl.BackColor = mtc
                    .NumericUpDownautomin.BackColor = mtc
                End With
            Else
                Me.clr = False
                ' In the normal scheme the about box copies the form's background so that it
                ' blends in.
                RichTextBoxAbt.BackColor = Color.FromArgb(BackColor.ToArgb)
            End If
            ' Captured once, before any highlight is applied, so that later code can put labels
            ' back to their plain fore colour.
            lblfrclr = Labelcolor.ForeColor
        Else
            ' On a defaults reset the pending-colour highlight is cleared, because nextclr now
            ' equals clr again.
            Labelcolor.BackColor = Color.Transparent
            Labelcolor.ForeColor = lblfrclr
        End If

        ' The stepper buttons are shrunk to 1×1 pixel and left out of the Tab order, while still
        ' being wired to their Click handlers.
        Buttondb.Width = 1
        Buttondb.Height = 1
        Buttondb.TabStop = False

        siz_ = Buttondb.Size
        Buttondd.Size = siz_
        Buttondd.TabStop = False
        Buttonss.Size = siz_
        Buttonss.TabStop = False
        Buttonsm.Size = siz_
        Buttonsm.TabStop = False
        Buttonms.Size = siz_
        Buttonms.TabStop = False
        Buttonmm.Size = siz_
        Buttonmm.TabStop = False
        Buttonhole1.Size = siz_
        Buttonhole1.TabStop = False
        Buttonhole2.Size = siz_
        Buttonhole2.TabStop = False
        Buttonadj1.Size = siz_
        Buttonadj1.TabStop = False
        Buttonadj2.Size = siz_
        Buttonadj2.TabStop = False
        Buttonautomin1.Size = siz_
        Buttonautomin1.TabStop = False
        Buttonautomin2.Size = siz_
        Buttonautomin2.TabStop = False
        Buttonsmpl1.Size = siz_
        Buttonsmpl1.TabStop = False
        Buttonsmpl2.Size = siz_
        Buttonsmpl2.TabStop = False

        ' Startup only: collapses the window, then restores the saved window state; 0 starts
        ' minimized and sets `st` to minimize. Focus goes to brighten after a darken action and to
        ' darken otherwise.
        If st = now.vy1stboot Or st = now.booting Then
            fsize(to_.small)
            i_1st = 1
            i_ = ini.GetI("last", "window", i_1st)
            If i_ = 1 Then
                Me.WindowState = FormWindowState.Normal
            Else
                Me.WindowState = FormWindowState.Minimized
                st = now.minimize
            End If
            Me.Show()
            If lastbtn = btn.drk Or lastbtn = btn.brtr Then
                Me.Buttonbrite.Focus()
            Else
                Me.Buttondark.Focus()
            End If

        End If

        i_1st = 1
        If st = now.resumedflt Then
            i_ = i_1st
        Else
            i_ = ini.GetI("mask", "adj", i_1st)
        End If
        ' The flag is set to the opposite of the wanted value because Buttonadj_Click toggles it
        ' and refreshes the labels. Example: saved 1 sets adj False, and the click makes it True
        ' with the labels updated.
        If i_ = 1 Then adj = False Else adj = True
        Buttonadj.PerformClick()
        i_1st = 1
        If st = now.resumedflt Then
            i_ = i_1st
        Else
            i_ = ini.GetI("mask", "on", i_1st)
        End If
        ' Same inversion for the mask: a saved 1 sets msk False, and the click shows the mask and
        ' updates its labels.
        If i_ = 1 Then msk = False Else msk = True
        Buttonmaskonoff.PerformClick()
        ' A defaults reset leaves the panel in the expanded state, since Buttondflt lies inside
        ' the large region that fsize uses.
        If st = now.resumedflt Then st = now.large
    End Sub

    ''' <summary>
    ''' Adds `how_many` percent to the opacity, clamped to 0..NumericUpDownopc.Maximum. Hitting the
    ''' top disables the darken pair and hitting 0 disables the brighten pair; any value in between
    ''' enables all four. Example: Maximum 80, value 75, step 10 gives 85 ≥ 80, so the value becomes
    ''' 80 and darken is disabled. Value 3 with step −5 becomes 0.
    ''' </summary>
    Sub opcy(ByVal how_many As Short)
        Dim i_mas As Short, i_min As Short, i_opc As Short
        i_mas = Me.NumericUpDownopc.Maximum
        i_min = 0
        i_opc = Me.NumericUpDownopc.Value
        If (i_opc + how_many) >= i_mas Then
            Me.NumericUpDownopc.Value = i_mas
            Me.Buttondark.Enabled = False
            Me.Buttondarker.Enabled = False
        ElseIf (i_opc + how_many) <= i_min Then
            Me.NumericUpDownopc.Value = i_min
            Me.Buttonbrite.Enabled = False
            Me.Buttonbriter.Enabled = False
        Else
            Me.NumericUpDownopc.Value = (i_opc + how_many)
            Me.Buttondark.Enabled = True
            Me.Buttondarker.Enabled = True
            Me.Buttonbrite.Enabled = True
            Me.Buttonbriter.Enabled = True
        End If
        ' The control holds a percentage, while Opacity takes 0..1.
        mask.Opacity = NumericUpDownopc.Value / 100
        Me.Text = NumericUpDownopc.Value & "%:" & title
    End Sub
#End Region


    Private Sub RichTextBoxAbt_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles RichTextBoxAbt.LinkClicked
        ' Opens the clicked link in IExplore.exe and keeps the started process in `p`.
        p = Process.Start("IExplore.exe", e.LinkText)
    End Sub

    ''' <summary>
    ''' Toggles the mask. Turning it on shows the mask, keeps the panel above it, sets lastbtn to
    ''' on_ and asks for a pointer move, which the timer maps to the minimize button. Turning it off
    ''' also hides Form2 and sets the title to "OFF".
    ''' </summary>
    Private Sub Buttonmaskonoff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonmaskonoff.Click
        If msk = False Then
            msk = True
            mask.Show()
            Me.TopMost = True
            ' On Mono, TopMost again does not raise the panel above the mask just shown.
            Me.BringToFront()
            Me.Text = NumericUpDownopc.Value & "%:" & title
            Me.Labelmsk.Text = "ON中"
            Labelmsk.BackColor = Color.LawnGreen
            Labelmsk.ForeColor = Color.Black
            Me.Buttonmaskonoff.Text = "オフにする"
            lastbtn = btn.on_
            oskrq = True
        Else
            msk = False
            mask.Hide()
            Form2.Hide()
            Me.Labelmsk.Text = "OFF"
            Me.Text = "OFF" & ":" & title
            Labelmsk.BackColor = SystemColors.Control
            Labelmsk.ForeColor = SystemColors.ControlText
            Me.Buttonmaskonoff.Text = "オンにする"
        End If
        ' Only the adj-on cases are refreshed here. When adj is off, Labeladj keeps the text
        ' Buttonadj_Click gave it.
        With Labeladj
            If msk = True And adj = True Then
                .Text = "有効中"
                .BackColor = Color.LawnGreen
                .ForeColor = Color.Black
            ElseIf msk = False And adj = True Then
                .Text = "有効"
                .BackColor = Color.Transparent
                .ForeColor = lblfrclr
                Labeladj2.Text = ""
            End If
        End With
        ' Any mask toggle restarts the auto-minimize countdown.
        amc = NumericUpDownautomin.Value
    End Sub

    Private Sub NumericUpDownopc_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownopc.ValueChanged
        ' Runs for every change of the opacity value, whether typed, made by opcy or made by
        ' NumericUpDownmax clamping, so the mask always follows the control.
        mask.Opacity = NumericUpDownopc.Value / 100
        amc = NumericUpDownautomin.Value
    End Sub
    ''' <summary>
    ''' Darkens by the larger step (delta2, 1..40). If opcy disabled this button because the maximum
    ''' was reached, focus moves to brighten. With pointer moving on, the pointer is placed at
    ''' brighten's centre. Example: a button whose client origin is at screen (100,200) and whose
    ''' size is 80×24 gets the pointer at (140,212).
    ''' </summary>
    Private Sub Buttondarker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttondarker.Click
        opcy(Me.NumericUpDowndltb2.Value)
        amc = NumericUpDownautomin.Value
        Me.lastbtn = btn.drkr
        If Buttondarker.Enabled = False Then
            Buttonbrite.Focus()
            If osk = True Then
                Dim p As Point
                With Buttonbrite
                    p = .PointToScreen(.ClientRectangle.Location)
                    p.X += .Width / 2
                    p.Y += .Height / 2
                End With
                Cursor.Position = p
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same as Buttondarker_Click but with the smaller step (delta1, 1..10).
    ''' </summary>
    Private Sub Buttondark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttondark.Click
        opcy(Me.NumericUpDowndltb1.Value)
        amc = NumericUpDownautomin.Value
        Me.lastbtn = btn.drk
        If Buttondark.Enabled = False Then
            Buttonbrite.Focus()
            If osk = True Then
                Dim p As Point
                With Buttonbrite
                    p = .PointToScreen(.ClientRectangle.Location)
                    p.X += .Width / 2
                    p.Y += .Height / 2
                End With
                Cursor.Position = p
            End If
        End If
    End Sub
    ''' <summary>
    ''' Brightens by the small step, a negative delta for opcy. When opacity reaches 0, focus and,
    ''' if pointer moving is on, the pointer go to the darken button.
    ''' </summary>
    Private Sub Buttonbrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonbrite.Click
        opcy(-Me.NumericUpDowndltb1.Value)
        amc = NumericUpDownautomin.Value
        Me.lastbtn = btn.brt
        If Buttonbrite.Enabled = False Then
            Buttondark.Focus()
            If osk = True Then
                Dim p As Point
                With Buttondark
                    p = .PointToScreen(.ClientRectangle.Location)
                    p.X += .Width / 2
                    p.Y += .Height / 2
                End With
                Cursor.Position = p
            End If
        End If
    End Sub
    ''' <summary>
    ''' Brightens by the large step. Reaching 0 hands focus to darken in the same way as
    ''' Buttonbrite_Click.
    ''' </summary>
    Private Sub Buttonbriter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonbriter.Click
        opcy(-Me.NumericUpDowndltb2.Value)
        amc = NumericUpDownautomin.Value
        Me.lastbtn = btn.brtr
        If Buttonbriter.Enabled = False Then
            Buttondark.Focus()
            If osk = True Then
                Dim p As Point
                With Buttondark
                    p = .PointToScreen(.ClientRectangle.Location)
                    p.X += .Width / 2
                    p.Y += .Height / 2
                End With
                Cursor.Position = p
            End If
        End If
    End Sub

#Region "   終了"
    ''' <summary>
    ''' Settings are saved first, while every control still holds its value. Then the mutex is
    ''' released so a new instance can start, and the mask and Form2 have TopMost cleared before
    ''' they are closed and disposed. Environment.Exit(0) ends the process.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ini_write()
        objmutex.Close()
        With mask
            If .TopMost = True Then
                .TopMost = False
            End If
            .Close()
            .Dispose()
        End With
        With Form2
            If .TopMost = True Then
                .TopMost = False
            End If
            .Close()
            .Dispose()
        End With
        Me.Dispose()
        Environment.Exit(0)
        Application.Exit()
    End Sub
    ''' <summary>
    ''' On activation the countdown is reloaded and restarted, and the panel is kept on top.
    ''' </summary>
    Private Sub readyon(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lblrdy.Text = "Ready"
        act = True
        amc = NumericUpDownautomin.Value
        Me.Timerautomin.Enabled = True
        Me.TopMost = True
    End Sub
    ''' <summary>
    ''' On deactivation the countdown stops and its label is cleared, so the panel never minimizes
    ''' itself while another window is in use. TopMost is dropped.
    ''' </summary>
    Private Sub readyoff(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lblrdy.Text = "- - -"
        act = False
        Me.Labelautomin.Text = ""
        Me.Timerautomin.Enabled = False
        Me.TopMost = False
    End Sub
    Private Sub btnclsclick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Closing from the expanded view records btn.large, so after the next start the timer
        ' moves the pointer to Buttonmore.
        If small = False Then lastbtn = btn.large
        Me.Close()
    End Sub
    ''' <summary>
    ''' Opens readme.txt from the startup folder through ProcessReadmeClose and minimizes the panel.
    ''' `readmeopen` blocks a second launch until the Exited event, enabled here, clears it. If the
    ''' file is missing, the button text reports it instead.
    ''' </summary>
    Private Sub Buttonreadmeopen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonreadmeopen.Click
        Dim file_ As String, default_folder As String = Application.StartupPath
        If default_folder.EndsWith("\") = False Then
            default_folder &= "\"
        End If
        file_ = default_folder & "readme.txt"
        If System.IO.File.Exists(file_) = True Then
            If readmeopen = False Then
                ProcessReadmeClose.StartInfo.FileName = file_
                ProcessReadmeClose.EnableRaisingEvents = True
                ProcessReadmeClose.Start()
                readmeopen = True
                Me.WindowState = FormWindowState.Minimized
            End If
        Else
            Me.Buttonreadmeopen.Text = "? ファイルがありません!"
        End If
    End Sub
    ''' <summary>
    ''' Runs when the readme viewer exits: the guard is reset and the panel restored.
    ''' </summary>
    Private Sub ProcessReadmeClose_Exited(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProcessReadmeClose.Exited
        readmeopen = False
        Me.WindowState = FormWindowState.Normal
    End Sub
    ''' <summary>
    ''' Setting WindowState raises Resize while `st` still holds its old value. From large that
    ''' collapses the region, and from small it stops the timer; `st` then ends as minimize either
    ''' way.
    ''' </summary>
    Private Sub btnminclick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.WindowState = FormWindowState.Minimized
        st = now.minimize
    End Sub
#End Region

#Region "   サイズ"
    ''' <summary>
    ''' Toggles between collapsed and expanded. Collapsing goes through large_to_small so that the
    ''' next tick switches to small and starts the countdown display. Expanding to large stops the
    ''' countdown, because it only runs in small. In any other state the click is ignored.
    ''' </summary>
    Private Sub Buttonmore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonmore.Click
        Select Case Me.st
            Case now.large
                fsize(to_.small)
                st = now.large_to_small
                lastbtn = btn.l_to_s
                oskrq = True
                amc = NumericUpDownautomin.Value
            Case now.small
                fsize(to_.large)
                st = now.large
                lastbtn = btn.s_to_l
                oskrq = True
        End Select
    End Sub
    ''' <summary>
    ''' Clips the window to a rectangular Region that starts at the client origin, so the title bar
    ''' and borders are cut off. shp_.X is the side border width and shp_.Y the title bar plus top
    ''' border. Example: Width 300 with client width 292 gives X 4; Height 400 with client height
    ''' 370 gives Y 30 − 4 = 26. The region reaches 6 px past GroupBox1's right edge and below
    ''' Buttonmore (small) or Buttondflt (large).
    ''' </summary>
    Private Sub fsize(ByVal size As to_)
        Dim shp_ As Rectangle, rgn_ As New System.Drawing.Drawing2D.GraphicsPath
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        Me.AutoSize = False
        Select Case size
            Case to_.small
                shp_.X = (Me.Width - ClientSize.Width) / 2
                shp_.Y = (Me.Height - ClientSize.Height) - ((Me.Width - ClientSize.Width) / 2)
                shp_.Width = Me.GroupBox1.Left + Me.GroupBox1.Width + 6
                shp_.Height = Me.Buttonmore.Top + Me.Buttonmore.Height + 6
                rgn_.AddRectangle(shp_)
                Me.Region = New Region(rgn_)
                Me.Buttonmore.Text = "↓↓調整・このソフトについて↓↓"
                ' First boot centres the window horizontally on the primary working area. It sets
                ' Top so that the bottom of the visible region sits 6 px above the working-area
                ' bottom.
                If st = now.vy1stboot Then
                    pos.X = Int((Screen.PrimaryScreen.WorkingArea.Right - Me.Width) / 2)
                    pos.Y = Screen.PrimaryScreen.WorkingArea.Bottom - shp_.Height - shp_.Y - 6
                Else
                    ' Otherwise the saved position is pulled back on screen. Off the left edge,
                    ' the visible left is put at x = 6; past the right edge, the visible right is
                    ' put 6 px inside it. Too high puts Top at 1, and too low bottom-aligns the
                    ' window as on first boot.
                    If pos.X < 0 Then
                        pos.X = 6 - shp_.X
                    ElseIf pos.X > Screen.PrimaryScreen.WorkingArea.Right - shp_.Width - shp_.X Then
                        pos.X = Screen.PrimaryScreen.WorkingArea.Right - shp_.Width - shp_.X - 6
                    End If
                    If pos.Y < Me.Height - ClientSize.Height Then
                        pos.Y = 1
                    ElseIf pos.Y > Screen.PrimaryScreen.WorkingArea.Bottom - shp_.Height - shp_.Y Then
                        pos.Y = Screen.PrimaryScreen.WorkingArea.Bottom - shp_.Height - shp_.Y - 6
                    End If
                End If
                Me.Left = pos.X
                Me.Top = pos.Y
                small = True
            Case to_.large
                ' Only a collapsed window is expanded. If the taller window would pass the
                ' working-area bottom, it is moved up so that the new visible bottom sits 6 px
                ' above it.
                If small = True Then
                    shp_.X = (Me.Width - ClientSize.Width) / 2
                    shp_.Y = (Me.Height - ClientSize.Height) - ((Me.Width - ClientSize.Width) / 2)
                    shp_.Width = Me.GroupBox1.Left + Me.GroupBox1.Width + 6
                    shp_.Height = Me.Buttondflt.Top + Me.Buttondflt.Height + 6
                    rgn_.AddRectangle(shp_)
                    Me.Region = New Region(rgn_)
                    Me.Buttonmore.Text = "↑↑ これより下をかくす ↑↑"
                    If Me.Bottom > Screen.PrimaryScreen.WorkingArea.Bottom Then
                        Me.Top = Screen.PrimaryScreen.WorkingArea.Bottom - shp_.Height - shp_.Y - 6
                    End If
                    Me.Labelautomin.Text = ""
                End If
                small = False
        End Select
    End Sub
#End Region

#Region "   mouseclicknd"
    ' mXY is minus the point where the pointer grabbed the window, so Form1_MouseMove keeps that
    ' point under the pointer while the window is dragged.
    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mXY = New Point(-e.X, -e.Y)
    End Sub
    ''' <summary>
    ''' While the left button is held, the window moves by the pointer's offset from the grab point.
    ''' Example: grabbed at client (50,10) and moved to (55,12), the window shifts by (+5,+2).
    ''' Dragging also restarts the countdown.
    ''' </summary>
    Private Sub Form1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If e.Button And Windows.Forms.MouseButtons.Left Then
            Me.SetDesktopLocation(Me.Left + mXY.X + e.X, Me.Top + mXY.Y + e.Y)
            amc = NumericUpDownautomin.Value
        End If
    End Sub
#End Region

    ''' <summary>
    ''' When the max is lowered below the current opacity, the opacity is pulled down and its limit
    ''' follows. Example: max going from 80 to 70 with opacity 75 sets opacity to 70, and
    ''' NumericUpDownopc_ValueChanged updates the mask.
    ''' </summary>
    Private Sub NumericUpDownmax_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownmax.ValueChanged
        If NumericUpDownmax.Value <= NumericUpDownopc.Value Then
            NumericUpDownopc.Value = NumericUpDownmax.Value
        End If
        NumericUpDownopc.Maximum = NumericUpDownmax.Value
    End Sub
    ''' <summary>
    ''' Only the scheme for the next start changes. Labelcolor turns green while that choice differs
    ''' from the scheme now shown, and goes back to plain when toggled back.
    ''' </summary>
    Private Sub Buttoncolor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttoncolor.Click
        If nextclr = False Then
            nextclr = True
            Me.Buttoncolor.Text = "通常の色にする"
        Else
            nextclr = False
            Me.Buttoncolor.Text = "黒色にする"
        End If
        If clr <> nextclr Then
            Labelcolor.BackColor = Color.LawnGreen
            Labelcolor.ForeColor = Color.Black
        Else
            Labelcolor.BackColor = Color.Transparent
            Labelcolor.ForeColor = lblfrclr
        End If
    End Sub
    ''' <summary>
    ''' Toggles adjust mode. When enabled, the label shows the active state in green if the mask is
    ''' on and the plain enabled text otherwise. Disabling clears the Labeladj2 hint that the timer
    ''' writes.
    ''' </summary>
    Private Sub Buttonadj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonadj.Click
        If adj = False Then
            adj = True
            With Labeladj
                If msk = False Then
                    .Text = "有効"
                    .BackColor = Color.Transparent
                    .ForeColor = lblfrclr
                Else
                    .Text = "有効中"
                    .BackColor = Color.LawnGreen
                    .ForeColor = Color.Black
                End If
            End With
            Buttonadj.Text = "無効にする"
        Else
            adj = False
            With Labeladj
                .Text = "無効"
                .BackColor = Color.Transparent
                .ForeColor = lblfrclr
                Labeladj2.Text = ""
            End With
            Buttonadj.Text = "有効にする"
        End If
    End Sub
    Private Sub NumericUpDownsmpl_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownsmpl.ValueChanged
        ' The sampling value is used directly as mask.Timer1's interval in milliseconds (1..500).
        mask.Timer1.Interval = NumericUpDownsmpl.Value
    End Sub
    Private Sub Buttondflt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttondflt.Click
        ' The resumedflt state tells init to use built-in defaults and to skip its startup-only
        ' blocks.
        st = now.resumedflt
        init()
    End Sub
    Private Sub NumericUpDownautomin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownautomin.ValueChanged
        amc = NumericUpDownautomin.Value
    End Sub
    ''' <summary>
    ''' Runs once a second in three passes. The first pass moves boot and transitional states to
    ''' small: a window started minimized goes to minimize and stops the timer, a restored window is
    ''' collapsed first, and large_to_small simply becomes small. The second pass runs the
    ''' countdown, the third shows the adjust hint. Then a requested pointer move is done once, and
    ''' the window position is recorded.
    ''' </summary>
    Private Sub Timerautomin_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerautomin.Tick

        Select Case st
            Case now.vy1stboot
                st = now.small
                oskrq = True
            Case now.booting
                If Me.WindowState = FormWindowState.Minimized Then
                    st = now.minimize
                    Timerautomin.Enabled = False
                Else
                    st = now.small
                    oskrq = True
                End If
            Case now.minimize
                If Me.WindowState <> FormWindowState.Minimized Then
                    fsize(to_.small)
                    oskrq = True
                    st = now.small
                Else
                    st = now.minimize
                    Timerautomin.Enabled = False
                End If
            Case now.large_to_small
                oskrq = True
                st = now.small
        End Select

        Select Case st
            Case now.small
                With Labelautomin
                    ' The text shows the value before the decrement. Example: with 4 seconds, the
                    ' ticks show 4, 3, 2, 1, and on the fourth tick `amc` reaches 0 and the window
                    ' minimizes. That raises Resize in state small, which stops the timer.
                    .Text = "あと" & amc & "秒で最小化します"
                    .Left = Me.GroupBox1.Left + Me.GroupBox1.Width - .Width
                    amc -= 1
                    If amc <= 0 Then
                        .Text = ""
                        Me.WindowState = FormWindowState.Minimized
                        amc = NumericUpDownautomin.Value
                    End If
                End With
        End Select

        Select Case st
            Case now.large, now.small
                If msk = True And adj = True Then
                    With Labeladj2
                        .Text = "画面の上端をマウスでなぞっても明暗調整ができます"
                        .Left = Me.GroupBox1.Left + Me.GroupBox1.Width - .Width
                    End With
                End If
        End Select

        Dim p As Point
        ' With the mask off, the pointer goes to the mask toggle. With it on, it goes to the
        ' button that usually follows the last action: Buttonmore after start or expand, minimize
        ' after mask-on or collapse, darken after brightening and brighten after darkening.
        ' Clearing `oskrq` limits this to one move per request.
        If osk = True And oskrq = True And Me.WindowState = FormWindowState.Normal Then
            If msk = False Then
                With Buttonmaskonoff
                    p = .PointToScreen(.ClientRectangle.Location)
                    p.X += .Width / 2
                    p.Y += .Height / 2
                End With
                Cursor.Position = p
            Else
                Select Case lastbtn
                    Case btn.vy1st, btn.s_to_l, btn.large
                        With Buttonmore
                            p = .PointToScreen(.ClientRectangle.Location)
                            p.X += .Width / 2
                            p.Y += .Height / 2
                        End With
                        Cursor.Position = p
                    Case btn.on_, btn.l_to_s
                        With btnmin
                            p = .PointToScreen(.ClientRectangle.Location)
                            p.X += .Width / 2
                            p.Y += .Height / 2
                        End With
                        Cursor.Position = p
                    Case btn.brtr, btn.brt
                        With Buttondark
                            p = .PointToScreen(.ClientRectangle.Location)
                            p.X += .Width / 2
                            p.Y += .Height / 2
                        End With
                        Cursor.Position = p
                    Case btn.drkr, btn.drk
                        With Buttonbrite
                            p = .PointToScreen(.ClientRectangle.Location)
                            p.X += .Width / 2
                            p.Y += .Height / 2
                        End With
                        Cursor.Position = p
                End Select
            End If
            oskrq = False
        End If
        ' Left is tracked whenever the window is not minimized. Top is tracked only while
        ' collapsed, because expanding can move the window up to fit the screen.
        If Me.WindowState <> FormWindowState.Minimized Then
            pos.X = Me.Left
            If small = True Then pos.Y = Me.Top
        End If
    End Sub
    ''' <summary>
    ''' Hole size stepper. It changes by 1 and does nothing at the limit; Buttonhole2 below does the
    ''' same upward.
    ''' </summary>
    Private Sub Buttonhole1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonhole1.Click
        With Me.NumericUpDownhole
            If .Value <> .Minimum Then
                .Value -= 1
            End If
        End With
    End Sub
    Private Sub Buttonhole2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonhole2.Click
        With Me.NumericUpDownhole
            If .Value <> .Maximum Then
                .Value += 1
            End If
        End With
    End Sub
    ''' <summary>
    ''' Sampling interval stepper. It changes by 1 within 1..500, and Buttonsmpl2 below does the
    ''' same upward.
    ''' </summary>
    Private Sub Buttonsmpl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonsmpl1.Click
        With Me.NumericUpDownsmpl
            If .Value <> .Minimum Then
                .Value -= 1
            End If
        End With
    End Sub
    Private Sub Buttonsmpl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonsmpl2.Click
        With Me.NumericUpDownsmpl
            If .Value <> .Maximum Then
                .Value += 1
            End If
        End With
    End Sub
    ''' <summary>
    ''' Steps the auto-minimize time by its Increment (2). A step that would pass the limit lands on
    ''' the limit instead. Example: Minimum 4, value 5 gives 3 &lt; 4, so the value becomes 4.
    ''' </summary>
    Private Sub Buttonautomin1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonautomin1.Click
        With Me.NumericUpDownautomin
            If .Value - .Increment >= .Minimum Then
                .Value -= .Increment
            Else
                .Value = .Minimum
            End If
        End With
    End Sub
    Private Sub Buttonautomin2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonautomin2.Click
        With Me.NumericUpDownautomin
            If .Value + .Increment <= .Maximum Then
                .Value += .Increment
            Else
                .Value = .Maximum
            End If
        End With
    End Sub
    ''' <summary>
    ''' Steps the deltas value by 1 within its range; Buttonadj2 below does the same upward.
    ''' </summary>
    Private Sub Buttonadj1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonadj1.Click
        With Me.NumericUpDowndlts
            If .Value <> .Minimum Then
                .Value -= 1
            End If
        End With
    End Sub
    Private Sub Buttonadj2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonadj2.Click
        With Me.NumericUpDowndlts
            If .Value <> .Maximum Then
                .Value += 1
            End If
        End With
    End Sub
    Private Sub Buttonoskon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonoskon.Click
        osk = True
        Buttonoskon.Text = "●使う"
        Buttonoskoff.Text = "○使わない"
        ' Turning the feature on clears any pending request so that the pointer does not jump away
        ' from this button on the next tick.
        oskrq = False
    End Sub
    Private Sub Buttonoskoff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonoskoff.Click
        osk = False
        Buttonoskon.Text = "○使う"
        Buttonoskoff.Text = "●使わない"
    End Sub
    ''' <summary>
    ''' Reacts to size changes according to `st`. A Resize in state minimize is a restore: the
    ''' window is collapsed, the countdown and timer restart, a pointer move is requested and focus
    ''' is chosen as at startup. A Resize in state large or small is a minimize: the large view is
    ''' collapsed first so that it comes back small, the timer stops and `st` becomes minimize.
    ''' </summary>
    Private Sub Form1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Select Case st
            Case now.minimize
                fsize(to_.small)
                amc = NumericUpDownautomin.Value
                oskrq = True
                Timerautomin.Enabled = True
                If lastbtn = btn.drk Or lastbtn = btn.brtr Then
                    Me.Buttonbrite.Focus()
                Else
                    Me.Buttondark.Focus()
                End If

            Case now.large
                fsize(to_.small)
                Labelautomin.Text = ""
                Timerautomin.Enabled = False
                st = now.minimize

            Case now.small
                Timerautomin.Enabled = False
                st = now.minimize

        End Select
    End Sub

    ''' <summary>
    ''' Steps the max opacity up by its Increment (5) only when the result stays within the limit.
    ''' Example: value 85 gives 90, and at 90 nothing happens. Buttondb below steps down the same
    ''' way.
    ''' </summary>
    Private Sub Buttondd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttondd.Click
        With Me.NumericUpDownmax
            If .Value + .Increment <= .Maximum Then
                .Value += .Increment
            End If
        End With
    End Sub
    Private Sub Buttondb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttondb.Click
        With Me.NumericUpDownmax
            If .Value - .Increment >= .Minimum Then
                .Value -= .Increment
            End If
        End With
    End Sub
    ''' <summary>
    ''' Steps the small delta by its Increment, skipping any step that would leave 1..10. Buttonss
    ''' below is its down step.
    ''' </summary>
    Private Sub Buttonsm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonsm.Click
        With Me.NumericUpDowndltb1
            If .Value + .Increment <= .Maximum Then
                .Value += .Increment
            End If
        End With
    End Sub
    Private Sub Buttonss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonss.Click
        With Me.NumericUpDowndltb1
            If .Value - .Increment >= .Minimum Then
                .Value -= .Increment
            End If
        End With
    End Sub
    ''' <summary>
    ''' Steps the large delta down by its Increment, skipping any step that would leave 1..40.
    ''' Buttonmm below is its up step.
    ''' </summary>
    Private Sub Buttonms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonms.Click
        With Me.NumericUpDowndltb2
            If .Value - .Increment >= .Minimum Then
                .Value -= .Increment
            End If
        End With
    End Sub
    Private Sub Buttonmm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonmm.Click
        With Me.NumericUpDowndltb2
            If .Value + .Increment <= .Maximum Then
                .Value += .Increment
            End If
        End With
    End Sub
End Class
