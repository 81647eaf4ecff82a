Partial Class Form9
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form9))
        Me.Button903 = New System.Windows.Forms.Button()
        Me.TabControl901 = New System.Windows.Forms.TabControl()
        Me.TabPage901 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.TextBox80 = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.TextBox52 = New System.Windows.Forms.TextBox()
        Me.TextBox53 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TextBox54 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.TextBox55 = New System.Windows.Forms.TextBox()
        Me.TextBox57 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TextBox58 = New System.Windows.Forms.TextBox()
        Me.TextBox59 = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TextBox60 = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.TextBox61 = New System.Windows.Forms.TextBox()
        Me.TextBox62 = New System.Windows.Forms.TextBox()
        Me.TextBox63 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.TextBox64 = New System.Windows.Forms.TextBox()
        Me.TextBox65 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.TextBox66 = New System.Windows.Forms.TextBox()
        Me.TextBox67 = New System.Windows.Forms.TextBox()
        Me.TextBox68 = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.TextBox69 = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.TextBox70 = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.TextBox71 = New System.Windows.Forms.TextBox()
        Me.TextBox72 = New System.Windows.Forms.TextBox()
        Me.TextBox73 = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.TextBox74 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.TextBox75 = New System.Windows.Forms.TextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.TextBox76 = New System.Windows.Forms.TextBox()
        Me.TextBox77 = New System.Windows.Forms.TextBox()
        Me.TextBox78 = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.TextBox79 = New System.Windows.Forms.TextBox()
        Me.TabPage902 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.RichTextBox4 = New System.Windows.Forms.RichTextBox()
        Me.TextBox83 = New System.Windows.Forms.TextBox()
        Me.TextBox85 = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.TextBox86 = New System.Windows.Forms.TextBox()
        Me.TextBox87 = New System.Windows.Forms.TextBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.TextBox88 = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.TextBox89 = New System.Windows.Forms.TextBox()
        Me.TextBox90 = New System.Windows.Forms.TextBox()
        Me.TextBox91 = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.TextBox92 = New System.Windows.Forms.TextBox()
        Me.TextBox93 = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.TextBox94 = New System.Windows.Forms.TextBox()
        Me.TextBox95 = New System.Windows.Forms.TextBox()
        Me.TextBox96 = New System.Windows.Forms.TextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.TextBox97 = New System.Windows.Forms.TextBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.TextBox98 = New System.Windows.Forms.TextBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.TextBox99 = New System.Windows.Forms.TextBox()
        Me.TextBox100 = New System.Windows.Forms.TextBox()
        Me.TextBox101 = New System.Windows.Forms.TextBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.TextBox102 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RichTextBox5 = New System.Windows.Forms.RichTextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TextBox82 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox()
        Me.TextBox922 = New System.Windows.Forms.TextBox()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label918 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label901 = New System.Windows.Forms.Label()
        Me.TextBox902 = New System.Windows.Forms.TextBox()
        Me.Label905 = New System.Windows.Forms.Label()
        Me.Label906 = New System.Windows.Forms.Label()
        Me.TextBox901 = New System.Windows.Forms.TextBox()
        Me.TextBox905 = New System.Windows.Forms.TextBox()
        Me.TextBox903 = New System.Windows.Forms.TextBox()
        Me.Label902 = New System.Windows.Forms.Label()
        Me.Label908 = New System.Windows.Forms.Label()
        Me.Label904 = New System.Windows.Forms.Label()
        Me.Label907 = New System.Windows.Forms.Label()
        Me.TextBox904 = New System.Windows.Forms.TextBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.RichTextBox6 = New System.Windows.Forms.RichTextBox()
        Me.TextBox103 = New System.Windows.Forms.TextBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Button902 = New System.Windows.Forms.Button()
        Me.Button901 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabControl901.SuspendLayout()
        Me.TabPage901.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage902.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button903
        '
        Me.Button903.BackColor = System.Drawing.SystemColors.Control
        Me.Button903.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button903.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button903.Location = New System.Drawing.Point(12, 12)
        Me.Button903.Name = "Button903"
        Me.Button903.Size = New System.Drawing.Size(168, 42)
        Me.Button903.TabIndex = 35
        Me.Button903.Text = "計算処理"
        Me.Button903.UseVisualStyleBackColor = False
        '
        'TabControl901
        '
        Me.TabControl901.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl901.Controls.Add(Me.TabPage901)
        Me.TabControl901.Controls.Add(Me.TabPage902)
        Me.TabControl901.Controls.Add(Me.TabPage1)
        Me.TabControl901.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabControl901.Location = New System.Drawing.Point(12, 88)
        Me.TabControl901.Multiline = True
        Me.TabControl901.Name = "TabControl901"
        Me.TabControl901.SelectedIndex = 0
        Me.TabControl901.Size = New System.Drawing.Size(771, 804)
        Me.TabControl901.TabIndex = 34
        '
        'TabPage901
        '
        Me.TabPage901.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage901.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage901.Controls.Add(Me.GroupBox4)
        Me.TabPage901.Controls.Add(Me.GroupBox5)
        Me.TabPage901.Controls.Add(Me.GroupBox6)
        Me.TabPage901.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TabPage901.Location = New System.Drawing.Point(4, 25)
        Me.TabPage901.Name = "TabPage901"
        Me.TabPage901.Size = New System.Drawing.Size(763, 775)
        Me.TabPage901.TabIndex = 0
        Me.TabPage901.Text = "原地盤の照査"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RichTextBox2)
        Me.GroupBox4.Controls.Add(Me.TextBox80)
        Me.GroupBox4.Controls.Add(Me.Label81)
        Me.GroupBox4.Controls.Add(Me.Label82)
        Me.GroupBox4.Controls.Add(Me.Label46)
        Me.GroupBox4.Controls.Add(Me.TextBox50)
        Me.GroupBox4.Controls.Add(Me.Label47)
        Me.GroupBox4.Controls.Add(Me.Label48)
        Me.GroupBox4.Controls.Add(Me.TextBox51)
        Me.GroupBox4.Controls.Add(Me.TextBox52)
        Me.GroupBox4.Controls.Add(Me.TextBox53)
        Me.GroupBox4.Controls.Add(Me.Label49)
        Me.GroupBox4.Controls.Add(Me.Label50)
        Me.GroupBox4.Controls.Add(Me.Label52)
        Me.GroupBox4.Controls.Add(Me.TextBox54)
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox4.Location = New System.Drawing.Point(389, 9)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(359, 201)
        Me.GroupBox4.TabIndex = 51
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "即時沈下の検討"
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Location = New System.Drawing.Point(127, 168)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(220, 24)
        Me.RichTextBox2.TabIndex = 118
        Me.RichTextBox2.Text = ""
        '
        'TextBox80
        '
        Me.TextBox80.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox80.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox80.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox80.Location = New System.Drawing.Point(87, 168)
        Me.TextBox80.MaximumSize = New System.Drawing.Size(40, 24)
        Me.TextBox80.MinimumSize = New System.Drawing.Size(30, 24)
        Me.TextBox80.Multiline = True
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.Size = New System.Drawing.Size(40, 24)
        Me.TextBox80.TabIndex = 118
        Me.TextBox80.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label81
        '
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label81.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label81.Location = New System.Drawing.Point(9, 144)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(260, 24)
        Me.Label81.TabIndex = 52
        Me.Label81.Text = "許容沈下量　              ：Sea   (mm)"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label82
        '
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label82.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label82.Location = New System.Drawing.Point(9, 168)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(78, 24)
        Me.Label82.TabIndex = 116
        Me.Label82.Text = "判　定"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.Location = New System.Drawing.Point(9, 24)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(260, 24)
        Me.Label46.TabIndex = 29
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox50
        '
        Me.TextBox50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox50.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox50.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox50.Location = New System.Drawing.Point(269, 72)
        Me.TextBox50.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox50.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox50.Multiline = True
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.ReadOnly = True
        Me.TextBox50.Size = New System.Drawing.Size(78, 24)
        Me.TextBox50.TabIndex = 35
        Me.TextBox50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label47
        '
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label47.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.Location = New System.Drawing.Point(9, 120)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(260, 24)
        Me.Label47.TabIndex = 34
        Me.Label47.Text = "即時沈下量　              ：Se    (mm)"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.Location = New System.Drawing.Point(9, 48)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(260, 24)
        Me.Label48.TabIndex = 37
        Me.Label48.Text = "敷鉄板下面の最大接地圧　  ：Pmax' (kN/m2)"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox51
        '
        Me.TextBox51.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox51.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox51.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox51.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox51.Location = New System.Drawing.Point(269, 48)
        Me.TextBox51.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox51.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox51.Multiline = True
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.ReadOnly = True
        Me.TextBox51.Size = New System.Drawing.Size(78, 24)
        Me.TextBox51.TabIndex = 32
        Me.TextBox51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox52
        '
        Me.TextBox52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox52.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox52.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox52.Location = New System.Drawing.Point(269, 144)
        Me.TextBox52.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox52.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox52.Multiline = True
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.ReadOnly = True
        Me.TextBox52.Size = New System.Drawing.Size(78, 24)
        Me.TextBox52.TabIndex = 44
        Me.TextBox52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox53
        '
        Me.TextBox53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox53.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox53.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox53.Location = New System.Drawing.Point(269, 96)
        Me.TextBox53.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox53.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox53.Multiline = True
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.ReadOnly = True
        Me.TextBox53.Size = New System.Drawing.Size(78, 24)
        Me.TextBox53.TabIndex = 38
        Me.TextBox53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label49
        '
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label49.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.Location = New System.Drawing.Point(269, 24)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(78, 24)
        Me.Label49.TabIndex = 30
        Me.Label49.Text = "計算結果"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label50.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.Location = New System.Drawing.Point(9, 96)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(260, 24)
        Me.Label50.TabIndex = 43
        Me.Label50.Text = "敷鉄板の長辺長　　　      ：PL    (mm)"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label52.Location = New System.Drawing.Point(9, 72)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(260, 24)
        Me.Label52.TabIndex = 40
        Me.Label52.Text = "敷鉄板の短辺長  　　      ：PB    (mm)"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox54
        '
        Me.TextBox54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox54.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox54.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox54.Location = New System.Drawing.Point(269, 120)
        Me.TextBox54.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox54.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox54.Multiline = True
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.ReadOnly = True
        Me.TextBox54.Size = New System.Drawing.Size(78, 24)
        Me.TextBox54.TabIndex = 41
        Me.TextBox54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RichTextBox1)
        Me.GroupBox5.Controls.Add(Me.TextBox55)
        Me.GroupBox5.Controls.Add(Me.TextBox57)
        Me.GroupBox5.Controls.Add(Me.Label53)
        Me.GroupBox5.Controls.Add(Me.Label54)
        Me.GroupBox5.Controls.Add(Me.Label55)
        Me.GroupBox5.Controls.Add(Me.TextBox58)
        Me.GroupBox5.Controls.Add(Me.TextBox59)
        Me.GroupBox5.Controls.Add(Me.Label56)
        Me.GroupBox5.Controls.Add(Me.TextBox60)
        Me.GroupBox5.Controls.Add(Me.Label57)
        Me.GroupBox5.Controls.Add(Me.Label58)
        Me.GroupBox5.Controls.Add(Me.TextBox61)
        Me.GroupBox5.Controls.Add(Me.TextBox62)
        Me.GroupBox5.Controls.Add(Me.TextBox63)
        Me.GroupBox5.Controls.Add(Me.Label59)
        Me.GroupBox5.Controls.Add(Me.Label60)
        Me.GroupBox5.Controls.Add(Me.Label61)
        Me.GroupBox5.Controls.Add(Me.TextBox64)
        Me.GroupBox5.Controls.Add(Me.TextBox65)
        Me.GroupBox5.Controls.Add(Me.Label62)
        Me.GroupBox5.Controls.Add(Me.Label63)
        Me.GroupBox5.Controls.Add(Me.TextBox66)
        Me.GroupBox5.Controls.Add(Me.TextBox67)
        Me.GroupBox5.Controls.Add(Me.TextBox68)
        Me.GroupBox5.Controls.Add(Me.Label64)
        Me.GroupBox5.Controls.Add(Me.Label65)
        Me.GroupBox5.Controls.Add(Me.Label66)
        Me.GroupBox5.Controls.Add(Me.TextBox69)
        Me.GroupBox5.Controls.Add(Me.Label67)
        Me.GroupBox5.Controls.Add(Me.TextBox70)
        Me.GroupBox5.Controls.Add(Me.Label68)
        Me.GroupBox5.Controls.Add(Me.Label69)
        Me.GroupBox5.Controls.Add(Me.TextBox71)
        Me.GroupBox5.Controls.Add(Me.TextBox72)
        Me.GroupBox5.Controls.Add(Me.TextBox73)
        Me.GroupBox5.Controls.Add(Me.Label70)
        Me.GroupBox5.Controls.Add(Me.Label71)
        Me.GroupBox5.Controls.Add(Me.Label72)
        Me.GroupBox5.Controls.Add(Me.Label73)
        Me.GroupBox5.Controls.Add(Me.TextBox74)
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox5.Location = New System.Drawing.Point(15, 225)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(359, 522)
        Me.GroupBox5.TabIndex = 50
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "原地盤の支持力度の検討"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(127, 479)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(220, 38)
        Me.RichTextBox1.TabIndex = 52
        Me.RichTextBox1.Text = ""
        '
        'TextBox55
        '
        Me.TextBox55.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox55.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox55.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox55.Location = New System.Drawing.Point(87, 480)
        Me.TextBox55.MaximumSize = New System.Drawing.Size(40, 36)
        Me.TextBox55.MinimumSize = New System.Drawing.Size(30, 24)
        Me.TextBox55.Multiline = True
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(40, 36)
        Me.TextBox55.TabIndex = 115
        Me.TextBox55.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox57
        '
        Me.TextBox57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox57.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox57.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox57.Location = New System.Drawing.Point(269, 432)
        Me.TextBox57.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox57.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox57.Multiline = True
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.ReadOnly = True
        Me.TextBox57.Size = New System.Drawing.Size(78, 24)
        Me.TextBox57.TabIndex = 68
        Me.TextBox57.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label53
        '
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label53.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label53.Location = New System.Drawing.Point(9, 432)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(260, 24)
        Me.Label53.TabIndex = 67
        Me.Label53.Text = "現地盤の支持力度        　：Q     (kN/m2)"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label54
        '
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label54.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.Location = New System.Drawing.Point(9, 480)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(78, 36)
        Me.Label54.TabIndex = 46
        Me.Label54.Text = "判　定"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label55.Location = New System.Drawing.Point(9, 456)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(260, 24)
        Me.Label55.TabIndex = 69
        Me.Label55.Text = "現地盤の許容支持力度      ：Qa    (kN/m2)"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox58
        '
        Me.TextBox58.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox58.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox58.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox58.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox58.Location = New System.Drawing.Point(269, 408)
        Me.TextBox58.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox58.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox58.Multiline = True
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.ReadOnly = True
        Me.TextBox58.Size = New System.Drawing.Size(78, 24)
        Me.TextBox58.TabIndex = 66
        Me.TextBox58.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox59
        '
        Me.TextBox59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox59.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox59.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox59.Location = New System.Drawing.Point(269, 456)
        Me.TextBox59.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox59.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox59.Multiline = True
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.ReadOnly = True
        Me.TextBox59.Size = New System.Drawing.Size(78, 24)
        Me.TextBox59.TabIndex = 70
        Me.TextBox59.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label56
        '
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label56.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.Location = New System.Drawing.Point(9, 408)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(260, 24)
        Me.Label56.TabIndex = 65
        Me.Label56.Text = "根入れ効果　　        　  ：k"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox60
        '
        Me.TextBox60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox60.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox60.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox60.Location = New System.Drawing.Point(269, 312)
        Me.TextBox60.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox60.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox60.Multiline = True
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.ReadOnly = True
        Me.TextBox60.Size = New System.Drawing.Size(78, 24)
        Me.TextBox60.TabIndex = 58
        Me.TextBox60.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label57
        '
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label57.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.Location = New System.Drawing.Point(9, 312)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(260, 24)
        Me.Label57.TabIndex = 57
        Me.Label57.Text = "寸法効果の補正係数　      ：Sγ"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label58.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label58.Location = New System.Drawing.Point(9, 336)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(260, 24)
        Me.Label58.TabIndex = 59
        Me.Label58.Text = "支持力係数　              ：Nc"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox61
        '
        Me.TextBox61.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox61.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox61.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox61.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox61.Location = New System.Drawing.Point(269, 288)
        Me.TextBox61.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox61.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox61.Multiline = True
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.ReadOnly = True
        Me.TextBox61.Size = New System.Drawing.Size(78, 24)
        Me.TextBox61.TabIndex = 56
        Me.TextBox61.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox62
        '
        Me.TextBox62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox62.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox62.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox62.Location = New System.Drawing.Point(269, 384)
        Me.TextBox62.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox62.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox62.Multiline = True
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.ReadOnly = True
        Me.TextBox62.Size = New System.Drawing.Size(78, 24)
        Me.TextBox62.TabIndex = 64
        Me.TextBox62.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox63
        '
        Me.TextBox63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox63.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox63.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox63.Location = New System.Drawing.Point(269, 336)
        Me.TextBox63.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox63.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox63.Multiline = True
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.ReadOnly = True
        Me.TextBox63.Size = New System.Drawing.Size(78, 24)
        Me.TextBox63.TabIndex = 60
        Me.TextBox63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label59
        '
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label59.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label59.Location = New System.Drawing.Point(9, 384)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(260, 24)
        Me.Label59.TabIndex = 63
        Me.Label59.Text = "支持力係数　　            ：Nγ"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label60
        '
        Me.Label60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label60.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label60.Location = New System.Drawing.Point(9, 288)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(260, 24)
        Me.Label60.TabIndex = 55
        Me.Label60.Text = "寸法効果の補正係数        ：Sq"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label61.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.Location = New System.Drawing.Point(9, 360)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(260, 24)
        Me.Label61.TabIndex = 61
        Me.Label61.Text = "支持力係数　              ：Nq"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox64
        '
        Me.TextBox64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox64.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox64.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox64.Location = New System.Drawing.Point(269, 360)
        Me.TextBox64.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox64.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox64.Multiline = True
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.ReadOnly = True
        Me.TextBox64.Size = New System.Drawing.Size(78, 24)
        Me.TextBox64.TabIndex = 62
        Me.TextBox64.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox65
        '
        Me.TextBox65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox65.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox65.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox65.Location = New System.Drawing.Point(269, 192)
        Me.TextBox65.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox65.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox65.Multiline = True
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.ReadOnly = True
        Me.TextBox65.Size = New System.Drawing.Size(78, 24)
        Me.TextBox65.TabIndex = 48
        Me.TextBox65.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label62
        '
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label62.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label62.Location = New System.Drawing.Point(9, 192)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(260, 24)
        Me.Label62.TabIndex = 47
        Me.Label62.Text = "現地盤の内部摩擦角　      ：φ    (度)"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label63.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label63.Location = New System.Drawing.Point(9, 216)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(260, 24)
        Me.Label63.TabIndex = 49
        Me.Label63.Text = "現地盤の粘着力　　        ：C     (kN/m2)"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox66
        '
        Me.TextBox66.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox66.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox66.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox66.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox66.Location = New System.Drawing.Point(269, 168)
        Me.TextBox66.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox66.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox66.Multiline = True
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.ReadOnly = True
        Me.TextBox66.Size = New System.Drawing.Size(78, 24)
        Me.TextBox66.TabIndex = 46
        Me.TextBox66.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox67
        '
        Me.TextBox67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox67.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox67.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox67.Location = New System.Drawing.Point(269, 264)
        Me.TextBox67.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox67.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox67.Multiline = True
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.ReadOnly = True
        Me.TextBox67.Size = New System.Drawing.Size(78, 24)
        Me.TextBox67.TabIndex = 54
        Me.TextBox67.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox68
        '
        Me.TextBox68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox68.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox68.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox68.Location = New System.Drawing.Point(269, 216)
        Me.TextBox68.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox68.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox68.Multiline = True
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.ReadOnly = True
        Me.TextBox68.Size = New System.Drawing.Size(78, 24)
        Me.TextBox68.TabIndex = 50
        Me.TextBox68.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label64
        '
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label64.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label64.Location = New System.Drawing.Point(9, 264)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(260, 24)
        Me.Label64.TabIndex = 53
        Me.Label64.Text = "寸法効果の補正係数　      ：Sc"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label65.Location = New System.Drawing.Point(9, 168)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(260, 24)
        Me.Label65.TabIndex = 45
        Me.Label65.Text = "現地盤の単位体積重量　　  ：γ    (kN/m3)"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label66
        '
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label66.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label66.Location = New System.Drawing.Point(9, 240)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(260, 24)
        Me.Label66.TabIndex = 51
        Me.Label66.Text = "有効根入れ長  　  　      ：Df    (m)"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox69
        '
        Me.TextBox69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox69.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox69.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox69.Location = New System.Drawing.Point(269, 240)
        Me.TextBox69.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox69.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox69.Multiline = True
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.ReadOnly = True
        Me.TextBox69.Size = New System.Drawing.Size(78, 24)
        Me.TextBox69.TabIndex = 52
        Me.TextBox69.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label67
        '
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label67.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label67.Location = New System.Drawing.Point(9, 24)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(260, 24)
        Me.Label67.TabIndex = 29
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox70
        '
        Me.TextBox70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox70.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox70.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox70.Location = New System.Drawing.Point(269, 72)
        Me.TextBox70.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox70.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox70.Multiline = True
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.ReadOnly = True
        Me.TextBox70.Size = New System.Drawing.Size(78, 24)
        Me.TextBox70.TabIndex = 35
        Me.TextBox70.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label68
        '
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label68.Location = New System.Drawing.Point(9, 72)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(260, 24)
        Me.Label68.TabIndex = 34
        Me.Label68.Text = "敷鉄板基礎有効長          ：L'     (m)"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label69
        '
        Me.Label69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label69.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label69.Location = New System.Drawing.Point(9, 96)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(260, 24)
        Me.Label69.TabIndex = 37
        Me.Label69.Text = "基礎の形状係数   　   　  ：α"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox71
        '
        Me.TextBox71.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox71.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox71.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox71.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox71.Location = New System.Drawing.Point(269, 48)
        Me.TextBox71.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox71.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox71.Multiline = True
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.ReadOnly = True
        Me.TextBox71.Size = New System.Drawing.Size(78, 24)
        Me.TextBox71.TabIndex = 32
        Me.TextBox71.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox72
        '
        Me.TextBox72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox72.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox72.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox72.Location = New System.Drawing.Point(269, 144)
        Me.TextBox72.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox72.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox72.Multiline = True
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.ReadOnly = True
        Me.TextBox72.Size = New System.Drawing.Size(78, 24)
        Me.TextBox72.TabIndex = 44
        Me.TextBox72.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox73
        '
        Me.TextBox73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox73.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox73.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox73.Location = New System.Drawing.Point(269, 96)
        Me.TextBox73.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox73.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox73.Multiline = True
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.ReadOnly = True
        Me.TextBox73.Size = New System.Drawing.Size(78, 24)
        Me.TextBox73.TabIndex = 38
        Me.TextBox73.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label70
        '
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label70.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label70.Location = New System.Drawing.Point(269, 24)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(78, 24)
        Me.Label70.TabIndex = 30
        Me.Label70.Text = "計算結果"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label71
        '
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label71.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label71.Location = New System.Drawing.Point(9, 144)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(260, 24)
        Me.Label71.TabIndex = 43
        Me.Label71.Text = "上載荷重　　  　          ：q     (kN/m2)"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label72.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label72.Location = New System.Drawing.Point(9, 48)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(260, 24)
        Me.Label72.TabIndex = 28
        Me.Label72.Text = "敷鉄板基礎有効幅          ：B'     (m)"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label73.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label73.Location = New System.Drawing.Point(9, 120)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(260, 24)
        Me.Label73.TabIndex = 40
        Me.Label73.Text = "基礎の形状係数  　　      ：β"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox74
        '
        Me.TextBox74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox74.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox74.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox74.Location = New System.Drawing.Point(269, 120)
        Me.TextBox74.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox74.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox74.Multiline = True
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.ReadOnly = True
        Me.TextBox74.Size = New System.Drawing.Size(78, 24)
        Me.TextBox74.TabIndex = 41
        Me.TextBox74.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox6.Controls.Add(Me.Label74)
        Me.GroupBox6.Controls.Add(Me.TextBox75)
        Me.GroupBox6.Controls.Add(Me.Label75)
        Me.GroupBox6.Controls.Add(Me.Label76)
        Me.GroupBox6.Controls.Add(Me.TextBox76)
        Me.GroupBox6.Controls.Add(Me.TextBox77)
        Me.GroupBox6.Controls.Add(Me.TextBox78)
        Me.GroupBox6.Controls.Add(Me.Label77)
        Me.GroupBox6.Controls.Add(Me.Label78)
        Me.GroupBox6.Controls.Add(Me.Label79)
        Me.GroupBox6.Controls.Add(Me.Label80)
        Me.GroupBox6.Controls.Add(Me.TextBox79)
        Me.GroupBox6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox6.Location = New System.Drawing.Point(15, 9)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(359, 201)
        Me.GroupBox6.TabIndex = 49
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "敷鉄板を考慮した接地圧の計算"
        '
        'Label74
        '
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label74.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label74.Location = New System.Drawing.Point(9, 24)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(260, 24)
        Me.Label74.TabIndex = 29
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox75
        '
        Me.TextBox75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox75.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox75.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox75.Location = New System.Drawing.Point(269, 72)
        Me.TextBox75.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox75.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox75.Multiline = True
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.ReadOnly = True
        Me.TextBox75.Size = New System.Drawing.Size(78, 24)
        Me.TextBox75.TabIndex = 35
        Me.TextBox75.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label75
        '
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label75.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label75.Location = New System.Drawing.Point(9, 72)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(260, 24)
        Me.Label75.TabIndex = 34
        Me.Label75.Text = "衝撃を考慮した最大接地圧　：Pmax  (kN/m2)"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label76.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label76.Location = New System.Drawing.Point(9, 96)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(260, 24)
        Me.Label76.TabIndex = 37
        Me.Label76.Text = "敷鉄板下面の最大接地圧　  ：Pmax' (kN/m2)"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox76
        '
        Me.TextBox76.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox76.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox76.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox76.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox76.Location = New System.Drawing.Point(269, 48)
        Me.TextBox76.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox76.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox76.Multiline = True
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.ReadOnly = True
        Me.TextBox76.Size = New System.Drawing.Size(78, 24)
        Me.TextBox76.TabIndex = 32
        Me.TextBox76.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox77
        '
        Me.TextBox77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox77.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox77.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox77.Location = New System.Drawing.Point(269, 144)
        Me.TextBox77.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox77.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox77.Multiline = True
        Me.TextBox77.Name = "TextBox77"
        Me.TextBox77.ReadOnly = True
        Me.TextBox77.Size = New System.Drawing.Size(78, 24)
        Me.TextBox77.TabIndex = 44
        Me.TextBox77.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox78
        '
        Me.TextBox78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox78.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox78.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox78.Location = New System.Drawing.Point(269, 96)
        Me.TextBox78.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox78.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox78.Multiline = True
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.ReadOnly = True
        Me.TextBox78.Size = New System.Drawing.Size(78, 24)
        Me.TextBox78.TabIndex = 38
        Me.TextBox78.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label77
        '
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label77.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label77.Location = New System.Drawing.Point(269, 24)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(78, 24)
        Me.Label77.TabIndex = 30
        Me.Label77.Text = "計算結果"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label78
        '
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label78.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label78.Location = New System.Drawing.Point(9, 144)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(260, 24)
        Me.Label78.TabIndex = 43
        Me.Label78.Text = "敷鉄板の有効長　　　      ：L'    (m)"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label79
        '
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label79.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label79.Location = New System.Drawing.Point(9, 48)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(260, 24)
        Me.Label79.TabIndex = 28
        Me.Label79.Text = "クローラの最大接地圧　　  ：P     (kN/m2)"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label80.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label80.Location = New System.Drawing.Point(9, 120)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(260, 24)
        Me.Label80.TabIndex = 40
        Me.Label80.Text = "敷鉄板の有効幅  　　      ：B'    (m)"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox79
        '
        Me.TextBox79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox79.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox79.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox79.Location = New System.Drawing.Point(269, 120)
        Me.TextBox79.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox79.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox79.Multiline = True
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.ReadOnly = True
        Me.TextBox79.Size = New System.Drawing.Size(78, 24)
        Me.TextBox79.TabIndex = 41
        Me.TextBox79.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage902
        '
        Me.TabPage902.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage902.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage902.Controls.Add(Me.GroupBox7)
        Me.TabPage902.Controls.Add(Me.GroupBox3)
        Me.TabPage902.Controls.Add(Me.GroupBox2)
        Me.TabPage902.Controls.Add(Me.GroupBox1)
        Me.TabPage902.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TabPage902.Location = New System.Drawing.Point(4, 25)
        Me.TabPage902.Name = "TabPage902"
        Me.TabPage902.Size = New System.Drawing.Size(763, 775)
        Me.TabPage902.TabIndex = 1
        Me.TabPage902.Text = "改良地盤の照査"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RichTextBox4)
        Me.GroupBox7.Controls.Add(Me.TextBox83)
        Me.GroupBox7.Controls.Add(Me.TextBox85)
        Me.GroupBox7.Controls.Add(Me.Label83)
        Me.GroupBox7.Controls.Add(Me.Label84)
        Me.GroupBox7.Controls.Add(Me.Label85)
        Me.GroupBox7.Controls.Add(Me.TextBox86)
        Me.GroupBox7.Controls.Add(Me.TextBox87)
        Me.GroupBox7.Controls.Add(Me.Label86)
        Me.GroupBox7.Controls.Add(Me.TextBox88)
        Me.GroupBox7.Controls.Add(Me.Label87)
        Me.GroupBox7.Controls.Add(Me.Label88)
        Me.GroupBox7.Controls.Add(Me.TextBox89)
        Me.GroupBox7.Controls.Add(Me.TextBox90)
        Me.GroupBox7.Controls.Add(Me.TextBox91)
        Me.GroupBox7.Controls.Add(Me.Label89)
        Me.GroupBox7.Controls.Add(Me.Label90)
        Me.GroupBox7.Controls.Add(Me.Label91)
        Me.GroupBox7.Controls.Add(Me.TextBox92)
        Me.GroupBox7.Controls.Add(Me.TextBox93)
        Me.GroupBox7.Controls.Add(Me.Label92)
        Me.GroupBox7.Controls.Add(Me.Label93)
        Me.GroupBox7.Controls.Add(Me.TextBox94)
        Me.GroupBox7.Controls.Add(Me.TextBox95)
        Me.GroupBox7.Controls.Add(Me.TextBox96)
        Me.GroupBox7.Controls.Add(Me.Label94)
        Me.GroupBox7.Controls.Add(Me.Label95)
        Me.GroupBox7.Controls.Add(Me.Label96)
        Me.GroupBox7.Controls.Add(Me.TextBox97)
        Me.GroupBox7.Controls.Add(Me.Label97)
        Me.GroupBox7.Controls.Add(Me.TextBox98)
        Me.GroupBox7.Controls.Add(Me.Label98)
        Me.GroupBox7.Controls.Add(Me.Label99)
        Me.GroupBox7.Controls.Add(Me.TextBox99)
        Me.GroupBox7.Controls.Add(Me.TextBox100)
        Me.GroupBox7.Controls.Add(Me.TextBox101)
        Me.GroupBox7.Controls.Add(Me.Label100)
        Me.GroupBox7.Controls.Add(Me.Label101)
        Me.GroupBox7.Controls.Add(Me.Label102)
        Me.GroupBox7.Controls.Add(Me.Label103)
        Me.GroupBox7.Controls.Add(Me.TextBox102)
        Me.GroupBox7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox7.Location = New System.Drawing.Point(389, 225)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(359, 531)
        Me.GroupBox7.TabIndex = 53
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "改良地盤下部地盤の支持力度の検討"
        '
        'RichTextBox4
        '
        Me.RichTextBox4.Location = New System.Drawing.Point(127, 480)
        Me.RichTextBox4.Name = "RichTextBox4"
        Me.RichTextBox4.Size = New System.Drawing.Size(220, 38)
        Me.RichTextBox4.TabIndex = 117
        Me.RichTextBox4.Text = ""
        '
        'TextBox83
        '
        Me.TextBox83.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox83.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox83.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox83.Location = New System.Drawing.Point(87, 480)
        Me.TextBox83.MaximumSize = New System.Drawing.Size(40, 38)
        Me.TextBox83.MinimumSize = New System.Drawing.Size(30, 24)
        Me.TextBox83.Multiline = True
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.Size = New System.Drawing.Size(40, 38)
        Me.TextBox83.TabIndex = 115
        Me.TextBox83.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox85
        '
        Me.TextBox85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox85.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox85.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox85.Location = New System.Drawing.Point(269, 432)
        Me.TextBox85.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox85.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox85.Multiline = True
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.ReadOnly = True
        Me.TextBox85.Size = New System.Drawing.Size(78, 24)
        Me.TextBox85.TabIndex = 68
        Me.TextBox85.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label83
        '
        Me.Label83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label83.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label83.Location = New System.Drawing.Point(9, 432)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(260, 24)
        Me.Label83.TabIndex = 67
        Me.Label83.Text = "改良地盤の支持力度        ：qd    (kN/m2)"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label84
        '
        Me.Label84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label84.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label84.Location = New System.Drawing.Point(9, 480)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(78, 38)
        Me.Label84.TabIndex = 46
        Me.Label84.Text = "判　定"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label85
        '
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label85.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label85.Location = New System.Drawing.Point(9, 456)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(260, 24)
        Me.Label85.TabIndex = 69
        Me.Label85.Text = "改良地盤の許容支持力度    ：qda   (kN/m2)"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox86
        '
        Me.TextBox86.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox86.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox86.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox86.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox86.Location = New System.Drawing.Point(269, 408)
        Me.TextBox86.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox86.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox86.Multiline = True
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.ReadOnly = True
        Me.TextBox86.Size = New System.Drawing.Size(78, 24)
        Me.TextBox86.TabIndex = 66
        Me.TextBox86.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox87
        '
        Me.TextBox87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox87.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox87.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox87.Location = New System.Drawing.Point(269, 456)
        Me.TextBox87.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox87.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox87.Multiline = True
        Me.TextBox87.Name = "TextBox87"
        Me.TextBox87.ReadOnly = True
        Me.TextBox87.Size = New System.Drawing.Size(78, 24)
        Me.TextBox87.TabIndex = 70
        Me.TextBox87.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label86
        '
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label86.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label86.Location = New System.Drawing.Point(9, 408)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(260, 24)
        Me.Label86.TabIndex = 65
        Me.Label86.Text = "根入れ効果　　        　  ：k"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox88
        '
        Me.TextBox88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox88.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox88.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox88.Location = New System.Drawing.Point(269, 312)
        Me.TextBox88.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox88.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox88.Multiline = True
        Me.TextBox88.Name = "TextBox88"
        Me.TextBox88.ReadOnly = True
        Me.TextBox88.Size = New System.Drawing.Size(78, 24)
        Me.TextBox88.TabIndex = 58
        Me.TextBox88.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label87
        '
        Me.Label87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label87.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label87.Location = New System.Drawing.Point(9, 312)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(260, 24)
        Me.Label87.TabIndex = 57
        Me.Label87.Text = "寸法効果の補正係数　      ：Sγ"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label88
        '
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label88.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label88.Location = New System.Drawing.Point(9, 336)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(260, 24)
        Me.Label88.TabIndex = 59
        Me.Label88.Text = "支持力係数　              ：Nc"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox89
        '
        Me.TextBox89.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox89.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox89.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox89.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox89.Location = New System.Drawing.Point(269, 288)
        Me.TextBox89.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox89.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox89.Multiline = True
        Me.TextBox89.Name = "TextBox89"
        Me.TextBox89.ReadOnly = True
        Me.TextBox89.Size = New System.Drawing.Size(78, 24)
        Me.TextBox89.TabIndex = 56
        Me.TextBox89.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox90
        '
        Me.TextBox90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox90.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox90.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox90.Location = New System.Drawing.Point(269, 384)
        Me.TextBox90.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox90.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox90.Multiline = True
        Me.TextBox90.Name = "TextBox90"
        Me.TextBox90.ReadOnly = True
        Me.TextBox90.Size = New System.Drawing.Size(78, 24)
        Me.TextBox90.TabIndex = 64
        Me.TextBox90.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox91
        '
        Me.TextBox91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox91.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox91.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox91.Location = New System.Drawing.Point(269, 336)
        Me.TextBox91.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox91.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox91.Multiline = True
        Me.TextBox91.Name = "TextBox91"
        Me.TextBox91.ReadOnly = True
        Me.TextBox91.Size = New System.Drawing.Size(78, 24)
        Me.TextBox91.TabIndex = 60
        Me.TextBox91.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label89
        '
        Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label89.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label89.Location = New System.Drawing.Point(9, 384)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(260, 24)
        Me.Label89.TabIndex = 63
        Me.Label89.Text = "支持力係数　　            ：Nγ"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label90
        '
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label90.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label90.Location = New System.Drawing.Point(9, 288)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(260, 24)
        Me.Label90.TabIndex = 55
        Me.Label90.Text = "寸法効果の補正係数        ：Sq"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label91
        '
        Me.Label91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label91.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label91.Location = New System.Drawing.Point(9, 360)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(260, 24)
        Me.Label91.TabIndex = 61
        Me.Label91.Text = "支持力係数　              ：Nq"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox92
        '
        Me.TextBox92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox92.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox92.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox92.Location = New System.Drawing.Point(269, 360)
        Me.TextBox92.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox92.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox92.Multiline = True
        Me.TextBox92.Name = "TextBox92"
        Me.TextBox92.ReadOnly = True
        Me.TextBox92.Size = New System.Drawing.Size(78, 24)
        Me.TextBox92.TabIndex = 62
        Me.TextBox92.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox93
        '
        Me.TextBox93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox93.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox93.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox93.Location = New System.Drawing.Point(269, 192)
        Me.TextBox93.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox93.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox93.Multiline = True
        Me.TextBox93.Name = "TextBox93"
        Me.TextBox93.ReadOnly = True
        Me.TextBox93.Size = New System.Drawing.Size(78, 24)
        Me.TextBox93.TabIndex = 48
        Me.TextBox93.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label92
        '
        Me.Label92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label92.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label92.Location = New System.Drawing.Point(9, 192)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(260, 24)
        Me.Label92.TabIndex = 47
        Me.Label92.Text = "下部良地盤の内部摩擦角    ：φ    (度)"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label93
        '
        Me.Label93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label93.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label93.Location = New System.Drawing.Point(9, 216)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(260, 24)
        Me.Label93.TabIndex = 49
        Me.Label93.Text = "下部地盤の粘着力　        ：C     (kN/m2)"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox94
        '
        Me.TextBox94.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox94.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox94.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox94.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox94.Location = New System.Drawing.Point(269, 168)
        Me.TextBox94.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox94.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox94.Multiline = True
        Me.TextBox94.Name = "TextBox94"
        Me.TextBox94.ReadOnly = True
        Me.TextBox94.Size = New System.Drawing.Size(78, 24)
        Me.TextBox94.TabIndex = 46
        Me.TextBox94.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox95
        '
        Me.TextBox95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox95.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox95.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox95.Location = New System.Drawing.Point(269, 264)
        Me.TextBox95.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox95.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox95.Multiline = True
        Me.TextBox95.Name = "TextBox95"
        Me.TextBox95.ReadOnly = True
        Me.TextBox95.Size = New System.Drawing.Size(78, 24)
        Me.TextBox95.TabIndex = 54
        Me.TextBox95.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox96
        '
        Me.TextBox96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox96.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox96.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox96.Location = New System.Drawing.Point(269, 216)
        Me.TextBox96.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox96.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox96.Multiline = True
        Me.TextBox96.Name = "TextBox96"
        Me.TextBox96.ReadOnly = True
        Me.TextBox96.Size = New System.Drawing.Size(78, 24)
        Me.TextBox96.TabIndex = 50
        Me.TextBox96.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label94
        '
        Me.Label94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label94.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label94.Location = New System.Drawing.Point(9, 264)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(260, 24)
        Me.Label94.TabIndex = 53
        Me.Label94.Text = "寸法効果の補正係数　      ：Sc"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label95
        '
        Me.Label95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label95.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label95.Location = New System.Drawing.Point(9, 168)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(260, 24)
        Me.Label95.TabIndex = 45
        Me.Label95.Text = "下部地盤の単位体積重量　  ：γ    (kN/m3)"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label96
        '
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label96.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label96.Location = New System.Drawing.Point(9, 240)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(260, 24)
        Me.Label96.TabIndex = 51
        Me.Label96.Text = "有効根入れ長  　  　      ：Df    (m)"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox97
        '
        Me.TextBox97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox97.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox97.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox97.Location = New System.Drawing.Point(269, 240)
        Me.TextBox97.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox97.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox97.Multiline = True
        Me.TextBox97.Name = "TextBox97"
        Me.TextBox97.ReadOnly = True
        Me.TextBox97.Size = New System.Drawing.Size(78, 24)
        Me.TextBox97.TabIndex = 52
        Me.TextBox97.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label97
        '
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label97.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label97.Location = New System.Drawing.Point(9, 24)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(260, 24)
        Me.Label97.TabIndex = 29
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox98
        '
        Me.TextBox98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox98.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox98.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox98.Location = New System.Drawing.Point(269, 72)
        Me.TextBox98.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox98.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox98.Multiline = True
        Me.TextBox98.Name = "TextBox98"
        Me.TextBox98.ReadOnly = True
        Me.TextBox98.Size = New System.Drawing.Size(78, 24)
        Me.TextBox98.TabIndex = 35
        Me.TextBox98.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label98
        '
        Me.Label98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label98.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label98.Location = New System.Drawing.Point(9, 72)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(260, 24)
        Me.Label98.TabIndex = 34
        Me.Label98.Text = "改良有効長   　　　       ：Le     (m)"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label99
        '
        Me.Label99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label99.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label99.Location = New System.Drawing.Point(9, 96)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(260, 24)
        Me.Label99.TabIndex = 37
        Me.Label99.Text = "基礎の形状係数   　   　  ：α"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox99
        '
        Me.TextBox99.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox99.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox99.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox99.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox99.Location = New System.Drawing.Point(269, 48)
        Me.TextBox99.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox99.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox99.Multiline = True
        Me.TextBox99.Name = "TextBox99"
        Me.TextBox99.ReadOnly = True
        Me.TextBox99.Size = New System.Drawing.Size(78, 24)
        Me.TextBox99.TabIndex = 32
        Me.TextBox99.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox100
        '
        Me.TextBox100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox100.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox100.Location = New System.Drawing.Point(269, 144)
        Me.TextBox100.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox100.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox100.Multiline = True
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.ReadOnly = True
        Me.TextBox100.Size = New System.Drawing.Size(78, 24)
        Me.TextBox100.TabIndex = 44
        Me.TextBox100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox101
        '
        Me.TextBox101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox101.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox101.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox101.Location = New System.Drawing.Point(269, 96)
        Me.TextBox101.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox101.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox101.Multiline = True
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.ReadOnly = True
        Me.TextBox101.Size = New System.Drawing.Size(78, 24)
        Me.TextBox101.TabIndex = 38
        Me.TextBox101.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label100
        '
        Me.Label100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label100.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label100.Location = New System.Drawing.Point(269, 24)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(78, 24)
        Me.Label100.TabIndex = 30
        Me.Label100.Text = "計算結果"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label101
        '
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label101.Location = New System.Drawing.Point(9, 144)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(260, 24)
        Me.Label101.TabIndex = 43
        Me.Label101.Text = "上載荷重　　  　          ：q     (kN/m2)"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label102
        '
        Me.Label102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label102.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label102.Location = New System.Drawing.Point(9, 48)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(260, 24)
        Me.Label102.TabIndex = 28
        Me.Label102.Text = "改良有効幅     　　　     ：Be     (m)"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label103
        '
        Me.Label103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label103.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label103.Location = New System.Drawing.Point(9, 120)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(260, 24)
        Me.Label103.TabIndex = 40
        Me.Label103.Text = "基礎の形状係数  　　      ：β"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox102
        '
        Me.TextBox102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox102.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox102.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox102.Location = New System.Drawing.Point(269, 120)
        Me.TextBox102.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox102.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox102.Multiline = True
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.ReadOnly = True
        Me.TextBox102.Size = New System.Drawing.Size(78, 24)
        Me.TextBox102.TabIndex = 41
        Me.TextBox102.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RichTextBox5)
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.TextBox5)
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.Label43)
        Me.GroupBox3.Controls.Add(Me.TextBox46)
        Me.GroupBox3.Controls.Add(Me.TextBox48)
        Me.GroupBox3.Controls.Add(Me.TextBox49)
        Me.GroupBox3.Controls.Add(Me.Label44)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.Label51)
        Me.GroupBox3.Controls.Add(Me.TextBox82)
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(389, 9)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(359, 201)
        Me.GroupBox3.TabIndex = 52
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "即時沈下の検討"
        '
        'RichTextBox5
        '
        Me.RichTextBox5.Location = New System.Drawing.Point(127, 168)
        Me.RichTextBox5.Name = "RichTextBox5"
        Me.RichTextBox5.Size = New System.Drawing.Size(220, 24)
        Me.RichTextBox5.TabIndex = 119
        Me.RichTextBox5.Text = ""
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox1.Location = New System.Drawing.Point(87, 168)
        Me.TextBox1.MaximumSize = New System.Drawing.Size(40, 24)
        Me.TextBox1.MinimumSize = New System.Drawing.Size(30, 24)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(40, 24)
        Me.TextBox1.TabIndex = 118
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(260, 24)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "許容沈下量　              ：Sea   (mm)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(9, 168)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(78, 24)
        Me.Label26.TabIndex = 116
        Me.Label26.Text = "判　定"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(9, 24)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(260, 24)
        Me.Label40.TabIndex = 29
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox5
        '
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox5.Location = New System.Drawing.Point(269, 72)
        Me.TextBox5.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox5.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(78, 24)
        Me.TextBox5.TabIndex = 35
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label42
        '
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.Location = New System.Drawing.Point(9, 120)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(260, 24)
        Me.Label42.TabIndex = 34
        Me.Label42.Text = "即時沈下量　              ：Se    (mm)"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.Location = New System.Drawing.Point(9, 48)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(260, 24)
        Me.Label43.TabIndex = 37
        Me.Label43.Text = "敷鉄板下面の最大接地圧　  ：Pmax' (kN/m2)"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox46
        '
        Me.TextBox46.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox46.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox46.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox46.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox46.Location = New System.Drawing.Point(269, 48)
        Me.TextBox46.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox46.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox46.Multiline = True
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.ReadOnly = True
        Me.TextBox46.Size = New System.Drawing.Size(78, 24)
        Me.TextBox46.TabIndex = 32
        Me.TextBox46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox48
        '
        Me.TextBox48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox48.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox48.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox48.Location = New System.Drawing.Point(269, 144)
        Me.TextBox48.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox48.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox48.Multiline = True
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.ReadOnly = True
        Me.TextBox48.Size = New System.Drawing.Size(78, 24)
        Me.TextBox48.TabIndex = 44
        Me.TextBox48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox49
        '
        Me.TextBox49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox49.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox49.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox49.Location = New System.Drawing.Point(269, 96)
        Me.TextBox49.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox49.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox49.Multiline = True
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.ReadOnly = True
        Me.TextBox49.Size = New System.Drawing.Size(78, 24)
        Me.TextBox49.TabIndex = 38
        Me.TextBox49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label44
        '
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.Location = New System.Drawing.Point(269, 24)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(78, 24)
        Me.Label44.TabIndex = 30
        Me.Label44.Text = "計算結果"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label45.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.Location = New System.Drawing.Point(9, 96)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(260, 24)
        Me.Label45.TabIndex = 43
        Me.Label45.Text = "敷鉄板の長辺長　　　      ：PL    (mm)"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label51.Location = New System.Drawing.Point(9, 72)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(260, 24)
        Me.Label51.TabIndex = 40
        Me.Label51.Text = "敷鉄板の短辺長  　　      ：PB    (mm)"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox82
        '
        Me.TextBox82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox82.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox82.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox82.Location = New System.Drawing.Point(269, 120)
        Me.TextBox82.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox82.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox82.Multiline = True
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.ReadOnly = True
        Me.TextBox82.Size = New System.Drawing.Size(78, 24)
        Me.TextBox82.TabIndex = 41
        Me.TextBox82.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RichTextBox3)
        Me.GroupBox2.Controls.Add(Me.TextBox922)
        Me.GroupBox2.Controls.Add(Me.TextBox44)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.Label918)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.TextBox45)
        Me.GroupBox2.Controls.Add(Me.TextBox47)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.TextBox39)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.TextBox40)
        Me.GroupBox2.Controls.Add(Me.TextBox41)
        Me.GroupBox2.Controls.Add(Me.TextBox42)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.TextBox43)
        Me.GroupBox2.Controls.Add(Me.TextBox34)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.TextBox35)
        Me.GroupBox2.Controls.Add(Me.TextBox36)
        Me.GroupBox2.Controls.Add(Me.TextBox37)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.TextBox38)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.TextBox29)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.TextBox30)
        Me.GroupBox2.Controls.Add(Me.TextBox31)
        Me.GroupBox2.Controls.Add(Me.TextBox32)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.TextBox33)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Location = New System.Drawing.Point(15, 225)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(359, 531)
        Me.GroupBox2.TabIndex = 46
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "改良地盤の支持力度の検討"
        '
        'RichTextBox3
        '
        Me.RichTextBox3.Location = New System.Drawing.Point(127, 480)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.Size = New System.Drawing.Size(220, 38)
        Me.RichTextBox3.TabIndex = 116
        Me.RichTextBox3.Text = ""
        '
        'TextBox922
        '
        Me.TextBox922.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox922.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox922.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox922.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox922.Location = New System.Drawing.Point(87, 480)
        Me.TextBox922.MaximumSize = New System.Drawing.Size(40, 38)
        Me.TextBox922.MinimumSize = New System.Drawing.Size(30, 24)
        Me.TextBox922.Multiline = True
        Me.TextBox922.Name = "TextBox922"
        Me.TextBox922.Size = New System.Drawing.Size(40, 38)
        Me.TextBox922.TabIndex = 115
        Me.TextBox922.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox44
        '
        Me.TextBox44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox44.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox44.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox44.Location = New System.Drawing.Point(269, 432)
        Me.TextBox44.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox44.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox44.Multiline = True
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.ReadOnly = True
        Me.TextBox44.Size = New System.Drawing.Size(78, 24)
        Me.TextBox44.TabIndex = 68
        Me.TextBox44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.Location = New System.Drawing.Point(9, 432)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(260, 24)
        Me.Label38.TabIndex = 67
        Me.Label38.Text = "改良地盤の支持力度      　：Q     (kN/m2)"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label918
        '
        Me.Label918.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label918.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label918.Location = New System.Drawing.Point(9, 480)
        Me.Label918.Name = "Label918"
        Me.Label918.Size = New System.Drawing.Size(78, 38)
        Me.Label918.TabIndex = 46
        Me.Label918.Text = "判　定"
        Me.Label918.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.Location = New System.Drawing.Point(9, 456)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(260, 24)
        Me.Label39.TabIndex = 69
        Me.Label39.Text = "改良地盤の許容支持力度    ：Qa    (kN/m2)"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox45
        '
        Me.TextBox45.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox45.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox45.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox45.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox45.Location = New System.Drawing.Point(269, 408)
        Me.TextBox45.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox45.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox45.Multiline = True
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.ReadOnly = True
        Me.TextBox45.Size = New System.Drawing.Size(78, 24)
        Me.TextBox45.TabIndex = 66
        Me.TextBox45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox47
        '
        Me.TextBox47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox47.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox47.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox47.Location = New System.Drawing.Point(269, 456)
        Me.TextBox47.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox47.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox47.Multiline = True
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.ReadOnly = True
        Me.TextBox47.Size = New System.Drawing.Size(78, 24)
        Me.TextBox47.TabIndex = 70
        Me.TextBox47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.Location = New System.Drawing.Point(9, 408)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(260, 24)
        Me.Label41.TabIndex = 65
        Me.Label41.Text = "根入れ効果　　        　  ：k"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox39
        '
        Me.TextBox39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox39.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox39.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox39.Location = New System.Drawing.Point(269, 312)
        Me.TextBox39.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox39.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox39.Multiline = True
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.ReadOnly = True
        Me.TextBox39.Size = New System.Drawing.Size(78, 24)
        Me.TextBox39.TabIndex = 58
        Me.TextBox39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(9, 312)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(260, 24)
        Me.Label33.TabIndex = 57
        Me.Label33.Text = "寸法効果の補正係数　      ：Sγ"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(9, 336)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(260, 24)
        Me.Label34.TabIndex = 59
        Me.Label34.Text = "支持力係数　              ：Nc"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox40
        '
        Me.TextBox40.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox40.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox40.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox40.Location = New System.Drawing.Point(269, 288)
        Me.TextBox40.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox40.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox40.Multiline = True
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.ReadOnly = True
        Me.TextBox40.Size = New System.Drawing.Size(78, 24)
        Me.TextBox40.TabIndex = 56
        Me.TextBox40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox41
        '
        Me.TextBox41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox41.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox41.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox41.Location = New System.Drawing.Point(269, 384)
        Me.TextBox41.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox41.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox41.Multiline = True
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.ReadOnly = True
        Me.TextBox41.Size = New System.Drawing.Size(78, 24)
        Me.TextBox41.TabIndex = 64
        Me.TextBox41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox42
        '
        Me.TextBox42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox42.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox42.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox42.Location = New System.Drawing.Point(269, 336)
        Me.TextBox42.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox42.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox42.Multiline = True
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.ReadOnly = True
        Me.TextBox42.Size = New System.Drawing.Size(78, 24)
        Me.TextBox42.TabIndex = 60
        Me.TextBox42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(9, 384)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(260, 24)
        Me.Label35.TabIndex = 63
        Me.Label35.Text = "支持力係数　　            ：Nγ"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(9, 288)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(260, 24)
        Me.Label36.TabIndex = 55
        Me.Label36.Text = "寸法効果の補正係数        ：Sq"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.Location = New System.Drawing.Point(9, 360)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(260, 24)
        Me.Label37.TabIndex = 61
        Me.Label37.Text = "支持力係数　              ：Nq"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox43
        '
        Me.TextBox43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox43.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox43.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox43.Location = New System.Drawing.Point(269, 360)
        Me.TextBox43.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox43.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox43.Multiline = True
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.ReadOnly = True
        Me.TextBox43.Size = New System.Drawing.Size(78, 24)
        Me.TextBox43.TabIndex = 62
        Me.TextBox43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox34
        '
        Me.TextBox34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox34.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox34.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox34.Location = New System.Drawing.Point(269, 192)
        Me.TextBox34.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox34.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox34.Multiline = True
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.ReadOnly = True
        Me.TextBox34.Size = New System.Drawing.Size(78, 24)
        Me.TextBox34.TabIndex = 48
        Me.TextBox34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(9, 192)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(260, 24)
        Me.Label28.TabIndex = 47
        Me.Label28.Text = "改良地盤の内部摩擦角      ：φ    (度)"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(9, 216)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(260, 24)
        Me.Label29.TabIndex = 49
        Me.Label29.Text = "改良地盤の粘着力　        ：C     (kN/m2)"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox35
        '
        Me.TextBox35.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox35.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox35.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox35.Location = New System.Drawing.Point(269, 168)
        Me.TextBox35.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox35.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox35.Multiline = True
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.ReadOnly = True
        Me.TextBox35.Size = New System.Drawing.Size(78, 24)
        Me.TextBox35.TabIndex = 46
        Me.TextBox35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox36
        '
        Me.TextBox36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox36.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox36.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox36.Location = New System.Drawing.Point(269, 264)
        Me.TextBox36.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox36.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox36.Multiline = True
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.ReadOnly = True
        Me.TextBox36.Size = New System.Drawing.Size(78, 24)
        Me.TextBox36.TabIndex = 54
        Me.TextBox36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox37
        '
        Me.TextBox37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox37.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox37.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox37.Location = New System.Drawing.Point(269, 216)
        Me.TextBox37.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox37.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox37.Multiline = True
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.ReadOnly = True
        Me.TextBox37.Size = New System.Drawing.Size(78, 24)
        Me.TextBox37.TabIndex = 50
        Me.TextBox37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(9, 264)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(260, 24)
        Me.Label30.TabIndex = 53
        Me.Label30.Text = "寸法効果の補正係数　      ：Sc"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(9, 168)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(260, 24)
        Me.Label31.TabIndex = 45
        Me.Label31.Text = "改良地盤の単位体積重量　  ：γ    (kN/m3)"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(9, 240)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(260, 24)
        Me.Label32.TabIndex = 51
        Me.Label32.Text = "有効根入れ長  　  　      ：Df    (m)"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox38
        '
        Me.TextBox38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox38.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox38.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox38.Location = New System.Drawing.Point(269, 240)
        Me.TextBox38.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox38.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox38.Multiline = True
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.ReadOnly = True
        Me.TextBox38.Size = New System.Drawing.Size(78, 24)
        Me.TextBox38.TabIndex = 52
        Me.TextBox38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(9, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(260, 24)
        Me.Label20.TabIndex = 29
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox29
        '
        Me.TextBox29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox29.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox29.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox29.Location = New System.Drawing.Point(269, 72)
        Me.TextBox29.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox29.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox29.Multiline = True
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.ReadOnly = True
        Me.TextBox29.Size = New System.Drawing.Size(78, 24)
        Me.TextBox29.TabIndex = 35
        Me.TextBox29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(9, 72)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(260, 24)
        Me.Label21.TabIndex = 34
        Me.Label21.Text = "敷鉄板基礎有効長          ：L'     (m)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(9, 96)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(260, 24)
        Me.Label22.TabIndex = 37
        Me.Label22.Text = "基礎の形状係数   　   　  ：α"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox30
        '
        Me.TextBox30.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox30.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox30.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox30.Location = New System.Drawing.Point(269, 48)
        Me.TextBox30.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox30.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox30.Multiline = True
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.ReadOnly = True
        Me.TextBox30.Size = New System.Drawing.Size(78, 24)
        Me.TextBox30.TabIndex = 32
        Me.TextBox30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox31
        '
        Me.TextBox31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox31.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox31.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox31.Location = New System.Drawing.Point(269, 144)
        Me.TextBox31.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox31.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox31.Multiline = True
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.ReadOnly = True
        Me.TextBox31.Size = New System.Drawing.Size(78, 24)
        Me.TextBox31.TabIndex = 44
        Me.TextBox31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox32
        '
        Me.TextBox32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox32.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox32.Location = New System.Drawing.Point(269, 96)
        Me.TextBox32.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox32.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox32.Multiline = True
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.ReadOnly = True
        Me.TextBox32.Size = New System.Drawing.Size(78, 24)
        Me.TextBox32.TabIndex = 38
        Me.TextBox32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(269, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(78, 24)
        Me.Label23.TabIndex = 30
        Me.Label23.Text = "計算結果"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(9, 144)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(260, 24)
        Me.Label24.TabIndex = 43
        Me.Label24.Text = "上載荷重　　  　          ：q     (kN/m2)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(9, 48)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(260, 24)
        Me.Label25.TabIndex = 28
        Me.Label25.Text = "敷鉄板基礎有効幅          ：B'     (m)"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(9, 120)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(260, 24)
        Me.Label27.TabIndex = 40
        Me.Label27.Text = "基礎の形状係数  　　      ：β"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox33
        '
        Me.TextBox33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox33.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox33.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox33.Location = New System.Drawing.Point(269, 120)
        Me.TextBox33.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox33.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox33.Multiline = True
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.ReadOnly = True
        Me.TextBox33.Size = New System.Drawing.Size(78, 24)
        Me.TextBox33.TabIndex = 41
        Me.TextBox33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.Label109)
        Me.GroupBox1.Controls.Add(Me.Label901)
        Me.GroupBox1.Controls.Add(Me.TextBox902)
        Me.GroupBox1.Controls.Add(Me.Label905)
        Me.GroupBox1.Controls.Add(Me.Label906)
        Me.GroupBox1.Controls.Add(Me.TextBox901)
        Me.GroupBox1.Controls.Add(Me.TextBox905)
        Me.GroupBox1.Controls.Add(Me.TextBox903)
        Me.GroupBox1.Controls.Add(Me.Label902)
        Me.GroupBox1.Controls.Add(Me.Label908)
        Me.GroupBox1.Controls.Add(Me.Label904)
        Me.GroupBox1.Controls.Add(Me.Label907)
        Me.GroupBox1.Controls.Add(Me.TextBox904)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(15, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(359, 201)
        Me.GroupBox1.TabIndex = 45
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "敷鉄板を考慮した接地圧の計算"
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox3.Location = New System.Drawing.Point(269, 168)
        Me.TextBox3.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox3.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(78, 24)
        Me.TextBox3.TabIndex = 46
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label109
        '
        Me.Label109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label109.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label109.Location = New System.Drawing.Point(9, 168)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(260, 24)
        Me.Label109.TabIndex = 45
        Me.Label109.Text = "下部地盤に作用する接地圧　：qdn  (kN/m2)"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label901
        '
        Me.Label901.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label901.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label901.Location = New System.Drawing.Point(9, 24)
        Me.Label901.Name = "Label901"
        Me.Label901.Size = New System.Drawing.Size(260, 24)
        Me.Label901.TabIndex = 29
        Me.Label901.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox902
        '
        Me.TextBox902.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox902.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox902.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox902.Location = New System.Drawing.Point(269, 72)
        Me.TextBox902.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox902.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox902.Multiline = True
        Me.TextBox902.Name = "TextBox902"
        Me.TextBox902.ReadOnly = True
        Me.TextBox902.Size = New System.Drawing.Size(78, 24)
        Me.TextBox902.TabIndex = 35
        Me.TextBox902.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label905
        '
        Me.Label905.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label905.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label905.Location = New System.Drawing.Point(9, 72)
        Me.Label905.Name = "Label905"
        Me.Label905.Size = New System.Drawing.Size(260, 24)
        Me.Label905.TabIndex = 34
        Me.Label905.Text = "衝撃を考慮した最大接地圧　：Pmax  (kN/m2)"
        Me.Label905.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label906
        '
        Me.Label906.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label906.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label906.Location = New System.Drawing.Point(9, 96)
        Me.Label906.Name = "Label906"
        Me.Label906.Size = New System.Drawing.Size(260, 24)
        Me.Label906.TabIndex = 37
        Me.Label906.Text = "敷鉄板下面の最大接地圧　  ：Pmax' (kN/m2)"
        Me.Label906.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox901
        '
        Me.TextBox901.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox901.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox901.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox901.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox901.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox901.Location = New System.Drawing.Point(269, 48)
        Me.TextBox901.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox901.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox901.Multiline = True
        Me.TextBox901.Name = "TextBox901"
        Me.TextBox901.ReadOnly = True
        Me.TextBox901.Size = New System.Drawing.Size(78, 24)
        Me.TextBox901.TabIndex = 32
        Me.TextBox901.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox905
        '
        Me.TextBox905.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox905.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox905.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox905.Location = New System.Drawing.Point(269, 144)
        Me.TextBox905.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox905.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox905.Multiline = True
        Me.TextBox905.Name = "TextBox905"
        Me.TextBox905.ReadOnly = True
        Me.TextBox905.Size = New System.Drawing.Size(78, 24)
        Me.TextBox905.TabIndex = 44
        Me.TextBox905.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox903
        '
        Me.TextBox903.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox903.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox903.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox903.Location = New System.Drawing.Point(269, 96)
        Me.TextBox903.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox903.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox903.Multiline = True
        Me.TextBox903.Name = "TextBox903"
        Me.TextBox903.ReadOnly = True
        Me.TextBox903.Size = New System.Drawing.Size(78, 24)
        Me.TextBox903.TabIndex = 38
        Me.TextBox903.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label902
        '
        Me.Label902.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label902.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label902.Location = New System.Drawing.Point(269, 24)
        Me.Label902.Name = "Label902"
        Me.Label902.Size = New System.Drawing.Size(78, 24)
        Me.Label902.TabIndex = 30
        Me.Label902.Text = "計算結果"
        Me.Label902.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label908
        '
        Me.Label908.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label908.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label908.Location = New System.Drawing.Point(9, 144)
        Me.Label908.Name = "Label908"
        Me.Label908.Size = New System.Drawing.Size(260, 24)
        Me.Label908.TabIndex = 43
        Me.Label908.Text = "敷鉄板の有効長　　　      ：L     (mm)"
        Me.Label908.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label904
        '
        Me.Label904.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label904.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label904.Location = New System.Drawing.Point(9, 48)
        Me.Label904.Name = "Label904"
        Me.Label904.Size = New System.Drawing.Size(260, 24)
        Me.Label904.TabIndex = 28
        Me.Label904.Text = "クローラの最大接地圧　　  ：P     (kN/m2)"
        Me.Label904.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label907
        '
        Me.Label907.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label907.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label907.Location = New System.Drawing.Point(9, 120)
        Me.Label907.Name = "Label907"
        Me.Label907.Size = New System.Drawing.Size(260, 24)
        Me.Label907.TabIndex = 40
        Me.Label907.Text = "敷鉄板の有効幅  　　      ：B     (mm)"
        Me.Label907.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox904
        '
        Me.TextBox904.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox904.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox904.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox904.Location = New System.Drawing.Point(269, 120)
        Me.TextBox904.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox904.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox904.Multiline = True
        Me.TextBox904.Name = "TextBox904"
        Me.TextBox904.ReadOnly = True
        Me.TextBox904.Size = New System.Drawing.Size(78, 24)
        Me.TextBox904.TabIndex = 41
        Me.TextBox904.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(763, 775)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "パンチング破壊の照査"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(388, 31)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(352, 302)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 125
        Me.PictureBox1.TabStop = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RichTextBox6)
        Me.GroupBox8.Controls.Add(Me.TextBox103)
        Me.GroupBox8.Controls.Add(Me.Label107)
        Me.GroupBox8.Controls.Add(Me.TextBox13)
        Me.GroupBox8.Controls.Add(Me.TextBox15)
        Me.GroupBox8.Controls.Add(Me.Label104)
        Me.GroupBox8.Controls.Add(Me.Label105)
        Me.GroupBox8.Controls.Add(Me.Label106)
        Me.GroupBox8.Controls.Add(Me.TextBox16)
        Me.GroupBox8.Controls.Add(Me.TextBox12)
        Me.GroupBox8.Controls.Add(Me.Label10)
        Me.GroupBox8.Controls.Add(Me.Label9)
        Me.GroupBox8.Controls.Add(Me.TextBox11)
        Me.GroupBox8.Controls.Add(Me.Label2)
        Me.GroupBox8.Controls.Add(Me.TextBox6)
        Me.GroupBox8.Controls.Add(Me.Label3)
        Me.GroupBox8.Controls.Add(Me.Label4)
        Me.GroupBox8.Controls.Add(Me.TextBox7)
        Me.GroupBox8.Controls.Add(Me.TextBox8)
        Me.GroupBox8.Controls.Add(Me.TextBox9)
        Me.GroupBox8.Controls.Add(Me.Label5)
        Me.GroupBox8.Controls.Add(Me.Label6)
        Me.GroupBox8.Controls.Add(Me.Label7)
        Me.GroupBox8.Controls.Add(Me.Label8)
        Me.GroupBox8.Controls.Add(Me.TextBox10)
        Me.GroupBox8.Location = New System.Drawing.Point(15, 9)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(357, 338)
        Me.GroupBox8.TabIndex = 70
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "パンチング破壊の検討"
        '
        'RichTextBox6
        '
        Me.RichTextBox6.Location = New System.Drawing.Point(127, 288)
        Me.RichTextBox6.Name = "RichTextBox6"
        Me.RichTextBox6.Size = New System.Drawing.Size(220, 38)
        Me.RichTextBox6.TabIndex = 126
        Me.RichTextBox6.Text = ""
        '
        'TextBox103
        '
        Me.TextBox103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox103.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox103.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox103.Location = New System.Drawing.Point(269, 216)
        Me.TextBox103.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox103.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox103.Multiline = True
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.ReadOnly = True
        Me.TextBox103.Size = New System.Drawing.Size(78, 24)
        Me.TextBox103.TabIndex = 124
        Me.TextBox103.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label107
        '
        Me.Label107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label107.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label107.Location = New System.Drawing.Point(9, 216)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(260, 24)
        Me.Label107.TabIndex = 123
        Me.Label107.Text = "改良地盤の押抜きせん断耐力：Qsa   (kN/m2)"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox13.Location = New System.Drawing.Point(87, 288)
        Me.TextBox13.MaximumSize = New System.Drawing.Size(40, 38)
        Me.TextBox13.MinimumSize = New System.Drawing.Size(30, 24)
        Me.TextBox13.Multiline = True
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(40, 38)
        Me.TextBox13.TabIndex = 122
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox15
        '
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox15.Location = New System.Drawing.Point(269, 240)
        Me.TextBox15.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox15.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox15.Multiline = True
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(78, 24)
        Me.TextBox15.TabIndex = 119
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label104
        '
        Me.Label104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label104.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label104.Location = New System.Drawing.Point(9, 240)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(260, 24)
        Me.Label104.TabIndex = 118
        Me.Label104.Text = "改良下部地盤の支持力度  　：Qa  　(kN/m2)"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label105
        '
        Me.Label105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label105.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label105.Location = New System.Drawing.Point(9, 288)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(78, 38)
        Me.Label105.TabIndex = 116
        Me.Label105.Text = "判　定"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label106
        '
        Me.Label106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label106.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label106.Location = New System.Drawing.Point(9, 264)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(260, 24)
        Me.Label106.TabIndex = 120
        Me.Label106.Text = "改良地盤のパンチング支持力度：Qap (kN/m2)"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox16
        '
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox16.Location = New System.Drawing.Point(269, 264)
        Me.TextBox16.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox16.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox16.Multiline = True
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.Size = New System.Drawing.Size(78, 24)
        Me.TextBox16.TabIndex = 121
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox12
        '
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox12.Location = New System.Drawing.Point(269, 192)
        Me.TextBox12.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox12.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox12.Multiline = True
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(78, 24)
        Me.TextBox12.TabIndex = 47
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(9, 192)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(260, 24)
        Me.Label10.TabIndex = 48
        Me.Label10.Text = "地盤改良厚さ　  　　      ：h     (m)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(9, 168)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(260, 24)
        Me.Label9.TabIndex = 45
        Me.Label9.Text = "改良地盤のせん断強度　  　：C　   (kN/m2)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox11
        '
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox11.Location = New System.Drawing.Point(269, 168)
        Me.TextBox11.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox11.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox11.Multiline = True
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(78, 24)
        Me.TextBox11.TabIndex = 46
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(260, 24)
        Me.Label2.TabIndex = 29
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox6
        '
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox6.Location = New System.Drawing.Point(269, 72)
        Me.TextBox6.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox6.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(78, 24)
        Me.TextBox6.TabIndex = 35
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(260, 24)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "パンチング破壊安全率    　：Fsp"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(260, 24)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "改良地盤の改良強度　    　：qu　  (kN/m2)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox7.Location = New System.Drawing.Point(269, 48)
        Me.TextBox7.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox7.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(78, 24)
        Me.TextBox7.TabIndex = 32
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox8
        '
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox8.Location = New System.Drawing.Point(269, 144)
        Me.TextBox8.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox8.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(78, 24)
        Me.TextBox8.TabIndex = 44
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox9
        '
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox9.Location = New System.Drawing.Point(269, 96)
        Me.TextBox9.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox9.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox9.Multiline = True
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(78, 24)
        Me.TextBox9.TabIndex = 38
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(269, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 24)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "計算結果"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(9, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(260, 24)
        Me.Label6.TabIndex = 43
        Me.Label6.Text = "敷鉄板の有効長　　　      ：Le    (m)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(9, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(260, 24)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "敷鉄板下面の最大接地圧 　 ：Pmax  (kN/m2)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(9, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(260, 24)
        Me.Label8.TabIndex = 40
        Me.Label8.Text = "敷鉄板の有効幅  　　      ：Be    (m)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox10
        '
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox10.Location = New System.Drawing.Point(269, 120)
        Me.TextBox10.MaximumSize = New System.Drawing.Size(78, 24)
        Me.TextBox10.MinimumSize = New System.Drawing.Size(78, 24)
        Me.TextBox10.Multiline = True
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(78, 24)
        Me.TextBox10.TabIndex = 41
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button902
        '
        Me.Button902.BackColor = System.Drawing.SystemColors.Control
        Me.Button902.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button902.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button902.Location = New System.Drawing.Point(688, 52)
        Me.Button902.Name = "Button902"
        Me.Button902.Size = New System.Drawing.Size(88, 30)
        Me.Button902.TabIndex = 33
        Me.Button902.Text = "キャンセル"
        Me.Button902.UseVisualStyleBackColor = False
        '
        'Button901
        '
        Me.Button901.BackColor = System.Drawing.SystemColors.Control
        Me.Button901.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button901.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button901.Location = New System.Drawing.Point(688, 12)
        Me.Button901.Name = "Button901"
        Me.Button901.Size = New System.Drawing.Size(88, 30)
        Me.Button901.TabIndex = 32
        Me.Button901.Text = "OK"
        Me.Button901.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(201, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(329, 19)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "計算は計算処理ボタンを押して確定"
        '
        'Form9
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 13)
        Me.ClientSize = New System.Drawing.Size(797, 904)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Button903)
        Me.Controls.Add(Me.TabControl901)
        Me.Controls.Add(Me.Button902)
        Me.Controls.Add(Me.Button901)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form9"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "計算処理"
        Me.TabControl901.ResumeLayout(False)
        Me.TabPage901.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage902.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
