Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TB00 = New System.Windows.Forms.TextBox()
        Me.TB01 = New System.Windows.Forms.TextBox()
        Me.TB02 = New System.Windows.Forms.TextBox()
        Me.TB03 = New System.Windows.Forms.TextBox()
        Me.TB04 = New System.Windows.Forms.TextBox()
        Me.TB05 = New System.Windows.Forms.TextBox()
        Me.TB06 = New System.Windows.Forms.TextBox()
        Me.TB07 = New System.Windows.Forms.TextBox()
        Me.TB08 = New System.Windows.Forms.TextBox()
        Me.TB09 = New System.Windows.Forms.TextBox()
        Me.TB10 = New System.Windows.Forms.TextBox()
        Me.TB11 = New System.Windows.Forms.TextBox()
        Me.TB12 = New System.Windows.Forms.TextBox()
        Me.TB13 = New System.Windows.Forms.TextBox()
        Me.TB14 = New System.Windows.Forms.TextBox()
        Me.TB15 = New System.Windows.Forms.TextBox()
        Me.TB16 = New System.Windows.Forms.TextBox()
        Me.TB17 = New System.Windows.Forms.TextBox()
        Me.TB18 = New System.Windows.Forms.TextBox()
        Me.TB19 = New System.Windows.Forms.TextBox()
        Me.TB20 = New System.Windows.Forms.TextBox()
        Me.TB21 = New System.Windows.Forms.TextBox()
        Me.TB22 = New System.Windows.Forms.TextBox()
        Me.TB23 = New System.Windows.Forms.TextBox()
        Me.TB24 = New System.Windows.Forms.TextBox()
        Me.TB25 = New System.Windows.Forms.TextBox()
        Me.TB26 = New System.Windows.Forms.TextBox()
        Me.TB27 = New System.Windows.Forms.TextBox()
        Me.TB28 = New System.Windows.Forms.TextBox()
        Me.TB29 = New System.Windows.Forms.TextBox()
        Me.TB30 = New System.Windows.Forms.TextBox()
        Me.TB31 = New System.Windows.Forms.TextBox()
        Me.TB32 = New System.Windows.Forms.TextBox()
        Me.TB33 = New System.Windows.Forms.TextBox()
        Me.TB34 = New System.Windows.Forms.TextBox()
        Me.TB35 = New System.Windows.Forms.TextBox()
        Me.TB36 = New System.Windows.Forms.TextBox()
        Me.TB37 = New System.Windows.Forms.TextBox()
        Me.TB38 = New System.Windows.Forms.TextBox()
        Me.TB39 = New System.Windows.Forms.TextBox()
        Me.TB40 = New System.Windows.Forms.TextBox()
        Me.TB41 = New System.Windows.Forms.TextBox()
        Me.TB42 = New System.Windows.Forms.TextBox()
        Me.TB43 = New System.Windows.Forms.TextBox()
        Me.TB44 = New System.Windows.Forms.TextBox()
        Me.TB45 = New System.Windows.Forms.TextBox()
        Me.TB46 = New System.Windows.Forms.TextBox()
        Me.TB47 = New System.Windows.Forms.TextBox()
        Me.TB48 = New System.Windows.Forms.TextBox()
        Me.TB49 = New System.Windows.Forms.TextBox()
        Me.TB50 = New System.Windows.Forms.TextBox()
        Me.TB51 = New System.Windows.Forms.TextBox()
        Me.TB52 = New System.Windows.Forms.TextBox()
        Me.TB53 = New System.Windows.Forms.TextBox()
        Me.TB54 = New System.Windows.Forms.TextBox()
        Me.TB55 = New System.Windows.Forms.TextBox()
        Me.TB56 = New System.Windows.Forms.TextBox()
        Me.TB57 = New System.Windows.Forms.TextBox()
        Me.TB58 = New System.Windows.Forms.TextBox()
        Me.TB59 = New System.Windows.Forms.TextBox()
        Me.TB60 = New System.Windows.Forms.TextBox()
        Me.TB61 = New System.Windows.Forms.TextBox()
        Me.TB62 = New System.Windows.Forms.TextBox()
        Me.TB63 = New System.Windows.Forms.TextBox()
        Me.TB64 = New System.Windows.Forms.TextBox()
        Me.TB65 = New System.Windows.Forms.TextBox()
        Me.TB66 = New System.Windows.Forms.TextBox()
        Me.TB67 = New System.Windows.Forms.TextBox()
        Me.TB68 = New System.Windows.Forms.TextBox()
        Me.TB69 = New System.Windows.Forms.TextBox()
        Me.TB70 = New System.Windows.Forms.TextBox()
        Me.TB71 = New System.Windows.Forms.TextBox()
        Me.TB72 = New System.Windows.Forms.TextBox()
        Me.TB73 = New System.Windows.Forms.TextBox()
        Me.TB74 = New System.Windows.Forms.TextBox()
        Me.TB75 = New System.Windows.Forms.TextBox()
        Me.TB76 = New System.Windows.Forms.TextBox()
        Me.TB77 = New System.Windows.Forms.TextBox()
        Me.TB78 = New System.Windows.Forms.TextBox()
        Me.TB79 = New System.Windows.Forms.TextBox()
        Me.TB80 = New System.Windows.Forms.TextBox()
        Me.TB81 = New System.Windows.Forms.TextBox()
        Me.TB82 = New System.Windows.Forms.TextBox()
        Me.TB83 = New System.Windows.Forms.TextBox()
        Me.TB84 = New System.Windows.Forms.TextBox()
        Me.TB85 = New System.Windows.Forms.TextBox()
        Me.TB86 = New System.Windows.Forms.TextBox()
        Me.TB87 = New System.Windows.Forms.TextBox()
        Me.TB88 = New System.Windows.Forms.TextBox()
        Me.TB89 = New System.Windows.Forms.TextBox()
        Me.TB90 = New System.Windows.Forms.TextBox()
        Me.TB91 = New System.Windows.Forms.TextBox()
        Me.TB92 = New System.Windows.Forms.TextBox()
        Me.TB93 = New System.Windows.Forms.TextBox()
        Me.TB94 = New System.Windows.Forms.TextBox()
        Me.TB95 = New System.Windows.Forms.TextBox()
        Me.TB96 = New System.Windows.Forms.TextBox()
        Me.TB97 = New System.Windows.Forms.TextBox()
        Me.TB98 = New System.Windows.Forms.TextBox()
        Me.TB99 = New System.Windows.Forms.TextBox()
        Me.BB00 = New System.Windows.Forms.TextBox()
        Me.BB01 = New System.Windows.Forms.TextBox()
        Me.BB02 = New System.Windows.Forms.TextBox()
        Me.BB03 = New System.Windows.Forms.TextBox()
        Me.BB04 = New System.Windows.Forms.TextBox()
        Me.BB05 = New System.Windows.Forms.TextBox()
        Me.BB06 = New System.Windows.Forms.TextBox()
        Me.BB07 = New System.Windows.Forms.TextBox()
        Me.BB08 = New System.Windows.Forms.TextBox()
        Me.BB09 = New System.Windows.Forms.TextBox()
        Me.BB10 = New System.Windows.Forms.TextBox()
        Me.BB11 = New System.Windows.Forms.TextBox()
        Me.BB12 = New System.Windows.Forms.TextBox()
        Me.BB13 = New System.Windows.Forms.TextBox()
        Me.BB14 = New System.Windows.Forms.TextBox()
        Me.BB15 = New System.Windows.Forms.TextBox()
        Me.BB16 = New System.Windows.Forms.TextBox()
        Me.BB17 = New System.Windows.Forms.TextBox()
        Me.BB18 = New System.Windows.Forms.TextBox()
        Me.BB19 = New System.Windows.Forms.TextBox()
        Me.BB20 = New System.Windows.Forms.TextBox()
        Me.CB1 = New System.Windows.Forms.ComboBox()
        Me.CB2 = New System.Windows.Forms.ComboBox()
        Me.CB3 = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.加算 = New System.Windows.Forms.RadioButton()
        Me.減算 = New System.Windows.Forms.RadioButton()
        Me.乗算 = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.履歴 = New System.Windows.Forms.RadioButton()
        Me.ランク = New System.Windows.Forms.RadioButton()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.TimeD = New System.Windows.Forms.Label()
        Me.LB1 = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ファイルFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.終了XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TB00
        '
        Me.TB00.Location = New System.Drawing.Point(60, 100)
        Me.TB00.Name = "TB00"
        Me.TB00.Size = New System.Drawing.Size(40, 23)
        Me.TB00.TabIndex = 0
        '
        'TB01
        '
        Me.TB01.Location = New System.Drawing.Point(104, 100)
        Me.TB01.Name = "TB01"
        Me.TB01.Size = New System.Drawing.Size(40, 23)
        Me.TB01.TabIndex = 1
        '
        'TB02
        '
        Me.TB02.Location = New System.Drawing.Point(148, 100)
        Me.TB02.Name = "TB02"
        Me.TB02.Size = New System.Drawing.Size(40, 23)
        Me.TB02.TabIndex = 2
        '
        'TB03
        '
        Me.TB03.Location = New System.Drawing.Point(192, 100)
        Me.TB03.Name = "TB03"
        Me.TB03.Size = New System.Drawing.Size(40, 23)
        Me.TB03.TabIndex = 3
        '
        'TB04
        '
        Me.TB04.Location = New System.Drawing.Point(236, 100)
        Me.TB04.Name = "TB04"
        Me.TB04.Size = New System.Drawing.Size(40, 23)
        Me.TB04.TabIndex = 4
        '
        'TB05
        '
        Me.TB05.Location = New System.Drawing.Point(280, 100)
        Me.TB05.Name = "TB05"
        Me.TB05.Size = New System.Drawing.Size(40, 23)
        Me.TB05.TabIndex = 5
        '
        'TB06
        '
        Me.TB06.Location = New System.Drawing.Point(324, 100)
        Me.TB06.Name = "TB06"
        Me.TB06.Size = New System.Drawing.Size(40, 23)
        Me.TB06.TabIndex = 6
        '
        'TB07
        '
        Me.TB07.Location = New System.Drawing.Point(368, 100)
        Me.TB07.Name = "TB07"
        Me.TB07.Size = New System.Drawing.Size(40, 23)
        Me.TB07.TabIndex = 7
        '
        'TB08
        '
        Me.TB08.Location = New System.Drawing.Point(412, 100)
        Me.TB08.Name = "TB08"
        Me.TB08.Size = New System.Drawing.Size(40, 23)
        Me.TB08.TabIndex = 8
        '
        'TB09
        '
        Me.TB09.Location = New System.Drawing.Point(456, 100)
        Me.TB09.Name = "TB09"
        Me.TB09.Size = New System.Drawing.Size(40, 23)
        Me.TB09.TabIndex = 9
        '
        'TB10
        '
        Me.TB10.Location = New System.Drawing.Point(60, 130)
        Me.TB10.Name = "TB10"
        Me.TB10.Size = New System.Drawing.Size(40, 23)
        Me.TB10.TabIndex = 10
        '
        'TB11
        '
        Me.TB11.Location = New System.Drawing.Point(104, 130)
        Me.TB11.Name = "TB11"
        Me.TB11.Size = New System.Drawing.Size(40, 23)
        Me.TB11.TabIndex = 11
        '
        'TB12
        '
        Me.TB12.Location = New System.Drawing.Point(148, 130)
        Me.TB12.Name = "TB12"
        Me.TB12.Size = New System.Drawing.Size(40, 23)
        Me.TB12.TabIndex = 12
        '
        'TB13
        '
        Me.TB13.Location = New System.Drawing.Point(192, 130)
        Me.TB13.Name = "TB13"
        Me.TB13.Size = New System.Drawing.Size(40, 23)
        Me.TB13.TabIndex = 13
        '
        'TB14
        '
        Me.TB14.Location = New System.Drawing.Point(236, 130)
        Me.TB14.Name = "TB14"
        Me.TB14.Size = New System.Drawing.Size(40, 23)
        Me.TB14.TabIndex = 14
        '
        'TB15
        '
        Me.TB15.Location = New System.Drawing.Point(280, 130)
        Me.TB15.Name = "TB15"
        Me.TB15.Size = New System.Drawing.Size(40, 23)
        Me.TB15.TabIndex = 15
        '
        'TB16
        '
        Me.TB16.Location = New System.Drawing.Point(324, 130)
        Me.TB16.Name = "TB16"
        Me.TB16.Size = New System.Drawing.Size(40, 23)
        Me.TB16.TabIndex = 16
        '
        'TB17
        '
        Me.TB17.Location = New System.Drawing.Point(368, 130)
        Me.TB17.Name = "TB17"
        Me.TB17.Size = New System.Drawing.Size(40, 23)
        Me.TB17.TabIndex = 17
        '
        'TB18
        '
        Me.TB18.Location = New System.Drawing.Point(412, 130)
        Me.TB18.Name = "TB18"
        Me.TB18.Size = New System.Drawing.Size(40, 23)
        Me.TB18.TabIndex = 18
        '
        'TB19
        '
        Me.TB19.Location = New System.Drawing.Point(456, 130)
        Me.TB19.Name = "TB19"
        Me.TB19.Size = New System.Drawing.Size(40, 23)
        Me.TB19.TabIndex = 19
        '
        'TB20
        '
        Me.TB20.Location = New System.Drawing.Point(60, 160)
        Me.TB20.Name = "TB20"
        Me.TB20.Size = New System.Drawing.Size(40, 23)
        Me.TB20.TabIndex = 20
        '
        'TB21
        '
        Me.TB21.Location = New System.Drawing.Point(104, 160)
        Me.TB21.Name = "TB21"
        Me.TB21.Size = New System.Drawing.Size(40, 23)
        Me.TB21.TabIndex = 21
        '
        'TB22
        '
        Me.TB22.Location = New System.Drawing.Point(148, 160)
        Me.TB22.Name = "TB22"
        Me.TB22.Size = New System.Drawing.Size(40, 23)
        Me.TB22.TabIndex = 22
        '
        'TB23
        '
        Me.TB23.Location = New System.Drawing.Point(192, 160)
        Me.TB23.Name = "TB23"
        Me.TB23.Size = New System.Drawing.Size(40, 23)
        Me.TB23.TabIndex = 23
        '
        'TB24
        '
        Me.TB24.Location = New System.Drawing.Point(236, 160)
        Me.TB24.Name = "TB24"
        Me.TB24.Size = New System.Drawing.Size(40, 23)
        Me.TB24.TabIndex = 24
        '
        'TB25
        '
        Me.TB25.Location = New System.Drawing.Point(280, 160)
        Me.TB25.Name = "TB25"
        Me.TB25.Size = New System.Drawing.Size(40, 23)
        Me.TB25.TabIndex = 25
        '
        'TB26
        '
        Me.TB26.Location = New System.Drawing.Point(324, 160)
        Me.TB26.Name = "TB26"
        Me.TB26.Size = New System.Drawing.Size(40, 23)
        Me.TB26.TabIndex = 26
        '
        'TB27
        '
        Me.TB27.Location = New System.Drawing.Point(368, 160)
        Me.TB27.Name = "TB27"
        Me.TB27.Size = New System.Drawing.Size(40, 23)
        Me.TB27.TabIndex = 27
        '
        'TB28
        '
        Me.TB28.Location = New System.Drawing.Point(412, 160)
        Me.TB28.Name = "TB28"
        Me.TB28.Size = New System.Drawing.Size(40, 23)
        Me.TB28.TabIndex = 28
        '
        'TB29
        '
        Me.TB29.Location = New System.Drawing.Point(456, 160)
        Me.TB29.Name = "TB29"
        Me.TB29.Size = New System.Drawing.Size(40, 23)
        Me.TB29.TabIndex = 29
        '
        'TB30
        '
        Me.TB30.Location = New System.Drawing.Point(60, 190)
        Me.TB30.Name = "TB30"
        Me.TB30.Size = New System.Drawing.Size(40, 23)
        Me.TB30.TabIndex = 30
        '
        'TB31
        '
        Me.TB31.Location = New System.Drawing.Point(104, 190)
        Me.TB31.Name = "TB31"
        Me.TB31.Size = New System.Drawing.Size(40, 23)
        Me.TB31.TabIndex = 31
        '
        'TB32
        '
        Me.TB32.Location = New System.Drawing.Point(148, 190)
        Me.TB32.Name = "TB32"
        Me.TB32.Size = New System.Drawing.Size(40, 23)
        Me.TB32.TabIndex = 32
        '
        'TB33
        '
        Me.TB33.Location = New System.Drawing.Point(192, 190)
        Me.TB33.Name = "TB33"
        Me.TB33.Size = New System.Drawing.Size(40, 23)
        Me.TB33.TabIndex = 33
        '
        'TB34
        '
        Me.TB34.Location = New System.Drawing.Point(236, 190)
        Me.TB34.Name = "TB34"
        Me.TB34.Size = New System.Drawing.Size(40, 23)
        Me.TB34.TabIndex = 34
        '
        'TB35
        '
        Me.TB35.Location = New System.Drawing.Point(280, 190)
        Me.TB35.Name = "TB35"
        Me.TB35.Size = New System.Drawing.Size(40, 23)
        Me.TB35.TabIndex = 35
        '
        'TB36
        '
        Me.TB36.Location = New System.Drawing.Point(324, 190)
        Me.TB36.Name = "TB36"
        Me.TB36.Size = New System.Drawing.Size(40, 23)
        Me.TB36.TabIndex = 36
        '
        'TB37
        '
        Me.TB37.Location = New System.Drawing.Point(368, 190)
        Me.TB37.Name = "TB37"
        Me.TB37.Size = New System.Drawing.Size(40, 23)
        Me.TB37.TabIndex = 37
        '
        'TB38
        '
        Me.TB38.Location = New System.Drawing.Point(412, 190)
        Me.TB38.Name = "TB38"
        Me.TB38.Size = New System.Drawing.Size(40, 23)
        Me.TB38.TabIndex = 38
        '
        'TB39
        '
        Me.TB39.Location = New System.Drawing.Point(456, 190)
        Me.TB39.Name = "TB39"
        Me.TB39.Size = New System.Drawing.Size(40, 23)
        Me.TB39.TabIndex = 39
        '
        'TB40
        '
        Me.TB40.Location = New System.Drawing.Point(60, 220)
        Me.TB40.Name = "TB40"
        Me.TB40.Size = New System.Drawing.Size(40, 23)
        Me.TB40.TabIndex = 40
        '
        'TB41
        '
        Me.TB41.Location = New System.Drawing.Point(104, 220)
        Me.TB41.Name = "TB41"
        Me.TB41.Size = New System.Drawing.Size(40, 23)
        Me.TB41.TabIndex = 41
        '
        'TB42
        '
        Me.TB42.Location = New System.Drawing.Point(148, 220)
        Me.TB42.Name = "TB42"
        Me.TB42.Size = New System.Drawing.Size(40, 23)
        Me.TB42.TabIndex = 42
        '
        'TB43
        '
        Me.TB43.Location = New System.Drawing.Point(192, 220)
        Me.TB43.Name = "TB43"
        Me.TB43.Size = New System.Drawing.Size(40, 23)
        Me.TB43.TabIndex = 43
        '
        'TB44
        '
        Me.TB44.Location = New System.Drawing.Point(236, 220)
        Me.TB44.Name = "TB44"
        Me.TB44.Size = New System.Drawing.Size(40, 23)
        Me.TB44.TabIndex = 44
        '
        'TB45
        '
        Me.TB45.Location = New System.Drawing.Point(280, 220)
        Me.TB45.Name = "TB45"
        Me.TB45.Size = New System.Drawing.Size(40, 23)
        Me.TB45.TabIndex = 45
        '
        'TB46
        '
        Me.TB46.Location = New System.Drawing.Point(324, 220)
        Me.TB46.Name = "TB46"
        Me.TB46.Size = New System.Drawing.Size(40, 23)
        Me.TB46.TabIndex = 46
        '
        'TB47
        '
        Me.TB47.Location = New System.Drawing.Point(368, 220)
        Me.TB47.Name = "TB47"
        Me.TB47.Size = New System.Drawing.Size(40, 23)
        Me.TB47.TabIndex = 47
        '
        'TB48
        '
        Me.TB48.Location = New System.Drawing.Point(412, 220)
        Me.TB48.Name = "TB48"
        Me.TB48.Size = New System.Drawing.Size(40, 23)
        Me.TB48.TabIndex = 48
        '
        'TB49
        '
        Me.TB49.Location = New System.Drawing.Point(456, 220)
        Me.TB49.Name = "TB49"
        Me.TB49.Size = New System.Drawing.Size(40, 23)
        Me.TB49.TabIndex = 49
        '
        'TB50
        '
        Me.TB50.Location = New System.Drawing.Point(60, 250)
        Me.TB50.Name = "TB50"
        Me.TB50.Size = New System.Drawing.Size(40, 23)
        Me.TB50.TabIndex = 50
        '
        'TB51
        '
        Me.TB51.Location = New System.Drawing.Point(104, 250)
        Me.TB51.Name = "TB51"
        Me.TB51.Size = New System.Drawing.Size(40, 23)
        Me.TB51.TabIndex = 51
        '
        'TB52
        '
        Me.TB52.Location = New System.Drawing.Point(148, 250)
        Me.TB52.Name = "TB52"
        Me.TB52.Size = New System.Drawing.Size(40, 23)
        Me.TB52.TabIndex = 52
        '
        'TB53
        '
        Me.TB53.Location = New System.Drawing.Point(192, 250)
        Me.TB53.Name = "TB53"
        Me.TB53.Size = New System.Drawing.Size(40, 23)
        Me.TB53.TabIndex = 53
        '
        'TB54
        '
        Me.TB54.Location = New System.Drawing.Point(236, 250)
        Me.TB54.Name = "TB54"
        Me.TB54.Size = New System.Drawing.Size(40, 23)
        Me.TB54.TabIndex = 54
        '
        'TB55
        '
        Me.TB55.Location = New System.Drawing.Point(280, 250)
        Me.TB55.Name = "TB55"
        Me.TB55.Size = New System.Drawing.Size(40, 23)
        Me.TB55.TabIndex = 55
        '
        'TB56
        '
        Me.TB56.Location = New System.Drawing.Point(324, 250)
        Me.TB56.Name = "TB56"
        Me.TB56.Size = New System.Drawing.Size(40, 23)
        Me.TB56.TabIndex = 56
        '
        'TB57
        '
        Me.TB57.Location = New System.Drawing.Point(368, 250)
        Me.TB57.Name = "TB57"
        Me.TB57.Size = New System.Drawing.Size(40, 23)
        Me.TB57.TabIndex = 57
        '
        'TB58
        '
        Me.TB58.Location = New System.Drawing.Point(412, 250)
        Me.TB58.Name = "TB58"
        Me.TB58.Size = New System.Drawing.Size(40, 23)
        Me.TB58.TabIndex = 58
        '
        'TB59
        '
        Me.TB59.Location = New System.Drawing.Point(456, 250)
        Me.TB59.Name = "TB59"
        Me.TB59.Size = New System.Drawing.Size(40, 23)
        Me.TB59.TabIndex = 59
        '
        'TB60
        '
        Me.TB60.Location = New System.Drawing.Point(60, 280)
        Me.TB60.Name = "TB60"
        Me.TB60.Size = New System.Drawing.Size(40, 23)
        Me.TB60.TabIndex = 60
        '
        'TB61
        '
        Me.TB61.Location = New System.Drawing.Point(104, 280)
        Me.TB61.Name = "TB61"
        Me.TB61.Size = New System.Drawing.Size(40, 23)
        Me.TB61.TabIndex = 61
        '
        'TB62
        '
        Me.TB62.Location = New System.Drawing.Point(148, 280)
        Me.TB62.Name = "TB62"
        Me.TB62.Size = New System.Drawing.Size(40, 23)
        Me.TB62.TabIndex = 62
        '
        'TB63
        '
        Me.TB63.Location = New System.Drawing.Point(192, 280)
        Me.TB63.Name = "TB63"
        Me.TB63.Size = New System.Drawing.Size(40, 23)
        Me.TB63.TabIndex = 63
        '
        'TB64
        '
        Me.TB64.Location = New System.Drawing.Point(236, 280)
        Me.TB64.Name = "TB64"
        Me.TB64.Size = New System.Drawing.Size(40, 23)
        Me.TB64.TabIndex = 64
        '
        'TB65
        '
        Me.TB65.Location = New System.Drawing.Point(280, 280)
        Me.TB65.Name = "TB65"
        Me.TB65.Size = New System.Drawing.Size(40, 23)
        Me.TB65.TabIndex = 65
        '
        'TB66
        '
        Me.TB66.Location = New System.Drawing.Point(324, 280)
        Me.TB66.Name = "TB66"
        Me.TB66.Size = New System.Drawing.Size(40, 23)
        Me.TB66.TabIndex = 66
        '
        'TB67
        '
        Me.TB67.Location = New System.Drawing.Point(368, 280)
        Me.TB67.Name = "TB67"
        Me.TB67.Size = New System.Drawing.Size(40, 23)
        Me.TB67.TabIndex = 67
        '
        'TB68
        '
        Me.TB68.Location = New System.Drawing.Point(412, 280)
        Me.TB68.Name = "TB68"
        Me.TB68.Size = New System.Drawing.Size(40, 23)
        Me.TB68.TabIndex = 68
        '
        'TB69
        '
        Me.TB69.Location = New System.Drawing.Point(456, 280)
        Me.TB69.Name = "TB69"
        Me.TB69.Size = New System.Drawing.Size(40, 23)
        Me.TB69.TabIndex = 69
        '
        'TB70
        '
        Me.TB70.Location = New System.Drawing.Point(60, 310)
        Me.TB70.Name = "TB70"
        Me.TB70.Size = New System.Drawing.Size(40, 23)
        Me.TB70.TabIndex = 70
        '
        'TB71
        '
        Me.TB71.Location = New System.Drawing.Point(104, 310)
        Me.TB71.Name = "TB71"
        Me.TB71.Size = New System.Drawing.Size(40, 23)
        Me.TB71.TabIndex = 71
        '
        'TB72
        '
        Me.TB72.Location = New System.Drawing.Point(148, 310)
        Me.TB72.Name = "TB72"
        Me.TB72.Size = New System.Drawing.Size(40, 23)
        Me.TB72.TabIndex = 72
        '
        'TB73
        '
        Me.TB73.Location = New System.Drawing.Point(192, 310)
        Me.TB73.Name = "TB73"
        Me.TB73.Size = New System.Drawing.Size(40, 23)
        Me.TB73.TabIndex = 73
        '
        'TB74
        '
        Me.TB74.Location = New System.Drawing.Point(236, 310)
        Me.TB74.Name = "TB74"
        Me.TB74.Size = New System.Drawing.Size(40, 23)
        Me.TB74.TabIndex = 74
        '
        'TB75
        '
        Me.TB75.Location = New System.Drawing.Point(280, 310)
        Me.TB75.Name = "TB75"
        Me.TB75.Size = New System.Drawing.Size(40, 23)
        Me.TB75.TabIndex = 75
        '
        'TB76
        '
        Me.TB76.Location = New System.Drawing.Point(324, 310)
        Me.TB76.Name = "TB76"
        Me.TB76.Size = New System.Drawing.Size(40, 23)
        Me.TB76.TabIndex = 76
        '
        'TB77
        '
        Me.TB77.Location = New System.Drawing.Point(368, 310)
        Me.TB77.Name = "TB77"
        Me.TB77.Size = New System.Drawing.Size(40, 23)
        Me.TB77.TabIndex = 77
        '
        'TB78
        '
        Me.TB78.Location = New System.Drawing.Point(412, 310)
        Me.TB78.Name = "TB78"
        Me.TB78.Size = New System.Drawing.Size(40, 23)
        Me.TB78.TabIndex = 78
        '
        'TB79
        '
        Me.TB79.Location = New System.Drawing.Point(456, 310)
        Me.TB79.Name = "TB79"
        Me.TB79.Size = New System.Drawing.Size(40, 23)
        Me.TB79.TabIndex = 79
        '
        'TB80
        '
        Me.TB80.Location = New System.Drawing.Point(60, 340)
        Me.TB80.Name = "TB80"
        Me.TB80.Size = New System.Drawing.Size(40, 23)
        Me.TB80.TabIndex = 80
        '
        'TB81
        '
        Me.TB81.Location = New System.Drawing.Point(104, 340)
        Me.TB81.Name = "TB81"
        Me.TB81.Size = New System.Drawing.Size(40, 23)
        Me.TB81.TabIndex = 81
        '
        'TB82
        '
        Me.TB82.Location = New System.Drawing.Point(148, 340)
        Me.TB82.Name = "TB82"
        Me.TB82.Size = New System.Drawing.Size(40, 23)
        Me.TB82.TabIndex = 82
        '
        'TB83
        '
        Me.TB83.Location = New System.Drawing.Point(192, 340)
        Me.TB83.Name = "TB83"
        Me.TB83.Size = New System.Drawing.Size(40, 23)
        Me.TB83.TabIndex = 83
        '
        'TB84
        '
        Me.TB84.Location = New System.Drawing.Point(236, 340)
        Me.TB84.Name = "TB84"
        Me.TB84.Size = New System.Drawing.Size(40, 23)
        Me.TB84.TabIndex = 84
        '
        'TB85
        '
        Me.TB85.Location = New System.Drawing.Point(280, 340)
        Me.TB85.Name = "TB85"
        Me.TB85.Size = New System.Drawing.Size(40, 23)
        Me.TB85.TabIndex = 85
        '
        'TB86
        '
        Me.TB86.Location = New System.Drawing.Point(324, 340)
        Me.TB86.Name = "TB86"
        Me.TB86.Size = New System.Drawing.Size(40, 23)
        Me.TB86.TabIndex = 86
        '
        'TB87
        '
        Me.TB87.Location = New System.Drawing.Point(368, 340)
        Me.TB87.Name = "TB87"
        Me.TB87.Size = New System.Drawing.Size(40, 23)
        Me.TB87.TabIndex = 87
        '
        'TB88
        '
        Me.TB88.Location = New System.Drawing.Point(412, 340)
        Me.TB88.Name = "TB88"
        Me.TB88.Size = New System.Drawing.Size(40, 23)
        Me.TB88.TabIndex = 88
        '
        'TB89
        '
        Me.TB89.Location = New System.Drawing.Point(456, 340)
        Me.TB89.Name = "TB89"
        Me.TB89.Size = New System.Drawing.Size(40, 23)
        Me.TB89.TabIndex = 89
        '
        'TB90
        '
        Me.TB90.Location = New System.Drawing.Point(60, 370)
        Me.TB90.Name = "TB90"
        Me.TB90.Size = New System.Drawing.Size(40, 23)
        Me.TB90.TabIndex = 90
        '
        'TB91
        '
        Me.TB91.Location = New System.Drawing.Point(104, 370)
        Me.TB91.Name = "TB91"
        Me.TB91.Size = New System.Drawing.Size(40, 23)
        Me.TB91.TabIndex = 91
        '
        'TB92
        '
        Me.TB92.Location = New System.Drawing.Point(148, 370)
        Me.TB92.Name = "TB92"
        Me.TB92.Size = New System.Drawing.Size(40, 23)
        Me.TB92.TabIndex = 92
        '
        'TB93
        '
        Me.TB93.Location = New System.Drawing.Point(192, 370)
        Me.TB93.Name = "TB93"
        Me.TB93.Size = New System.Drawing.Size(40, 23)
        Me.TB93.TabIndex = 93
        '
        'TB94
        '
        Me.TB94.Location = New System.Drawing.Point(236, 370)
        Me.TB94.Name = "TB94"
        Me.TB94.Size = New System.Drawing.Size(40, 23)
        Me.TB94.TabIndex = 94
        '
        'TB95
        '
        Me.TB95.Location = New System.Drawing.Point(280, 370)
        Me.TB95.Name = "TB95"
        Me.TB95.Size = New System.Drawing.Size(40, 23)
        Me.TB95.TabIndex = 95
        '
        'TB96
        '
        Me.TB96.Location = New System.Drawing.Point(324, 370)
        Me.TB96.Name = "TB96"
        Me.TB96.Size = New System.Drawing.Size(40, 23)
        Me.TB96.TabIndex = 96
        '
        'TB97
        '
        Me.TB97.Location = New System.Drawing.Point(368, 370)
        Me.TB97.Name = "TB97"
        Me.TB97.Size = New System.Drawing.Size(40, 23)
        Me.TB97.TabIndex = 97
        '
        'TB98
        '
        Me.TB98.Location = New System.Drawing.Point(412, 370)
        Me.TB98.Name = "TB98"
        Me.TB98.Size = New System.Drawing.Size(40, 23)
        Me.TB98.TabIndex = 98
        '
        'TB99
        '
        Me.TB99.Location = New System.Drawing.Point(456, 370)
        Me.TB99.Name = "TB99"
        Me.TB99.Size = New System.Drawing.Size(40, 23)
        Me.TB99.TabIndex = 99
        '
        'BB00
        '
        Me.BB00.Location = New System.Drawing.Point(60, 70)
        Me.BB00.Name = "BB00"
        Me.BB00.ReadOnly = True
        Me.BB00.Size = New System.Drawing.Size(40, 23)
        Me.BB00.TabIndex = 100
        '
        'BB01
        '
        Me.BB01.Location = New System.Drawing.Point(104, 70)
        Me.BB01.Name = "BB01"
        Me.BB01.ReadOnly = True
        Me.BB01.Size = New System.Drawing.Size(40, 23)
        Me.BB01.TabIndex = 101
        '
        'BB02
        '
        Me.BB02.Location = New System.Drawing.Point(148, 70)
        Me.BB02.Name = "BB02"
        Me.BB02.ReadOnly = True
        Me.BB02.Size = New System.Drawing.Size(40, 23)
        Me.BB02.TabIndex = 102
        '
        'BB03
        '
        Me.BB03.Location = New System.Drawing.Point(192, 70)
        Me.BB03.Name = "BB03"
        Me.BB03.ReadOnly = True
        Me.BB03.Size = New System.Drawing.Size(40, 23)
        Me.BB03.TabIndex = 103
        '
        'BB04
        '
        Me.BB04.Location = New System.Drawing.Point(236, 70)
        Me.BB04.Name = "BB04"
        Me.BB04.ReadOnly = True
        Me.BB04.Size = New System.Drawing.Size(40, 23)
        Me.BB04.TabIndex = 104
        '
        'BB05
        '
        Me.BB05.Location = New System.Drawing.Point(280, 70)
        Me.BB05.Name = "BB05"
        Me.BB05.ReadOnly = True
        Me.BB05.Size = New System.Drawing.Size(40, 23)
        Me.BB05.TabIndex = 105
        '
        'BB06
        '
        Me.BB06.Location = New System.Drawing.Point(324, 70)
        Me.BB06.Name = "BB06"
        Me.BB06.ReadOnly = True
        Me.BB06.Size = New System.Drawing.Size(40, 23)
        Me.BB06.TabIndex = 106
        '
        'BB07
        '
        Me.BB07.Location = New System.Drawing.Point(368, 70)
        Me.BB07.Name = "BB07"
        Me.BB07.ReadOnly = True
        Me.BB07.Size = New System.Drawing.Size(40, 23)
        Me.BB07.TabIndex = 107
        '
        'BB08
        '
        Me.BB08.Location = New System.Drawing.Point(412, 70)
        Me.BB08.Name = "BB08"
        Me.BB08.ReadOnly = True
        Me.BB08.Size = New System.Drawing.Size(40, 23)
        Me.BB08.TabIndex = 108
        '
        'BB09
        '
        Me.BB09.Location = New System.Drawing.Point(456, 70)
        Me.BB09.Name = "BB09"
        Me.BB09.ReadOnly = True
        Me.BB09.Size = New System.Drawing.Size(40, 23)
        Me.BB09.TabIndex = 109
        '
        'BB10
        '
        Me.BB10.Location = New System.Drawing.Point(10, 100)
        Me.BB10.Name = "BB10"
        Me.BB10.ReadOnly = True
        Me.BB10.Size = New System.Drawing.Size(40, 23)
        Me.BB10.TabIndex = 110
        '
        'BB11
        '
        Me.BB11.Location = New System.Drawing.Point(10, 130)
        Me.BB11.Name = "BB11"
        Me.BB11.ReadOnly = True
        Me.BB11.Size = New System.Drawing.Size(40, 23)
        Me.BB11.TabIndex = 111
        '
        'BB12
        '
        Me.BB12.Location = New System.Drawing.Point(10, 160)
        Me.BB12.Name = "BB12"
        Me.BB12.ReadOnly = True
        Me.BB12.Size = New System.Drawing.Size(40, 23)
        Me.BB12.TabIndex = 112
        '
        'BB13
        '
        Me.BB13.Location = New System.Drawing.Point(10, 190)
        Me.BB13.Name = "BB13"
        Me.BB13.ReadOnly = True
        Me.BB13.Size = New System.Drawing.Size(40, 23)
        Me.BB13.TabIndex = 113
        '
        'BB14
        '
        Me.BB14.Location = New System.Drawing.Point(10, 220)
        Me.BB14.Name = "BB14"
        Me.BB14.ReadOnly = True
        Me.BB14.Size = New System.Drawing.Size(40, 23)
        Me.BB14.TabIndex = 114
        '
        'BB15
        '
        Me.BB15.Location = New System.Drawing.Point(10, 250)
        Me.BB15.Name = "BB15"
        Me.BB15.ReadOnly = True
        Me.BB15.Size = New System.Drawing.Size(40, 23)
        Me.BB15.TabIndex = 115
        '
        'BB16
        '
        Me.BB16.Location = New System.Drawing.Point(10, 280)
        Me.BB16.Name = "BB16"
        Me.BB16.ReadOnly = True
        Me.BB16.Size = New System.Drawing.Size(40, 23)
        Me.BB16.TabIndex = 116
        '
        'BB17
        '
        Me.BB17.Location = New System.Drawing.Point(10, 310)
        Me.BB17.Name = "BB17"
        Me.BB17.ReadOnly = True
        Me.BB17.Size = New System.Drawing.Size(40, 23)
        Me.BB17.TabIndex = 117
        '
        'BB18
        '
        Me.BB18.Location = New System.Drawing.Point(10, 340)
        Me.BB18.Name = "BB18"
        Me.BB18.ReadOnly = True
        Me.BB18.Size = New System.Drawing.Size(40, 23)
        Me.BB18.TabIndex = 118
        '
        'BB19
        '
        Me.BB19.Location = New System.Drawing.Point(10, 370)
        Me.BB19.Name = "BB19"
        Me.BB19.ReadOnly = True
        Me.BB19.Size = New System.Drawing.Size(40, 23)
        Me.BB19.TabIndex = 119
        '
        'BB20
        '
        Me.BB20.Location = New System.Drawing.Point(10, 70)
        Me.BB20.Name = "BB20"
        Me.BB20.ReadOnly = True
        Me.BB20.Size = New System.Drawing.Size(40, 23)
        Me.BB20.TabIndex = 120
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(520, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 121
        Me.Label1.Text = "名前"
        '
        'CB1
        '
        Me.CB1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB1.Location = New System.Drawing.Point(570, 36)
        Me.CB1.Name = "CB1"
        Me.CB1.Size = New System.Drawing.Size(200, 24)
        Me.CB1.TabIndex = 122
        '
        'CB2
        '
        Me.CB2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB2.Location = New System.Drawing.Point(520, 500)
        Me.CB2.Name = "CB2"
        Me.CB2.Size = New System.Drawing.Size(60, 24)
        Me.CB2.TabIndex = 123
        Me.CB2.Visible = False
        '
        'CB3
        '
        Me.CB3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB3.Location = New System.Drawing.Point(590, 500)
        Me.CB3.Name = "CB3"
        Me.CB3.Size = New System.Drawing.Size(60, 24)
        Me.CB3.TabIndex = 124
        Me.CB3.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(520, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 125
        Me.Label2.Text = "演算"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.加算)
        Me.Panel1.Controls.Add(Me.減算)
        Me.Panel1.Controls.Add(Me.乗算)
        Me.Panel1.Location = New System.Drawing.Point(570, 70)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 30)
        Me.Panel1.TabIndex = 126
        '
        '加算
        '
        Me.加算.AutoSize = True
        Me.加算.Location = New System.Drawing.Point(3, 5)
        Me.加算.Name = "加算"
        Me.加算.Size = New System.Drawing.Size(62, 20)
        Me.加算.TabIndex = 0
        Me.加算.Text = "加算"
        '
        '減算
        '
        Me.減算.AutoSize = True
        Me.減算.Location = New System.Drawing.Point(69, 5)
        Me.減算.Name = "減算"
        Me.減算.Size = New System.Drawing.Size(62, 20)
        Me.減算.TabIndex = 1
        Me.減算.Text = "減算"
        '
        '乗算
        '
        Me.乗算.AutoSize = True
        Me.乗算.Location = New System.Drawing.Point(135, 5)
        Me.乗算.Name = "乗算"
        Me.乗算.Size = New System.Drawing.Size(62, 20)
        Me.乗算.TabIndex = 2
        Me.乗算.Text = "乗算"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(520, 122)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 16)
        Me.Label3.TabIndex = 127
        Me.Label3.Text = "時間"
        '
        'TimeD
        '
        Me.TimeD.Location = New System.Drawing.Point(570, 110)
        Me.TimeD.Name = "TimeD"
        Me.TimeD.Size = New System.Drawing.Size(200, 44)
        Me.TimeD.TabIndex = 128
        Me.TimeD.Text = "00:00:00"
        Me.TimeD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(520, 166)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 16)
        Me.Label5.TabIndex = 129
        Me.Label5.Text = "進度"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(570, 164)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(200, 20)
        Me.ProgressBar1.TabIndex = 130
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(520, 198)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(120, 30)
        Me.Button2.TabIndex = 131
        Me.Button2.Text = "ストップ"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(650, 198)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 30)
        Me.Button1.TabIndex = 132
        Me.Button1.Text = "再開"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(520, 234)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(120, 30)
        Me.Button3.TabIndex = 133
        Me.Button3.Text = "やり直し"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(650, 234)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(120, 30)
        Me.Button4.TabIndex = 134
        Me.Button4.Text = "採点"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(520, 280)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 135
        Me.Label4.Text = "成績"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.履歴)
        Me.Panel2.Controls.Add(Me.ランク)
        Me.Panel2.Location = New System.Drawing.Point(570, 274)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 30)
        Me.Panel2.TabIndex = 136
        '
        '履歴
        '
        Me.履歴.AutoSize = True
        Me.履歴.Location = New System.Drawing.Point(3, 5)
        Me.履歴.Name = "履歴"
        Me.履歴.Size = New System.Drawing.Size(62, 20)
        Me.履歴.TabIndex = 0
        Me.履歴.Text = "履歴"
        '
        'ランク
        '
        Me.ランク.AutoSize = True
        Me.ランク.Location = New System.Drawing.Point(83, 5)
        Me.ランク.Name = "ランク"
        Me.ランク.Size = New System.Drawing.Size(62, 20)
        Me.ランク.TabIndex = 1
        Me.ランク.Text = "ランク"
        '
        'LB1
        '
        Me.LB1.FormattingEnabled = True
        Me.LB1.Location = New System.Drawing.Point(520, 310)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(250, 184)
        Me.LB1.TabIndex = 137
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルFToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(790, 24)
        Me.MenuStrip1.TabIndex = 138
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ファイルFToolStripMenuItem
        '
        Me.ファイルFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.登録ToolStripMenuItem, Me.終了XToolStripMenuItem})
        Me.ファイルFToolStripMenuItem.Name = "ファイルFToolStripMenuItem"
        Me.ファイルFToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.ファイルFToolStripMenuItem.Text = "ファイル(&F)"
        '
        '登録ToolStripMenuItem
        '
        Me.登録ToolStripMenuItem.Name = "登録ToolStripMenuItem"
        Me.登録ToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.登録ToolStripMenuItem.Text = "登録"
        '
        '終了XToolStripMenuItem
        '
        Me.終了XToolStripMenuItem.Name = "終了XToolStripMenuItem"
        Me.終了XToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.終了XToolStripMenuItem.Text = "終了(&X)"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(790, 510)
        Me.Controls.Add(Me.TB00)
        Me.Controls.Add(Me.TB01)
        Me.Controls.Add(Me.TB02)
        Me.Controls.Add(Me.TB03)
        Me.Controls.Add(Me.TB04)
        Me.Controls.Add(Me.TB05)
        Me.Controls.Add(Me.TB06)
        Me.Controls.Add(Me.TB07)
        Me.Controls.Add(Me.TB08)
        Me.Controls.Add(Me.TB09)
        Me.Controls.Add(Me.TB10)
        Me.Controls.Add(Me.TB11)
        Me.Controls.Add(Me.TB12)
        Me.Controls.Add(Me.TB13)
        Me.Controls.Add(Me.TB14)
        Me.Controls.Add(Me.TB15)
        Me.Controls.Add(Me.TB16)
        Me.Controls.Add(Me.TB17)
        Me.Controls.Add(Me.TB18)
        Me.Controls.Add(Me.TB19)
        Me.Controls.Add(Me.TB20)
        Me.Controls.Add(Me.TB21)
        Me.Controls.Add(Me.TB22)
        Me.Controls.Add(Me.TB23)
        Me.Controls.Add(Me.TB24)
        Me.Controls.Add(Me.TB25)
        Me.Controls.Add(Me.TB26)
        Me.Controls.Add(Me.TB27)
        Me.Controls.Add(Me.TB28)
        Me.Controls.Add(Me.TB29)
        Me.Controls.Add(Me.TB30)
        Me.Controls.Add(Me.TB31)
        Me.Controls.Add(Me.TB32)
        Me.Controls.Add(Me.TB33)
        Me.Controls.Add(Me.TB34)
        Me.Controls.Add(Me.TB35)
        Me.Controls.Add(Me.TB36)
        Me.Controls.Add(Me.TB37)
        Me.Controls.Add(Me.TB38)
        Me.Controls.Add(Me.TB39)
        Me.Controls.Add(Me.TB40)
        Me.Controls.Add(Me.TB41)
        Me.Controls.Add(Me.TB42)
        Me.Controls.Add(Me.TB43)
        Me.Controls.Add(Me.TB44)
        Me.Controls.Add(Me.TB45)
        Me.Controls.Add(Me.TB46)
        Me.Controls.Add(Me.TB47)
        Me.Controls.Add(Me.TB48)
        Me.Controls.Add(Me.TB49)
        Me.Controls.Add(Me.TB50)
        Me.Controls.Add(Me.TB51)
        Me.Controls.Add(Me.TB52)
        Me.Controls.Add(Me.TB53)
        Me.Controls.Add(Me.TB54)
        Me.Controls.Add(Me.TB55)
        Me.Controls.Add(Me.TB56)
        Me.Controls.Add(Me.TB57)
        Me.Controls.Add(Me.TB58)
        Me.Controls.Add(Me.TB59)
        Me.Controls.Add(Me.TB60)
        Me.Controls.Add(Me.TB61)
        Me.Controls.Add(Me.TB62)
        Me.Controls.Add(Me.TB63)
        Me.Controls.Add(Me.TB64)
        Me.Controls.Add(Me.TB65)
        Me.Controls.Add(Me.TB66)
        Me.Controls.Add(Me.TB67)
        Me.Controls.Add(Me.TB68)
        Me.Controls.Add(Me.TB69)
        Me.Controls.Add(Me.TB70)
        Me.Controls.Add(Me.TB71)
        Me.Controls.Add(Me.TB72)
        Me.Controls.Add(Me.TB73)
        Me.Controls.Add(Me.TB74)
        Me.Controls.Add(Me.TB75)
        Me.Controls.Add(Me.TB76)
        Me.Controls.Add(Me.TB77)
        Me.Controls.Add(Me.TB78)
        Me.Controls.Add(Me.TB79)
        Me.Controls.Add(Me.TB80)
        Me.Controls.Add(Me.TB81)
        Me.Controls.Add(Me.TB82)
        Me.Controls.Add(Me.TB83)
        Me.Controls.Add(Me.TB84)
        Me.Controls.Add(Me.TB85)
        Me.Controls.Add(Me.TB86)
        Me.Controls.Add(Me.TB87)
        Me.Controls.Add(Me.TB88)
        Me.Controls.Add(Me.TB89)
        Me.Controls.Add(Me.TB90)
        Me.Controls.Add(Me.TB91)
        Me.Controls.Add(Me.TB92)
        Me.Controls.Add(Me.TB93)
        Me.Controls.Add(Me.TB94)
        Me.Controls.Add(Me.TB95)
        Me.Controls.Add(Me.TB96)
        Me.Controls.Add(Me.TB97)
        Me.Controls.Add(Me.TB98)
        Me.Controls.Add(Me.TB99)
        Me.Controls.Add(Me.BB00)
        Me.Controls.Add(Me.BB01)
        Me.Controls.Add(Me.BB02)
        Me.Controls.Add(Me.BB03)
        Me.Controls.Add(Me.BB04)
        Me.Controls.Add(Me.BB05)
        Me.Controls.Add(Me.BB06)
        Me.Controls.Add(Me.BB07)
        Me.Controls.Add(Me.BB08)
        Me.Controls.Add(Me.BB09)
        Me.Controls.Add(Me.BB10)
        Me.Controls.Add(Me.BB11)
        Me.Controls.Add(Me.BB12)
        Me.Controls.Add(Me.BB13)
        Me.Controls.Add(Me.BB14)
        Me.Controls.Add(Me.BB15)
        Me.Controls.Add(Me.BB16)
        Me.Controls.Add(Me.BB17)
        Me.Controls.Add(Me.BB18)
        Me.Controls.Add(Me.BB19)
        Me.Controls.Add(Me.BB20)
        Me.Controls.Add(Me.CB1)
        Me.Controls.Add(Me.CB2)
        Me.Controls.Add(Me.CB3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.TimeD)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.Text = "百ます計算"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TB00 As System.Windows.Forms.TextBox
    Friend WithEvents TB01 As System.Windows.Forms.TextBox
    Friend WithEvents TB02 As System.Windows.Forms.TextBox
    Friend WithEvents TB03 As System.Windows.Forms.TextBox
    Friend WithEvents TB04 As System.Windows.Forms.TextBox
    Friend WithEvents TB05 As System.Windows.Forms.TextBox
    Friend WithEvents TB06 As System.Windows.Forms.TextBox
    Friend WithEvents TB07 As System.Windows.Forms.TextBox
    Friend WithEvents TB08 As System.Windows.Forms.TextBox
    Friend WithEvents TB09 As System.Windows.Forms.TextBox
    Friend WithEvents TB19 As System.Windows.Forms.TextBox
    Friend WithEvents TB18 As System.Windows.Forms.TextBox
    Friend WithEvents TB17 As System.Windows.Forms.TextBox
    Friend WithEvents TB16 As System.Windows.Forms.TextBox
    Friend WithEvents TB15 As System.Windows.Forms.TextBox
    Friend WithEvents TB14 As System.Windows.Forms.TextBox
    Friend WithEvents TB13 As System.Windows.Forms.TextBox
    Friend WithEvents TB12 As System.Windows.Forms.TextBox
    Friend WithEvents TB11 As System.Windows.Forms.TextBox
    Friend WithEvents TB10 As System.Windows.Forms.TextBox
    Friend WithEvents TB39 As System.Windows.Forms.TextBox
    Friend WithEvents TB38 As System.Windows.Forms.TextBox
    Friend WithEvents TB37 As System.Windows.Forms.TextBox
    Friend WithEvents TB36 As System.Windows.Forms.TextBox
    Friend WithEvents TB35 As System.Windows.Forms.TextBox
    Friend WithEvents TB34 As System.Windows.Forms.TextBox
    Friend WithEvents TB33 As System.Windows.Forms.TextBox
    Friend WithEvents TB32 As System.Windows.Forms.TextBox
    Friend WithEvents TB31 As System.Windows.Forms.TextBox
    Friend WithEvents TB30 As System.Windows.Forms.TextBox
    Friend WithEvents TB29 As System.Windows.Forms.TextBox
    Friend WithEvents TB28 As System.Windows.Forms.TextBox
    Friend WithEvents TB27 As System.Windows.Forms.TextBox
    Friend WithEvents TB26 As System.Windows.Forms.TextBox
    Friend WithEvents TB25 As System.Windows.Forms.TextBox
    Friend WithEvents TB24 As System.Windows.Forms.TextBox
    Friend WithEvents TB23 As System.Windows.Forms.TextBox
    Friend WithEvents TB22 As System.Windows.Forms.TextBox
End Class
