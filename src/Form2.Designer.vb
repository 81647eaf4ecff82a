<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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

    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents TextBox201 As System.Windows.Forms.TextBox
    Friend WithEvents Button201 As System.Windows.Forms.Button
    Friend WithEvents Button202 As System.Windows.Forms.Button
    Friend WithEvents GroupBox201 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox202 As System.Windows.Forms.GroupBox
    Friend WithEvents Radio207 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio206 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio205 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio204 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox203 As System.Windows.Forms.GroupBox
    Friend WithEvents Radio209 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio208 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox204 As System.Windows.Forms.GroupBox
    Friend WithEvents Radio210 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio211 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio201 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.Label201 = New System.Windows.Forms.Label()
        Me.TextBox201 = New System.Windows.Forms.TextBox()
        Me.GroupBox201 = New System.Windows.Forms.GroupBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Radio201 = New System.Windows.Forms.RadioButton()
        Me.GroupBox202 = New System.Windows.Forms.GroupBox()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.Radio207 = New System.Windows.Forms.RadioButton()
        Me.Radio206 = New System.Windows.Forms.RadioButton()
        Me.Radio205 = New System.Windows.Forms.RadioButton()
        Me.Radio204 = New System.Windows.Forms.RadioButton()
        Me.GroupBox203 = New System.Windows.Forms.GroupBox()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.Radio209 = New System.Windows.Forms.RadioButton()
        Me.Radio208 = New System.Windows.Forms.RadioButton()
        Me.GroupBox204 = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Radio211 = New System.Windows.Forms.RadioButton()
        Me.Radio210 = New System.Windows.Forms.RadioButton()
        Me.Button201 = New System.Windows.Forms.Button()
        Me.Button202 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.GroupBox201.SuspendLayout()
        Me.GroupBox202.SuspendLayout()
        Me.GroupBox203.SuspendLayout()
        Me.GroupBox204.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label201
        '
        Me.Label201.Location = New System.Drawing.Point(16, 8)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(189, 23)
        Me.Label201.TabIndex = 0
        Me.Label201.Text = "工事名（タイトル）"
        Me.Label201.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox201
        '
        Me.TextBox201.Location = New System.Drawing.Point(27, 40)
        Me.TextBox201.MaxLength = 60
        Me.TextBox201.Name = "TextBox201"
        Me.TextBox201.Size = New System.Drawing.Size(392, 20)
        Me.TextBox201.TabIndex = 1
        '
        'GroupBox201
        '
        Me.GroupBox201.Controls.Add(Me.RadioButton4)
        Me.GroupBox201.Controls.Add(Me.Radio201)
        Me.GroupBox201.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox201.Location = New System.Drawing.Point(12, 595)
        Me.GroupBox201.Name = "GroupBox201"
        Me.GroupBox201.Size = New System.Drawing.Size(271, 75)
        Me.GroupBox201.TabIndex = 2
        Me.GroupBox201.TabStop = False
        Me.GroupBox201.Text = "敷鉄板有効面積の算定方法の選択"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(14, 42)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(169, 26)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.Text = "入力値"
        '
        'Radio201
        '
        Me.Radio201.Checked = True
        Me.Radio201.Location = New System.Drawing.Point(14, 18)
        Me.Radio201.Name = "Radio201"
        Me.Radio201.Size = New System.Drawing.Size(169, 24)
        Me.Radio201.TabIndex = 0
        Me.Radio201.TabStop = True
        Me.Radio201.Text = "率による内部計算値"
        '
        'GroupBox202
        '
        Me.GroupBox202.Controls.Add(Me.RadioButton6)
        Me.GroupBox202.Controls.Add(Me.Radio207)
        Me.GroupBox202.Controls.Add(Me.Radio206)
        Me.GroupBox202.Controls.Add(Me.Radio205)
        Me.GroupBox202.Controls.Add(Me.Radio204)
        Me.GroupBox202.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox202.Location = New System.Drawing.Point(12, 75)
        Me.GroupBox202.Name = "GroupBox202"
        Me.GroupBox202.Size = New System.Drawing.Size(271, 144)
        Me.GroupBox202.TabIndex = 3
        Me.GroupBox202.TabStop = False
        Me.GroupBox202.Text = "機械の選択"
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(15, 91)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(210, 18)
        Me.RadioButton6.TabIndex = 4
        Me.RadioButton6.Text = "杭打機（場所打ち杭）"
        '
        'Radio207
        '
        Me.Radio207.Location = New System.Drawing.Point(14, 115)
        Me.Radio207.Name = "Radio207"
        Me.Radio207.Size = New System.Drawing.Size(210, 18)
        Me.Radio207.TabIndex = 3
        Me.Radio207.Text = "その他"
        '
        'Radio206
        '
        Me.Radio206.Location = New System.Drawing.Point(14, 67)
        Me.Radio206.Name = "Radio206"
        Me.Radio206.Size = New System.Drawing.Size(210, 18)
        Me.Radio206.TabIndex = 2
        Me.Radio206.Text = "杭打機（三点支持機）"
        '
        'Radio205
        '
        Me.Radio205.Location = New System.Drawing.Point(14, 43)
        Me.Radio205.Name = "Radio205"
        Me.Radio205.Size = New System.Drawing.Size(200, 20)
        Me.Radio205.TabIndex = 1
        Me.Radio205.Text = "トラッククレーン"
        '
        'Radio204
        '
        Me.Radio204.Checked = True
        Me.Radio204.Location = New System.Drawing.Point(14, 19)
        Me.Radio204.Name = "Radio204"
        Me.Radio204.Size = New System.Drawing.Size(210, 18)
        Me.Radio204.TabIndex = 0
        Me.Radio204.TabStop = True
        Me.Radio204.Text = "クローラークレーン"
        '
        'GroupBox203
        '
        Me.GroupBox203.Controls.Add(Me.RadioButton11)
        Me.GroupBox203.Controls.Add(Me.Radio209)
        Me.GroupBox203.Controls.Add(Me.Radio208)
        Me.GroupBox203.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox203.Location = New System.Drawing.Point(292, 75)
        Me.GroupBox203.Name = "GroupBox203"
        Me.GroupBox203.Size = New System.Drawing.Size(266, 144)
        Me.GroupBox203.TabIndex = 4
        Me.GroupBox203.TabStop = False
        Me.GroupBox203.Text = "改良方法の選択"
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoEllipsis = True
        Me.RadioButton11.Location = New System.Drawing.Point(14, 39)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(210, 24)
        Me.RadioButton11.TabIndex = 3
        Me.RadioButton11.Text = "地盤改良"
        '
        'Radio209
        '
        Me.Radio209.Location = New System.Drawing.Point(14, 64)
        Me.Radio209.Name = "Radio209"
        Me.Radio209.Size = New System.Drawing.Size(151, 24)
        Me.Radio209.TabIndex = 2
        Me.Radio209.Text = "改良無し"
        '
        'Radio208
        '
        Me.Radio208.Checked = True
        Me.Radio208.Location = New System.Drawing.Point(14, 16)
        Me.Radio208.Name = "Radio208"
        Me.Radio208.Size = New System.Drawing.Size(151, 24)
        Me.Radio208.TabIndex = 0
        Me.Radio208.TabStop = True
        Me.Radio208.Text = "置き換え"
        '
        'GroupBox204
        '
        Me.GroupBox204.Controls.Add(Me.PictureBox2)
        Me.GroupBox204.Controls.Add(Me.PictureBox1)
        Me.GroupBox204.Controls.Add(Me.Radio211)
        Me.GroupBox204.Controls.Add(Me.Radio210)
        Me.GroupBox204.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox204.Location = New System.Drawing.Point(12, 306)
        Me.GroupBox204.Name = "GroupBox204"
        Me.GroupBox204.Size = New System.Drawing.Size(546, 283)
        Me.GroupBox204.TabIndex = 5
        Me.GroupBox204.TabStop = False
        Me.GroupBox204.Text = "敷鉄板枚数の選択"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(280, 35)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(257, 242)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(14, 35)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(257, 242)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'Radio211
        '
        Me.Radio211.Checked = True
        Me.Radio211.Location = New System.Drawing.Point(285, 14)
        Me.Radio211.Name = "Radio211"
        Me.Radio211.Size = New System.Drawing.Size(145, 24)
        Me.Radio211.TabIndex = 4
        Me.Radio211.TabStop = True
        Me.Radio211.Text = "２枚TYPE"
        '
        'Radio210
        '
        Me.Radio210.Location = New System.Drawing.Point(14, 14)
        Me.Radio210.Name = "Radio210"
        Me.Radio210.Size = New System.Drawing.Size(200, 24)
        Me.Radio210.TabIndex = 0
        Me.Radio210.Text = "１枚TYPE"
        '
        'Button201
        '
        Me.Button201.BackColor = System.Drawing.SystemColors.Control
        Me.Button201.Location = New System.Drawing.Point(461, 11)
        Me.Button201.Name = "Button201"
        Me.Button201.Size = New System.Drawing.Size(88, 23)
        Me.Button201.TabIndex = 6
        Me.Button201.Text = "OK"
        Me.Button201.UseVisualStyleBackColor = False
        '
        'Button202
        '
        Me.Button202.BackColor = System.Drawing.SystemColors.Control
        Me.Button202.Location = New System.Drawing.Point(461, 40)
        Me.Button202.Name = "Button202"
        Me.Button202.Size = New System.Drawing.Size(88, 23)
        Me.Button202.TabIndex = 7
        Me.Button202.Text = "キャンセル"
        Me.Button202.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 225)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(271, 75)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "クレーン荷重接地圧の計算方法の選択"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(14, 42)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(169, 26)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.Text = "入力値"
        '
        'RadioButton2
        '
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(14, 18)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(251, 24)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "仮設工指針等による内部計算値"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Controls.Add(Me.RadioButton5)
        Me.GroupBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(292, 225)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(266, 75)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "荷重状態の選択"
        '
        'RadioButton3
        '
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(14, 18)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(169, 26)
        Me.RadioButton3.TabIndex = 1
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "作業時"
        '
        'RadioButton5
        '
        Me.RadioButton5.Enabled = False
        Me.RadioButton5.Location = New System.Drawing.Point(14, 42)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(169, 24)
        Me.RadioButton5.TabIndex = 0
        Me.RadioButton5.Text = "自走時"
        Me.RadioButton5.Visible = False
        '
        'Form2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 13)
        Me.ClientSize = New System.Drawing.Size(567, 679)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button202)
        Me.Controls.Add(Me.Button201)
        Me.Controls.Add(Me.GroupBox204)
        Me.Controls.Add(Me.GroupBox203)
        Me.Controls.Add(Me.GroupBox202)
        Me.Controls.Add(Me.GroupBox201)
        Me.Controls.Add(Me.TextBox201)
        Me.Controls.Add(Me.Label201)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "基本データ"
        Me.GroupBox201.ResumeLayout(False)
        Me.GroupBox202.ResumeLayout(False)
        Me.GroupBox203.ResumeLayout(False)
        Me.GroupBox204.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
