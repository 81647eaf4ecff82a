<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.Label301 = New System.Windows.Forms.Label()
        Me.PictureBox301 = New System.Windows.Forms.PictureBox()
        Me.TextBox301 = New System.Windows.Forms.TextBox()
        Me.Button301 = New System.Windows.Forms.Button()
        Me.Button302 = New System.Windows.Forms.Button()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox404 = New System.Windows.Forms.TextBox()
        Me.Label407 = New System.Windows.Forms.Label()
        Me.Label405 = New System.Windows.Forms.Label()
        Me.TextBox407 = New System.Windows.Forms.TextBox()
        Me.Label402 = New System.Windows.Forms.Label()
        Me.TextBox406 = New System.Windows.Forms.TextBox()
        Me.TextBox405 = New System.Windows.Forms.TextBox()
        Me.Label403 = New System.Windows.Forms.Label()
        Me.TextBox401 = New System.Windows.Forms.TextBox()
        Me.Label404 = New System.Windows.Forms.Label()
        Me.TextBox402 = New System.Windows.Forms.TextBox()
        Me.Label401 = New System.Windows.Forms.Label()
        Me.Label406 = New System.Windows.Forms.Label()
        Me.TextBox403 = New System.Windows.Forms.TextBox()
        Me.TextBox410 = New System.Windows.Forms.TextBox()
        Me.TextBox409 = New System.Windows.Forms.TextBox()
        Me.TextBox408 = New System.Windows.Forms.TextBox()
        Me.Label408 = New System.Windows.Forms.Label()
        Me.Label409 = New System.Windows.Forms.Label()
        Me.Label410 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        CType(Me.PictureBox301, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label301
        '
        Me.Label301.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label301.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label301.Location = New System.Drawing.Point(32, 16)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(160, 24)
        Me.Label301.TabIndex = 5
        Me.Label301.Text = "施工機械名称"
        Me.Label301.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox301
        '
        Me.PictureBox301.Image = CType(resources.GetObject("PictureBox301.Image"), System.Drawing.Image)
        Me.PictureBox301.Location = New System.Drawing.Point(459, 254)
        Me.PictureBox301.Name = "PictureBox301"
        Me.PictureBox301.Size = New System.Drawing.Size(288, 212)
        Me.PictureBox301.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox301.TabIndex = 45
        Me.PictureBox301.TabStop = False
        '
        'TextBox301
        '
        Me.TextBox301.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox301.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox301.Location = New System.Drawing.Point(192, 16)
        Me.TextBox301.Multiline = True
        Me.TextBox301.Name = "TextBox301"
        Me.TextBox301.Size = New System.Drawing.Size(251, 24)
        Me.TextBox301.TabIndex = 4
        '
        'Button301
        '
        Me.Button301.BackColor = System.Drawing.SystemColors.Control
        Me.Button301.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button301.Location = New System.Drawing.Point(480, 16)
        Me.Button301.Name = "Button301"
        Me.Button301.Size = New System.Drawing.Size(80, 23)
        Me.Button301.TabIndex = 1
        Me.Button301.Text = "OK"
        Me.Button301.UseVisualStyleBackColor = False
        '
        'Button302
        '
        Me.Button302.BackColor = System.Drawing.SystemColors.Control
        Me.Button302.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button302.Location = New System.Drawing.Point(480, 51)
        Me.Button302.Name = "Button302"
        Me.Button302.Size = New System.Drawing.Size(80, 23)
        Me.Button302.TabIndex = 2
        Me.Button302.Text = "キャンセル"
        Me.Button302.UseVisualStyleBackColor = False
        '
        'TextBox21
        '
        Me.TextBox21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox21.Location = New System.Drawing.Point(311, 146)
        Me.TextBox21.MaximumSize = New System.Drawing.Size(88, 24)
        Me.TextBox21.MinimumSize = New System.Drawing.Size(88, 24)
        Me.TextBox21.Multiline = True
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(88, 24)
        Me.TextBox21.TabIndex = 162
        Me.TextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(15, 145)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(296, 24)
        Me.Label14.TabIndex = 161
        Me.Label14.Text = "敷鉄板の載荷有効幅　　    　    　B' (m)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox404
        '
        Me.TextBox404.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox404.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox404.Location = New System.Drawing.Point(311, 194)
        Me.TextBox404.MaximumSize = New System.Drawing.Size(88, 24)
        Me.TextBox404.MinimumSize = New System.Drawing.Size(88, 24)
        Me.TextBox404.Multiline = True
        Me.TextBox404.Name = "TextBox404"
        Me.TextBox404.Size = New System.Drawing.Size(88, 24)
        Me.TextBox404.TabIndex = 143
        Me.TextBox404.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label407
        '
        Me.Label407.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label407.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label407.Location = New System.Drawing.Point(15, 49)
        Me.Label407.Name = "Label407"
        Me.Label407.Size = New System.Drawing.Size(296, 24)
        Me.Label407.TabIndex = 157
        Me.Label407.Text = "敷鉄板の短辺長（組合せ当り）      PB (m)"
        Me.Label407.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label405
        '
        Me.Label405.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label405.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label405.Location = New System.Drawing.Point(15, 218)
        Me.Label405.Name = "Label405"
        Me.Label405.Size = New System.Drawing.Size(296, 24)
        Me.Label405.TabIndex = 155
        Me.Label405.Text = "衝撃係数　　　　           　　　　i"
        Me.Label405.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox407
        '
        Me.TextBox407.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox407.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox407.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox407.Location = New System.Drawing.Point(311, 49)
        Me.TextBox407.MaximumSize = New System.Drawing.Size(88, 24)
        Me.TextBox407.MinimumSize = New System.Drawing.Size(88, 24)
        Me.TextBox407.Multiline = True
        Me.TextBox407.Name = "TextBox407"
        Me.TextBox407.Size = New System.Drawing.Size(88, 24)
        Me.TextBox407.TabIndex = 146
        Me.TextBox407.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label402
        '
        Me.Label402.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label402.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label402.Location = New System.Drawing.Point(15, 26)
        Me.Label402.Name = "Label402"
        Me.Label402.Size = New System.Drawing.Size(296, 24)
        Me.Label402.TabIndex = 152
        Me.Label402.Text = "アウトリガフロート短辺長　 　　   Ｂ (m)"
        Me.Label402.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox406
        '
        Me.TextBox406.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox406.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox406.Location = New System.Drawing.Point(311, 25)
        Me.TextBox406.MaximumSize = New System.Drawing.Size(88, 24)
        Me.TextBox406.MinimumSize = New System.Drawing.Size(88, 24)
        Me.TextBox406.Multiline = True
        Me.TextBox406.Name = "TextBox406"
        Me.TextBox406.Size = New System.Drawing.Size(88, 24)
        Me.TextBox406.TabIndex = 145
        Me.TextBox406.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox405
        '
        Me.TextBox405.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox405.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox405.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.TextBox405.Location = New System.Drawing.Point(311, 218)
        Me.TextBox405.MaximumSize = New System.Drawing.Size(88, 24)
        Me.TextBox405.MinimumSize = New System.Drawing.Size(88, 24)
        Me.TextBox405.Multiline = True
        Me.TextBox405.Name = "TextBox405"
        Me.TextBox405.Size = New System.Drawing.Size(88, 24)
        Me.TextBox405.TabIndex = 144
        Me.TextBox405.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label403
        '
        Me.Label403.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label403.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label403.Location = New System.Drawing.Point(15, 50)
        Me.Label403.Name = "Label403"
        Me.Label403.Size = New System.Drawing.Size(296, 24)
        Me.Label403.TabIndex = 153
        Me.Label403.Text = "クローラ長辺長　　         　   　Ｌ (m)"
        Me.Label403.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox401
        '
        Me.TextBox401.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox401.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox401.Location = New System.Drawing.Point(311, 169)
        Me.TextBox401.MaximumSize = New System.Drawing.Size(88, 24)
        Me.TextBox401.MinimumSize = New System.Drawing.Size(88, 24)
        Me.TextBox401.Multiline = True
        Me.TextBox401.Name = "TextBox401"
        Me.TextBox401.Size = New System.Drawing.Size(88, 24)
        Me.TextBox401.TabIndex = 140
        Me.TextBox401.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label404
        '
        Me.Label404.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label404.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label404.Location = New System.Drawing.Point(15, 194)
        Me.Label404.Name = "Label404"
        Me.Label404.Size = New System.Drawing.Size(296, 24)
        Me.Label404.TabIndex = 154
        Me.Label404.Text = "最大接地圧　  　 　           　  Ｐ (kN/m2)"
        Me.Label404.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox402
        '
        Me.TextBox402.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox402.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox402.Location = New System.Drawing.Point(311, 26)
        Me.TextBox402.MaximumSize = New System.Drawing.Size(88, 24)
        Me.TextBox402.MinimumSize = New System.Drawing.Size(88, 24)
        Me.TextBox402.Multiline = True
        Me.TextBox402.Name = "TextBox402"
        Me.TextBox402.Size = New System.Drawing.Size(88, 24)
        Me.TextBox402.TabIndex = 141
        Me.TextBox402.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label401
        '
        Me.Label401.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label401.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label401.Location = New System.Drawing.Point(15, 169)
        Me.Label401.Name = "Label401"
        Me.Label401.Size = New System.Drawing.Size(296, 24)
        Me.Label401.TabIndex = 151
        Me.Label401.Text = "敷鉄板の載荷有効長　      　      L' (m)"
        Me.Label401.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label406
        '
        Me.Label406.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label406.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label406.Location = New System.Drawing.Point(15, 25)
        Me.Label406.Name = "Label406"
        Me.Label406.Size = New System.Drawing.Size(296, 24)
        Me.Label406.TabIndex = 156
        Me.Label406.Text = "敷鉄板の厚さ（１枚当り）　　  　  t  (mm)"
        Me.Label406.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox403
        '
        Me.TextBox403.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox403.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox403.Location = New System.Drawing.Point(311, 50)
        Me.TextBox403.MaximumSize = New System.Drawing.Size(88, 24)
        Me.TextBox403.MinimumSize = New System.Drawing.Size(88, 24)
        Me.TextBox403.Multiline = True
        Me.TextBox403.Name = "TextBox403"
        Me.TextBox403.Size = New System.Drawing.Size(88, 24)
        Me.TextBox403.TabIndex = 142
        Me.TextBox403.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox410
        '
        Me.TextBox410.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox410.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox410.Location = New System.Drawing.Point(311, 122)
        Me.TextBox410.MaximumSize = New System.Drawing.Size(88, 24)
        Me.TextBox410.MinimumSize = New System.Drawing.Size(88, 24)
        Me.TextBox410.Multiline = True
        Me.TextBox410.Name = "TextBox410"
        Me.TextBox410.Size = New System.Drawing.Size(88, 24)
        Me.TextBox410.TabIndex = 149
        Me.TextBox410.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox409
        '
        Me.TextBox409.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox409.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox409.Location = New System.Drawing.Point(311, 98)
        Me.TextBox409.MaximumSize = New System.Drawing.Size(88, 24)
        Me.TextBox409.MinimumSize = New System.Drawing.Size(88, 24)
        Me.TextBox409.Multiline = True
        Me.TextBox409.Name = "TextBox409"
        Me.TextBox409.Size = New System.Drawing.Size(88, 24)
        Me.TextBox409.TabIndex = 148
        Me.TextBox409.Text = "200000000"
        Me.TextBox409.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox408
        '
        Me.TextBox408.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox408.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox408.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox408.Location = New System.Drawing.Point(311, 74)
        Me.TextBox408.MaximumSize = New System.Drawing.Size(88, 24)
        Me.TextBox408.MinimumSize = New System.Drawing.Size(88, 24)
        Me.TextBox408.Multiline = True
        Me.TextBox408.Name = "TextBox408"
        Me.TextBox408.Size = New System.Drawing.Size(88, 24)
        Me.TextBox408.TabIndex = 147
        Me.TextBox408.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label408
        '
        Me.Label408.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label408.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label408.Location = New System.Drawing.Point(15, 73)
        Me.Label408.Name = "Label408"
        Me.Label408.Size = New System.Drawing.Size(296, 24)
        Me.Label408.TabIndex = 158
        Me.Label408.Text = "敷鉄板の長辺長（組合せ当り）　　　PL (m)"
        Me.Label408.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label409
        '
        Me.Label409.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label409.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label409.Location = New System.Drawing.Point(15, 97)
        Me.Label409.Name = "Label409"
        Me.Label409.Size = New System.Drawing.Size(296, 24)
        Me.Label409.TabIndex = 159
        Me.Label409.Text = "敷鉄板の変形係数        　 　     E  (kN/m2)"
        Me.Label409.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label410
        '
        Me.Label410.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label410.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label410.Location = New System.Drawing.Point(15, 121)
        Me.Label410.Name = "Label410"
        Me.Label410.Size = New System.Drawing.Size(296, 24)
        Me.Label410.TabIndex = 160
        Me.Label410.Text = "敷鉄板の有効面積率               ｆ  (%)"
        Me.Label410.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label402)
        Me.GroupBox1.Controls.Add(Me.TextBox403)
        Me.GroupBox1.Controls.Add(Me.TextBox402)
        Me.GroupBox1.Controls.Add(Me.TextBox404)
        Me.GroupBox1.Controls.Add(Me.Label404)
        Me.GroupBox1.Controls.Add(Me.Label403)
        Me.GroupBox1.Controls.Add(Me.Label405)
        Me.GroupBox1.Controls.Add(Me.TextBox405)
        Me.GroupBox1.Location = New System.Drawing.Point(32, 84)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(411, 277)
        Me.GroupBox1.TabIndex = 163
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "施工機械寸法荷重"
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox6.Location = New System.Drawing.Point(311, 170)
        Me.TextBox6.MaximumSize = New System.Drawing.Size(88, 24)
        Me.TextBox6.MinimumSize = New System.Drawing.Size(88, 24)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(88, 24)
        Me.TextBox6.TabIndex = 167
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(15, 170)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(296, 24)
        Me.Label7.TabIndex = 166
        Me.Label7.Text = "全重量　　　　　　    　      　 ΣW (kN)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox5.Location = New System.Drawing.Point(311, 146)
        Me.TextBox5.MaximumSize = New System.Drawing.Size(88, 24)
        Me.TextBox5.MinimumSize = New System.Drawing.Size(88, 24)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(88, 24)
        Me.TextBox5.TabIndex = 165
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(15, 146)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(296, 24)
        Me.Label6.TabIndex = 164
        Me.Label6.Text = "その他の荷重　　　    　      　  T3 (kN)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox4.Location = New System.Drawing.Point(311, 122)
        Me.TextBox4.MaximumSize = New System.Drawing.Size(88, 24)
        Me.TextBox4.MinimumSize = New System.Drawing.Size(88, 24)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(88, 24)
        Me.TextBox4.TabIndex = 163
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(15, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(296, 24)
        Me.Label5.TabIndex = 162
        Me.Label5.Text = "吊り金具等　　　　    　      　  T2 (kN)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox3.Location = New System.Drawing.Point(311, 98)
        Me.TextBox3.MaximumSize = New System.Drawing.Size(88, 24)
        Me.TextBox3.MinimumSize = New System.Drawing.Size(88, 24)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(88, 24)
        Me.TextBox3.TabIndex = 161
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(296, 24)
        Me.Label4.TabIndex = 160
        Me.Label4.Text = "吊り荷重　　　　　    　      　  T1 (kN)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox2.Location = New System.Drawing.Point(311, 74)
        Me.TextBox2.MaximumSize = New System.Drawing.Size(88, 24)
        Me.TextBox2.MinimumSize = New System.Drawing.Size(88, 24)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2.TabIndex = 159
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(296, 24)
        Me.Label2.TabIndex = 158
        Me.Label2.Text = "クレーン自重  　        　      　Ｗ (kN)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.Enabled = False
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox1.Location = New System.Drawing.Point(311, 242)
        Me.TextBox1.MaximumSize = New System.Drawing.Size(88, 24)
        Me.TextBox1.MinimumSize = New System.Drawing.Size(88, 24)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(88, 24)
        Me.TextBox1.TabIndex = 157
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox1.Visible = False
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Enabled = False
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 242)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(296, 24)
        Me.Label1.TabIndex = 156
        Me.Label1.Text = "荷重分散角度　　　    　      　  θ (度)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(459, 84)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(288, 160)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 156
        Me.PictureBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label406)
        Me.GroupBox2.Controls.Add(Me.Label410)
        Me.GroupBox2.Controls.Add(Me.Label409)
        Me.GroupBox2.Controls.Add(Me.TextBox21)
        Me.GroupBox2.Controls.Add(Me.Label408)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.TextBox408)
        Me.GroupBox2.Controls.Add(Me.Label407)
        Me.GroupBox2.Controls.Add(Me.TextBox409)
        Me.GroupBox2.Controls.Add(Me.TextBox407)
        Me.GroupBox2.Controls.Add(Me.TextBox410)
        Me.GroupBox2.Controls.Add(Me.TextBox406)
        Me.GroupBox2.Controls.Add(Me.Label401)
        Me.GroupBox2.Controls.Add(Me.TextBox401)
        Me.GroupBox2.Location = New System.Drawing.Point(32, 367)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(411, 208)
        Me.GroupBox2.TabIndex = 164
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "敷鉄板の条件"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(29, 658)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(718, 137)
        Me.Label3.TabIndex = 220
        Me.Label3.Text = "トラッククレーン、ラフテレーンクレーンのアウトリガーフロート脚の有効面積率（25mmの場合）" & vbCrLf & "敷鉄板厚22mmと25mmによる支持荷重比は0.94とする" & vbCrLf & "敷鉄板１枚：42％" & vbCrLf & "敷鉄板２枚：50％" & vbCrLf & vbCrLf & "クローラクレーン、クローラー式杭打機の有効面積率（25mmの場合）" & vbCrLf & "敷鉄板厚22mmと25mmによる支持荷重比は0.98とする" & vbCrLf & "敷鉄板１枚：44％" & vbCrLf & "敷鉄板２枚：66％"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(29, 579)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(590, 79)
        Me.Label13.TabIndex = 219
        Me.Label13.Text = "注：内部計算の有効面積率について" & vbCrLf & vbCrLf & "有効面積率については移動式クレーン、杭打機等の支持地盤養生マニュアル" & vbCrLf & "（一般社団法人　日本建設機械施工協会）より以下の値とする"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkCyan
        Me.Label8.Location = New System.Drawing.Point(449, 491)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(296, 60)
        Me.Label8.TabIndex = 221
        Me.Label8.Text = "＊基本データの敷鉄板有効面積の算定" & vbCrLf & "方法の選択で入力値を選択した場合に" & vbCrLf & "敷鉄板の有効面積率に０を入力した場" & vbCrLf & "合は載荷有効幅・有効長も入力する"
        '
        'Form3
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 13)
        Me.ClientSize = New System.Drawing.Size(779, 810)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.PictureBox301)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button302)
        Me.Controls.Add(Me.Button301)
        Me.Controls.Add(Me.TextBox301)
        Me.Controls.Add(Me.Label301)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "施工機械・敷き鉄板の条件"
        CType(Me.PictureBox301, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label301 As System.Windows.Forms.Label
    Friend WithEvents PictureBox301 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox301 As System.Windows.Forms.TextBox
    Friend WithEvents Button301 As System.Windows.Forms.Button
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox404 As System.Windows.Forms.TextBox
    Friend WithEvents Label407 As System.Windows.Forms.Label
    Friend WithEvents Label405 As System.Windows.Forms.Label
    Friend WithEvents TextBox407 As System.Windows.Forms.TextBox
    Friend WithEvents Label402 As System.Windows.Forms.Label
    Friend WithEvents TextBox406 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox405 As System.Windows.Forms.TextBox
    Friend WithEvents Label403 As System.Windows.Forms.Label
    Friend WithEvents TextBox401 As System.Windows.Forms.TextBox
    Friend WithEvents Label404 As System.Windows.Forms.Label
    Friend WithEvents TextBox402 As System.Windows.Forms.TextBox
    Friend WithEvents Label401 As System.Windows.Forms.Label
    Friend WithEvents Label406 As System.Windows.Forms.Label
    Friend WithEvents TextBox403 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox410 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox409 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox408 As System.Windows.Forms.TextBox
    Friend WithEvents Label408 As System.Windows.Forms.Label
    Friend WithEvents Label409 As System.Windows.Forms.Label
    Friend WithEvents Label410 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button302 As System.Windows.Forms.Button
End Class
