<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.RichTextBoxAbt = New System.Windows.Forms.RichTextBox
        Me.Buttonmaskonoff = New System.Windows.Forms.Button
        Me.Buttondark = New System.Windows.Forms.Button
        Me.Buttondarker = New System.Windows.Forms.Button
        Me.Buttonbrite = New System.Windows.Forms.Button
        Me.Buttonbriter = New System.Windows.Forms.Button
        Me.Labeladj = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.NumericUpDownopc = New System.Windows.Forms.NumericUpDown
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Labelmsk = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Buttonadj1 = New System.Windows.Forms.Button
        Me.Buttonadj2 = New System.Windows.Forms.Button
        Me.NumericUpDowndlts = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Buttonadj = New System.Windows.Forms.Button
        Me.NumericUpDownhole = New System.Windows.Forms.NumericUpDown
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Buttonautomin2 = New System.Windows.Forms.Button
        Me.Buttonautomin1 = New System.Windows.Forms.Button
        Me.NumericUpDownautomin = New System.Windows.Forms.NumericUpDown
        Me.Buttonoskon = New System.Windows.Forms.Button
        Me.Buttonoskoff = New System.Windows.Forms.Button
        Me.Labelcolor = New System.Windows.Forms.Label
        Me.Buttoncolor = New System.Windows.Forms.Button
        Me.Buttonreadmeopen = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Labeltitle = New System.Windows.Forms.Label
        Me.ProcessReadmeClose = New System.Diagnostics.Process
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Buttonhole2 = New System.Windows.Forms.Button
        Me.Buttonhole1 = New System.Windows.Forms.Button
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Buttondb = New System.Windows.Forms.Button
        Me.Buttondd = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.NumericUpDownmax = New System.Windows.Forms.NumericUpDown
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Buttonsmpl1 = New System.Windows.Forms.Button
        Me.Buttonsmpl2 = New System.Windows.Forms.Button
        Me.NumericUpDownsmpl = New System.Windows.Forms.NumericUpDown
        Me.Buttonmore = New System.Windows.Forms.Button
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Buttonmm = New System.Windows.Forms.Button
        Me.Buttonsm = New System.Windows.Forms.Button
        Me.Buttonss = New System.Windows.Forms.Button
        Me.Buttonms = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.NumericUpDowndltb1 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDowndltb2 = New System.Windows.Forms.NumericUpDown
        Me.Buttondflt = New System.Windows.Forms.Button
        Me.Labelvers = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Labelautomin = New System.Windows.Forms.Label
        Me.Timerautomin = New System.Windows.Forms.Timer(Me.components)
        Me.Labeladj2 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDownopc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.NumericUpDowndlts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownhole, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.NumericUpDownautomin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.NumericUpDownmax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.NumericUpDownsmpl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.NumericUpDowndltb1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDowndltb2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.SuspendLayout()
        '
        'RichTextBoxAbt
        '
        Me.RichTextBoxAbt.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBoxAbt.Location = New System.Drawing.Point(3, 24)
        Me.RichTextBoxAbt.Name = "RichTextBoxAbt"
        Me.RichTextBoxAbt.Size = New System.Drawing.Size(441, 96)
        Me.RichTextBoxAbt.TabIndex = 0
        Me.RichTextBoxAbt.Text = ""
        '
        'Buttonmaskonoff
        '
        Me.Buttonmaskonoff.AutoSize = True
        Me.Buttonmaskonoff.Location = New System.Drawing.Point(18, 63)
        Me.Buttonmaskonoff.Name = "Buttonmaskonoff"
        Me.Buttonmaskonoff.Size = New System.Drawing.Size(99, 30)
        Me.Buttonmaskonoff.TabIndex = 0
        Me.Buttonmaskonoff.Text = "ON/OFF"
        Me.Buttonmaskonoff.UseVisualStyleBackColor = True
        '
        'Buttondark
        '
        Me.Buttondark.AutoSize = True
        Me.Buttondark.Location = New System.Drawing.Point(110, 25)
        Me.Buttondark.Name = "Buttondark"
        Me.Buttondark.Size = New System.Drawing.Size(85, 30)
        Me.Buttondark.TabIndex = 1
        Me.Buttondark.Text = "すこし暗く"
        Me.Buttondark.UseVisualStyleBackColor = True
        '
        'Buttondarker
        '
        Me.Buttondarker.AutoSize = True
        Me.Buttondarker.Location = New System.Drawing.Point(9, 25)
        Me.Buttondarker.Name = "Buttondarker"
        Me.Buttondarker.Size = New System.Drawing.Size(85, 30)
        Me.Buttondarker.TabIndex = 0
        Me.Buttondarker.Text = "もっと暗く"
        Me.Buttondarker.UseVisualStyleBackColor = True
        '
        'Buttonbrite
        '
        Me.Buttonbrite.AutoSize = True
        Me.Buttonbrite.Location = New System.Drawing.Point(315, 25)
        Me.Buttonbrite.Name = "Buttonbrite"
        Me.Buttonbrite.Size = New System.Drawing.Size(99, 30)
        Me.Buttonbrite.TabIndex = 3
        Me.Buttonbrite.Text = "すこし明るく"
        Me.Buttonbrite.UseVisualStyleBackColor = True
        '
        'Buttonbriter
        '
        Me.Buttonbriter.AutoSize = True
        Me.Buttonbriter.Location = New System.Drawing.Point(438, 25)
        Me.Buttonbriter.Name = "Buttonbriter"
        Me.Buttonbriter.Size = New System.Drawing.Size(95, 30)
        Me.Buttonbriter.TabIndex = 4
        Me.Buttonbriter.Text = "もっと明るく"
        Me.Buttonbriter.UseVisualStyleBackColor = True
        '
        'Labeladj
        '
        Me.Labeladj.AutoSize = True
        Me.Labeladj.Location = New System.Drawing.Point(39, 24)
        Me.Labeladj.Name = "Labeladj"
        Me.Labeladj.Size = New System.Drawing.Size(62, 18)
        Me.Labeladj.TabIndex = 4
        Me.Labeladj.Text = "有効中"
        Me.Labeladj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownopc)
        Me.GroupBox1.Controls.Add(Me.Buttondarker)
        Me.GroupBox1.Controls.Add(Me.Buttonbriter)
        Me.GroupBox1.Controls.Add(Me.Buttondark)
        Me.GroupBox1.Controls.Add(Me.Buttonbrite)
        Me.GroupBox1.Location = New System.Drawing.Point(157, 66)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(555, 72)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "画面の明暗"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(288, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 18)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "%"
        '
        'NumericUpDownopc
        '
        Me.NumericUpDownopc.Location = New System.Drawing.Point(222, 28)
        Me.NumericUpDownopc.Name = "NumericUpDownopc"
        Me.NumericUpDownopc.Size = New System.Drawing.Size(60, 25)
        Me.NumericUpDownopc.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Labelmsk)
        Me.GroupBox2.Controls.Add(Me.Buttonmaskonoff)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 66)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(135, 108)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "眩しカッター"
        '
        'Labelmsk
        '
        Me.Labelmsk.AutoSize = True
        Me.Labelmsk.Location = New System.Drawing.Point(45, 30)
        Me.Labelmsk.Name = "Labelmsk"
        Me.Labelmsk.Size = New System.Drawing.Size(41, 18)
        Me.Labelmsk.TabIndex = 17
        Me.Labelmsk.Text = "OFF"
        Me.Labelmsk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Buttonadj1)
        Me.GroupBox3.Controls.Add(Me.Buttonadj2)
        Me.GroupBox3.Controls.Add(Me.NumericUpDowndlts)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Buttonadj)
        Me.GroupBox3.Controls.Add(Me.Labeladj)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 195)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(327, 96)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "マウス明暗調整:画面上端をなぞる"
        '
        'Buttonadj1
        '
        Me.Buttonadj1.Font = New System.Drawing.Font("MS UI Gothic", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttonadj1.Location = New System.Drawing.Point(258, 75)
        Me.Buttonadj1.Name = "Buttonadj1"
        Me.Buttonadj1.Size = New System.Drawing.Size(50, 24)
        Me.Buttonadj1.TabIndex = 10
        Me.Buttonadj1.Text = "へんかりょうをへらす"
        Me.Buttonadj1.UseVisualStyleBackColor = True
        '
        'Buttonadj2
        '
        Me.Buttonadj2.Font = New System.Drawing.Font("MS UI Gothic", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttonadj2.Location = New System.Drawing.Point(258, 48)
        Me.Buttonadj2.Name = "Buttonadj2"
        Me.Buttonadj2.Size = New System.Drawing.Size(49, 24)
        Me.Buttonadj2.TabIndex = 10
        Me.Buttonadj2.Text = "へんかりょうをふやす"
        Me.Buttonadj2.UseVisualStyleBackColor = True
        '
        'NumericUpDowndlts
        '
        Me.NumericUpDowndlts.Location = New System.Drawing.Point(198, 51)
        Me.NumericUpDowndlts.Name = "NumericUpDowndlts"
        Me.NumericUpDowndlts.Size = New System.Drawing.Size(60, 25)
        Me.NumericUpDowndlts.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(192, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 18)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "変化量・・・"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buttonadj
        '
        Me.Buttonadj.AutoSize = True
        Me.Buttonadj.Location = New System.Drawing.Point(18, 54)
        Me.Buttonadj.Name = "Buttonadj"
        Me.Buttonadj.Size = New System.Drawing.Size(99, 30)
        Me.Buttonadj.TabIndex = 0
        Me.Buttonadj.Text = "使用しない"
        Me.Buttonadj.UseVisualStyleBackColor = True
        '
        'NumericUpDownhole
        '
        Me.NumericUpDownhole.Location = New System.Drawing.Point(30, 51)
        Me.NumericUpDownhole.Name = "NumericUpDownhole"
        Me.NumericUpDownhole.Size = New System.Drawing.Size(60, 25)
        Me.NumericUpDownhole.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Buttonautomin2)
        Me.GroupBox5.Controls.Add(Me.Buttonautomin1)
        Me.GroupBox5.Controls.Add(Me.NumericUpDownautomin)
        Me.GroupBox5.Location = New System.Drawing.Point(289, 297)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(234, 96)
        Me.GroupBox5.TabIndex = 11
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "調整画面が最小化する"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(24, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(125, 18)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "までの  時間・・・"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buttonautomin2
        '
        Me.Buttonautomin2.Font = New System.Drawing.Font("MS UI Gothic", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttonautomin2.Location = New System.Drawing.Point(147, 48)
        Me.Buttonautomin2.Name = "Buttonautomin2"
        Me.Buttonautomin2.Size = New System.Drawing.Size(57, 24)
        Me.Buttonautomin2.TabIndex = 12
        Me.Buttonautomin2.Text = "じかんをふやす"
        Me.Buttonautomin2.UseVisualStyleBackColor = True
        '
        'Buttonautomin1
        '
        Me.Buttonautomin1.Font = New System.Drawing.Font("MS UI Gothic", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttonautomin1.Location = New System.Drawing.Point(147, 75)
        Me.Buttonautomin1.Name = "Buttonautomin1"
        Me.Buttonautomin1.Size = New System.Drawing.Size(57, 24)
        Me.Buttonautomin1.TabIndex = 11
        Me.Buttonautomin1.Text = "じかんをへらす"
        Me.Buttonautomin1.UseVisualStyleBackColor = True
        '
        'NumericUpDownautomin
        '
        Me.NumericUpDownautomin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownautomin.Location = New System.Drawing.Point(87, 54)
        Me.NumericUpDownautomin.Name = "NumericUpDownautomin"
        Me.NumericUpDownautomin.Size = New System.Drawing.Size(60, 25)
        Me.NumericUpDownautomin.TabIndex = 0
        '
        'Buttonoskon
        '
        Me.Buttonoskon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Buttonoskon.AutoSize = True
        Me.Buttonoskon.Font = New System.Drawing.Font("MS UI Gothic", 7.0!)
        Me.Buttonoskon.Location = New System.Drawing.Point(49, 24)
        Me.Buttonoskon.Name = "Buttonoskon"
        Me.Buttonoskon.Size = New System.Drawing.Size(76, 24)
        Me.Buttonoskon.TabIndex = 0
        Me.Buttonoskon.Text = "○使う"
        Me.Buttonoskon.UseVisualStyleBackColor = True
        '
        'Buttonoskoff
        '
        Me.Buttonoskoff.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Buttonoskoff.AutoSize = True
        Me.Buttonoskoff.Font = New System.Drawing.Font("MS UI Gothic", 7.0!)
        Me.Buttonoskoff.Location = New System.Drawing.Point(47, 57)
        Me.Buttonoskoff.Name = "Buttonoskoff"
        Me.Buttonoskoff.Size = New System.Drawing.Size(80, 24)
        Me.Buttonoskoff.TabIndex = 1
        Me.Buttonoskoff.Text = "●使わない"
        Me.Buttonoskoff.UseVisualStyleBackColor = True
        '
        'Labelcolor
        '
        Me.Labelcolor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Labelcolor.AutoSize = True
        Me.Labelcolor.Location = New System.Drawing.Point(42, 75)
        Me.Labelcolor.Name = "Labelcolor"
        Me.Labelcolor.Size = New System.Drawing.Size(159, 18)
        Me.Labelcolor.TabIndex = 10
        Me.Labelcolor.Text = "次回起動時より反映"
        Me.Labelcolor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buttoncolor
        '
        Me.Buttoncolor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Buttoncolor.AutoSize = True
        Me.Buttoncolor.Location = New System.Drawing.Point(39, 30)
        Me.Buttoncolor.Name = "Buttoncolor"
        Me.Buttoncolor.Size = New System.Drawing.Size(165, 30)
        Me.Buttoncolor.TabIndex = 0
        Me.Buttoncolor.Text = "通常の色にする"
        Me.Buttoncolor.UseVisualStyleBackColor = True
        '
        'Buttonreadmeopen
        '
        Me.Buttonreadmeopen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Buttonreadmeopen.AutoSize = True
        Me.Buttonreadmeopen.Location = New System.Drawing.Point(282, 123)
        Me.Buttonreadmeopen.Name = "Buttonreadmeopen"
        Me.Buttonreadmeopen.Size = New System.Drawing.Size(165, 30)
        Me.Buttonreadmeopen.TabIndex = 0
        Me.Buttonreadmeopen.Text = "readmeを見る"
        Me.Buttonreadmeopen.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Buttonreadmeopen)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.RichTextBoxAbt)
        Me.GroupBox4.Location = New System.Drawing.Point(259, 399)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(450, 156)
        Me.GroupBox4.TabIndex = 14
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "このソフトについて"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 126)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(192, 18)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "必ずreadmeをご覧ください"
        '
        'Labeltitle
        '
        Me.Labeltitle.AutoSize = True
        Me.Labeltitle.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Labeltitle.Location = New System.Drawing.Point(70, 9)
        Me.Labeltitle.Name = "Labeltitle"
        Me.Labeltitle.Size = New System.Drawing.Size(53, 24)
        Me.Labeltitle.TabIndex = 11
        Me.Labeltitle.Text = "title"
        '
        'ProcessReadmeClose
        '
        Me.ProcessReadmeClose.StartInfo.Domain = ""
        Me.ProcessReadmeClose.StartInfo.LoadUserProfile = False
        Me.ProcessReadmeClose.StartInfo.Password = Nothing
        Me.ProcessReadmeClose.StartInfo.StandardErrorEncoding = Nothing
        Me.ProcessReadmeClose.StartInfo.StandardOutputEncoding = Nothing
        Me.ProcessReadmeClose.StartInfo.UserName = ""
        Me.ProcessReadmeClose.SynchronizingObject = Me
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label1)
        Me.GroupBox6.Controls.Add(Me.Buttonhole2)
        Me.GroupBox6.Controls.Add(Me.Buttonhole1)
        Me.GroupBox6.Controls.Add(Me.NumericUpDownhole)
        Me.GroupBox6.Location = New System.Drawing.Point(7, 297)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(120, 96)
        Me.GroupBox6.TabIndex = 9
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "孔の"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "大きさ・・・"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buttonhole2
        '
        Me.Buttonhole2.Font = New System.Drawing.Font("MS UI Gothic", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttonhole2.Location = New System.Drawing.Point(90, 48)
        Me.Buttonhole2.Name = "Buttonhole2"
        Me.Buttonhole2.Size = New System.Drawing.Size(49, 24)
        Me.Buttonhole2.TabIndex = 9
        Me.Buttonhole2.Text = "おおきさをふやす"
        Me.Buttonhole2.UseVisualStyleBackColor = True
        '
        'Buttonhole1
        '
        Me.Buttonhole1.Font = New System.Drawing.Font("MS UI Gothic", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttonhole1.Location = New System.Drawing.Point(90, 75)
        Me.Buttonhole1.Name = "Buttonhole1"
        Me.Buttonhole1.Size = New System.Drawing.Size(48, 24)
        Me.Buttonhole1.TabIndex = 8
        Me.Buttonhole1.Text = "おおきさをへらす"
        Me.Buttonhole1.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Buttondb)
        Me.GroupBox7.Controls.Add(Me.Buttondd)
        Me.GroupBox7.Controls.Add(Me.Label5)
        Me.GroupBox7.Controls.Add(Me.NumericUpDownmax)
        Me.GroupBox7.Location = New System.Drawing.Point(343, 195)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(123, 96)
        Me.GroupBox7.TabIndex = 7
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "一番暗い"
        '
        'Buttondb
        '
        Me.Buttondb.Font = New System.Drawing.Font("MS UI Gothic", 4.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttondb.Location = New System.Drawing.Point(90, 72)
        Me.Buttondb.Name = "Buttondb"
        Me.Buttondb.Size = New System.Drawing.Size(50, 24)
        Me.Buttondb.TabIndex = 13
        Me.Buttondb.Text = "とうめいどをへらす"
        Me.Buttondb.UseVisualStyleBackColor = True
        '
        'Buttondd
        '
        Me.Buttondd.Font = New System.Drawing.Font("MS UI Gothic", 4.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttondd.Location = New System.Drawing.Point(90, 48)
        Me.Buttondd.Name = "Buttondd"
        Me.Buttondd.Size = New System.Drawing.Size(50, 24)
        Me.Buttondd.TabIndex = 12
        Me.Buttondd.Text = "とうめいどをふやす"
        Me.Buttondd.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 18)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "透明度・・・"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NumericUpDownmax
        '
        Me.NumericUpDownmax.Location = New System.Drawing.Point(31, 51)
        Me.NumericUpDownmax.Name = "NumericUpDownmax"
        Me.NumericUpDownmax.Size = New System.Drawing.Size(60, 25)
        Me.NumericUpDownmax.TabIndex = 0
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label9)
        Me.GroupBox8.Controls.Add(Me.Buttonsmpl1)
        Me.GroupBox8.Controls.Add(Me.Buttonsmpl2)
        Me.GroupBox8.Controls.Add(Me.NumericUpDownsmpl)
        Me.GroupBox8.Location = New System.Drawing.Point(136, 297)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(144, 96)
        Me.GroupBox8.TabIndex = 10
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "ポインタ追従"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(24, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(71, 18)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "間隔・・・"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buttonsmpl1
        '
        Me.Buttonsmpl1.Font = New System.Drawing.Font("MS UI Gothic", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttonsmpl1.Location = New System.Drawing.Point(102, 75)
        Me.Buttonsmpl1.Name = "Buttonsmpl1"
        Me.Buttonsmpl1.Size = New System.Drawing.Size(48, 24)
        Me.Buttonsmpl1.TabIndex = 10
        Me.Buttonsmpl1.Text = "かんかくをへらす"
        Me.Buttonsmpl1.UseVisualStyleBackColor = True
        '
        'Buttonsmpl2
        '
        Me.Buttonsmpl2.Font = New System.Drawing.Font("MS UI Gothic", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttonsmpl2.Location = New System.Drawing.Point(102, 48)
        Me.Buttonsmpl2.Name = "Buttonsmpl2"
        Me.Buttonsmpl2.Size = New System.Drawing.Size(81, 24)
        Me.Buttonsmpl2.TabIndex = 10
        Me.Buttonsmpl2.Text = "かんかくをふやす"
        Me.Buttonsmpl2.UseVisualStyleBackColor = True
        '
        'NumericUpDownsmpl
        '
        Me.NumericUpDownsmpl.Location = New System.Drawing.Point(42, 51)
        Me.NumericUpDownsmpl.Name = "NumericUpDownsmpl"
        Me.NumericUpDownsmpl.Size = New System.Drawing.Size(60, 25)
        Me.NumericUpDownsmpl.TabIndex = 0
        '
        'Buttonmore
        '
        Me.Buttonmore.AutoSize = True
        Me.Buttonmore.Location = New System.Drawing.Point(181, 144)
        Me.Buttonmore.Name = "Buttonmore"
        Me.Buttonmore.Size = New System.Drawing.Size(268, 30)
        Me.Buttonmore.TabIndex = 5
        Me.Buttonmore.Text = "↓↓ 詳細画面↓↓"
        Me.Buttonmore.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Buttonmm)
        Me.GroupBox9.Controls.Add(Me.Buttonsm)
        Me.GroupBox9.Controls.Add(Me.Buttonss)
        Me.GroupBox9.Controls.Add(Me.Buttonms)
        Me.GroupBox9.Controls.Add(Me.Label7)
        Me.GroupBox9.Controls.Add(Me.Label8)
        Me.GroupBox9.Controls.Add(Me.NumericUpDowndltb1)
        Me.GroupBox9.Controls.Add(Me.NumericUpDowndltb2)
        Me.GroupBox9.Location = New System.Drawing.Point(475, 195)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(234, 96)
        Me.GroupBox9.TabIndex = 8
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "上のボタンの変化量(%)"
        '
        'Buttonmm
        '
        Me.Buttonmm.Font = New System.Drawing.Font("MS UI Gothic", 4.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttonmm.Location = New System.Drawing.Point(210, 45)
        Me.Buttonmm.Name = "Buttonmm"
        Me.Buttonmm.Size = New System.Drawing.Size(50, 24)
        Me.Buttonmm.TabIndex = 17
        Me.Buttonmm.Text = "もっとをふやす"
        Me.Buttonmm.UseVisualStyleBackColor = True
        '
        'Buttonsm
        '
        Me.Buttonsm.Font = New System.Drawing.Font("MS UI Gothic", 4.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttonsm.Location = New System.Drawing.Point(87, 48)
        Me.Buttonsm.Name = "Buttonsm"
        Me.Buttonsm.Size = New System.Drawing.Size(50, 24)
        Me.Buttonsm.TabIndex = 15
        Me.Buttonsm.Text = "すこしをふやす"
        Me.Buttonsm.UseVisualStyleBackColor = True
        '
        'Buttonss
        '
        Me.Buttonss.Font = New System.Drawing.Font("MS UI Gothic", 4.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttonss.Location = New System.Drawing.Point(87, 75)
        Me.Buttonss.Name = "Buttonss"
        Me.Buttonss.Size = New System.Drawing.Size(50, 24)
        Me.Buttonss.TabIndex = 14
        Me.Buttonss.Text = "すこしをへらす"
        Me.Buttonss.UseVisualStyleBackColor = True
        '
        'Buttonms
        '
        Me.Buttonms.Font = New System.Drawing.Font("MS UI Gothic", 4.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttonms.Location = New System.Drawing.Point(210, 72)
        Me.Buttonms.Name = "Buttonms"
        Me.Buttonms.Size = New System.Drawing.Size(50, 24)
        Me.Buttonms.TabIndex = 16
        Me.Buttonms.Text = "もっとをへらす"
        Me.Buttonms.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(144, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 18)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "もっと・・・"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(21, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 18)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "すこし・・・"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NumericUpDowndltb1
        '
        Me.NumericUpDowndltb1.Location = New System.Drawing.Point(27, 51)
        Me.NumericUpDowndltb1.Name = "NumericUpDowndltb1"
        Me.NumericUpDowndltb1.Size = New System.Drawing.Size(60, 25)
        Me.NumericUpDowndltb1.TabIndex = 0
        Me.NumericUpDowndltb1.Tag = "へんか"
        '
        'NumericUpDowndltb2
        '
        Me.NumericUpDowndltb2.Location = New System.Drawing.Point(150, 51)
        Me.NumericUpDowndltb2.Name = "NumericUpDowndltb2"
        Me.NumericUpDowndltb2.Size = New System.Drawing.Size(60, 25)
        Me.NumericUpDowndltb2.TabIndex = 1
        '
        'Buttondflt
        '
        Me.Buttondflt.AutoSize = True
        Me.Buttondflt.Location = New System.Drawing.Point(10, 525)
        Me.Buttondflt.Name = "Buttondflt"
        Me.Buttondflt.Size = New System.Drawing.Size(165, 30)
        Me.Buttondflt.TabIndex = 15
        Me.Buttondflt.Text = "初期設定に戻す"
        Me.Buttondflt.UseVisualStyleBackColor = True
        '
        'Labelvers
        '
        Me.Labelvers.AutoSize = True
        Me.Labelvers.Location = New System.Drawing.Point(153, 12)
        Me.Labelvers.Name = "Labelvers"
        Me.Labelvers.Size = New System.Drawing.Size(40, 18)
        Me.Labelvers.TabIndex = 5
        Me.Labelvers.Text = "vers"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Labelcolor)
        Me.GroupBox10.Controls.Add(Me.Buttoncolor)
        Me.GroupBox10.Location = New System.Drawing.Point(7, 399)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(243, 108)
        Me.GroupBox10.TabIndex = 13
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "この画面の表示色"
        '
        'Labelautomin
        '
        Me.Labelautomin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Labelautomin.AutoSize = True
        Me.Labelautomin.Location = New System.Drawing.Point(525, 150)
        Me.Labelautomin.Name = "Labelautomin"
        Me.Labelautomin.Size = New System.Drawing.Size(18, 18)
        Me.Labelautomin.TabIndex = 11
        Me.Labelautomin.Text = "  "
        Me.Labelautomin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Timerautomin
        '
        '
        'Labeladj2
        '
        Me.Labeladj2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Labeladj2.AutoSize = True
        Me.Labeladj2.Location = New System.Drawing.Point(345, 45)
        Me.Labeladj2.Name = "Labeladj2"
        Me.Labeladj2.Size = New System.Drawing.Size(28, 18)
        Me.Labeladj2.TabIndex = 11
        Me.Labeladj2.Text = "    "
        Me.Labeladj2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Buttonoskon)
        Me.GroupBox11.Controls.Add(Me.Buttonoskoff)
        Me.GroupBox11.Location = New System.Drawing.Point(532, 297)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(177, 96)
        Me.GroupBox11.TabIndex = 12
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "おせっかいポインタ"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackgroundImage = My.Resources.Resources.mabushi_icon_36x36
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(728, 598)
        Me.Controls.Add(Me.Labeladj2)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.Labelautomin)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.Labelvers)
        Me.Controls.Add(Me.Buttondflt)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Buttonmore)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Labeltitle)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "title"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumericUpDownopc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.NumericUpDowndlts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownhole, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.NumericUpDownautomin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.NumericUpDownmax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.NumericUpDownsmpl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.NumericUpDowndltb1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDowndltb2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RichTextBoxAbt As System.Windows.Forms.RichTextBox
    Friend WithEvents Buttonmaskonoff As System.Windows.Forms.Button
    Friend WithEvents Buttondarker As System.Windows.Forms.Button
    Friend WithEvents Buttondark As System.Windows.Forms.Button
    Friend WithEvents Buttonbrite As System.Windows.Forms.Button
    Friend WithEvents Buttonbriter As System.Windows.Forms.Button
    Friend WithEvents Labeladj As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Buttonadj As System.Windows.Forms.Button
    Friend WithEvents Buttonreadmeopen As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Buttoncolor As System.Windows.Forms.Button
    Friend WithEvents NumericUpDownopc As System.Windows.Forms.NumericUpDown
    Friend WithEvents Labeltitle As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ProcessReadmeClose As System.Diagnostics.Process
    Friend WithEvents NumericUpDownhole As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDownmax As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDowndlts As System.Windows.Forms.NumericUpDown
    Friend WithEvents Labelcolor As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDownsmpl As System.Windows.Forms.NumericUpDown
    Friend WithEvents Buttonmore As System.Windows.Forms.Button
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDowndltb1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDowndltb2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Labelvers As System.Windows.Forms.Label
    Friend WithEvents Buttondflt As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Labelmsk As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Labelautomin As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownautomin As System.Windows.Forms.NumericUpDown
    Friend WithEvents Timerautomin As System.Windows.Forms.Timer
    Friend WithEvents Labeladj2 As System.Windows.Forms.Label
    Friend WithEvents Buttonsmpl2 As System.Windows.Forms.Button
    Friend WithEvents Buttonhole2 As System.Windows.Forms.Button
    Friend WithEvents Buttonhole1 As System.Windows.Forms.Button
    Friend WithEvents Buttonautomin2 As System.Windows.Forms.Button
    Friend WithEvents Buttonautomin1 As System.Windows.Forms.Button
    Friend WithEvents Buttonsmpl1 As System.Windows.Forms.Button
    Friend WithEvents Buttonadj1 As System.Windows.Forms.Button
    Friend WithEvents Buttonadj2 As System.Windows.Forms.Button
    Friend WithEvents Buttonoskoff As System.Windows.Forms.Button
    Friend WithEvents Buttonoskon As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Buttondd As System.Windows.Forms.Button
    Friend WithEvents Buttonmm As System.Windows.Forms.Button
    Friend WithEvents Buttonms As System.Windows.Forms.Button
    Friend WithEvents Buttonsm As System.Windows.Forms.Button
    Friend WithEvents Buttonss As System.Windows.Forms.Button
    Friend WithEvents Buttondb As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label

End Class
