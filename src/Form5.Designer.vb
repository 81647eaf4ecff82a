<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form5
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label501 As System.Windows.Forms.Label
    Friend WithEvents TextBox501 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox502 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox503 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox504 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox505 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox506 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox507 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox508 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox509 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox510 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox511 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox512 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox513 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox514 As System.Windows.Forms.TextBox
    Friend WithEvents Label502 As System.Windows.Forms.Label
    Friend WithEvents Label503 As System.Windows.Forms.Label
    Friend WithEvents Label504 As System.Windows.Forms.Label
    Friend WithEvents Label505 As System.Windows.Forms.Label
    Friend WithEvents Label506 As System.Windows.Forms.Label
    Friend WithEvents Label507 As System.Windows.Forms.Label
    Friend WithEvents Label508 As System.Windows.Forms.Label
    Friend WithEvents Label509 As System.Windows.Forms.Label
    Friend WithEvents Label510 As System.Windows.Forms.Label
    Friend WithEvents Label511 As System.Windows.Forms.Label
    Friend WithEvents Label512 As System.Windows.Forms.Label
    Friend WithEvents Label513 As System.Windows.Forms.Label
    Friend WithEvents Label514 As System.Windows.Forms.Label
    Friend WithEvents GroupBox501 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox502 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox503 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox504 As System.Windows.Forms.GroupBox
    Friend WithEvents Button501 As System.Windows.Forms.Button
    Friend WithEvents Button502 As System.Windows.Forms.Button
    Friend WithEvents PictureBox501 As System.Windows.Forms.PictureBox
    ''' <summary>The layer grid: row i is layer i+1, columns as the headings (T, 土質, γ, γ', φ, C, ν, E').</summary>
    Friend Layer(9, 7) As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label501 = New System.Windows.Forms.Label()
        Me.TextBox501 = New System.Windows.Forms.TextBox()
        Me.TextBox502 = New System.Windows.Forms.TextBox()
        Me.TextBox503 = New System.Windows.Forms.TextBox()
        Me.TextBox504 = New System.Windows.Forms.TextBox()
        Me.TextBox505 = New System.Windows.Forms.TextBox()
        Me.TextBox506 = New System.Windows.Forms.TextBox()
        Me.TextBox507 = New System.Windows.Forms.TextBox()
        Me.TextBox508 = New System.Windows.Forms.TextBox()
        Me.TextBox509 = New System.Windows.Forms.TextBox()
        Me.TextBox510 = New System.Windows.Forms.TextBox()
        Me.TextBox511 = New System.Windows.Forms.TextBox()
        Me.TextBox512 = New System.Windows.Forms.TextBox()
        Me.TextBox513 = New System.Windows.Forms.TextBox()
        Me.TextBox514 = New System.Windows.Forms.TextBox()
        Me.Label502 = New System.Windows.Forms.Label()
        Me.Label503 = New System.Windows.Forms.Label()
        Me.Label504 = New System.Windows.Forms.Label()
        Me.Label505 = New System.Windows.Forms.Label()
        Me.Label506 = New System.Windows.Forms.Label()
        Me.Label507 = New System.Windows.Forms.Label()
        Me.Label508 = New System.Windows.Forms.Label()
        Me.Label509 = New System.Windows.Forms.Label()
        Me.Label510 = New System.Windows.Forms.Label()
        Me.Label511 = New System.Windows.Forms.Label()
        Me.Label512 = New System.Windows.Forms.Label()
        Me.Label513 = New System.Windows.Forms.Label()
        Me.Label514 = New System.Windows.Forms.Label()
        Me.GroupBox501 = New System.Windows.Forms.GroupBox()
        Me.GroupBox502 = New System.Windows.Forms.GroupBox()
        Me.GroupBox503 = New System.Windows.Forms.GroupBox()
        Me.GroupBox504 = New System.Windows.Forms.GroupBox()
        Me.Button501 = New System.Windows.Forms.Button()
        Me.Button502 = New System.Windows.Forms.Button()
        Me.PictureBox501 = New System.Windows.Forms.PictureBox()
        Me.SuspendLayout()
        '
        'GroupBox501
        '
        Me.GroupBox501.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox501.Size = New System.Drawing.Size(884, 360)
        Me.GroupBox501.Text = "地盤条件"
        Me.Controls.Add(Me.GroupBox501)
        Me.Label501.Name = "Label501"
        Me.Label501.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label501.Location = New System.Drawing.Point(16, 20)
        Me.Label501.Size = New System.Drawing.Size(296, 24)
        Me.Label501.Text = "地層数（１～１０層）"
        Me.Label501.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox501.Controls.Add(Me.Label501)
        Me.TextBox501.Name = "TextBox501"
        Me.TextBox501.Location = New System.Drawing.Point(311, 20)
        Me.TextBox501.Multiline = True
        Me.TextBox501.Size = New System.Drawing.Size(88, 24)
        Me.TextBox501.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox501.TabIndex = 0
        Me.GroupBox501.Controls.Add(Me.TextBox501)
        For I = 0 To 7
            Dim head As New System.Windows.Forms.Label()
            head.Location = New System.Drawing.Point(56 + 100 * I, 52)
            head.Size = New System.Drawing.Size(96, 24)
            head.Text = {"層厚 Ｔ (ｍ)", "土質 1:砂 2:粘", "γ (kN/m3)", "γ' (kN/m3)", "φ (度)", "Ｃ (kN/㎡)", "ν", "Ｅ' (kN/㎡)"}(I)
            head.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.GroupBox501.Controls.Add(head)
        Next
        For I = 0 To 9
            Dim no As New System.Windows.Forms.Label()
            no.Location = New System.Drawing.Point(16, 78 + 24 * I)
            no.Size = New System.Drawing.Size(36, 24)
            no.Text = CStr(I + 1)
            no.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.GroupBox501.Controls.Add(no)
            For I1 = 0 To 7
                Layer(I, I1) = New System.Windows.Forms.TextBox()
                Layer(I, I1).Name = "Layer" & I & I1
                Layer(I, I1).Location = New System.Drawing.Point(60 + 100 * I1, 78 + 24 * I)
                Layer(I, I1).Multiline = True
                Layer(I, I1).Size = New System.Drawing.Size(88, 24)
                Layer(I, I1).TextAlign = System.Windows.Forms.HorizontalAlignment.Right
                Layer(I, I1).TabIndex = 1 + 8 * I + I1
                AddHandler Layer(I, I1).KeyPress, AddressOf TextBox_KeyPress
                Me.GroupBox501.Controls.Add(Layer(I, I1))
            Next
        Next
        Me.Label502.Name = "Label502"
        Me.Label502.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label502.Location = New System.Drawing.Point(16, 324)
        Me.Label502.Size = New System.Drawing.Size(296, 24)
        Me.Label502.Text = "地表面から初期水位までの深さ　TW (ｍ)"
        Me.Label502.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox501.Controls.Add(Me.Label502)
        Me.TextBox502.Name = "TextBox502"
        Me.TextBox502.Location = New System.Drawing.Point(320, 324)
        Me.TextBox502.Multiline = True
        Me.TextBox502.Size = New System.Drawing.Size(88, 24)
        Me.TextBox502.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox502.TabIndex = 81
        Me.GroupBox501.Controls.Add(Me.TextBox502)
        '
        'GroupBox502
        '
        Me.GroupBox502.Location = New System.Drawing.Point(8, 376)
        Me.GroupBox502.Size = New System.Drawing.Size(440, 196)
        Me.GroupBox502.Text = "地盤改良"
        Me.Controls.Add(Me.GroupBox502)
        Me.Label503.Name = "Label503"
        Me.Label503.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label503.Location = New System.Drawing.Point(16, 20)
        Me.Label503.Size = New System.Drawing.Size(296, 24)
        Me.Label503.Text = "改良地盤改良厚さ　　　Ｈ (ｍ)"
        Me.Label503.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox502.Controls.Add(Me.Label503)
        Me.TextBox503.Name = "TextBox503"
        Me.TextBox503.Location = New System.Drawing.Point(320, 20)
        Me.TextBox503.Multiline = True
        Me.TextBox503.Size = New System.Drawing.Size(88, 24)
        Me.TextBox503.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox503.TabIndex = 82
        Me.GroupBox502.Controls.Add(Me.TextBox503)
        Me.Label504.Name = "Label504"
        Me.Label504.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label504.Location = New System.Drawing.Point(16, 48)
        Me.Label504.Size = New System.Drawing.Size(296, 24)
        Me.Label504.Text = "改良地盤一軸圧縮強度　qu (kN/㎡)"
        Me.Label504.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox502.Controls.Add(Me.Label504)
        Me.TextBox504.Name = "TextBox504"
        Me.TextBox504.Location = New System.Drawing.Point(320, 48)
        Me.TextBox504.Multiline = True
        Me.TextBox504.Size = New System.Drawing.Size(88, 24)
        Me.TextBox504.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox504.TabIndex = 83
        Me.GroupBox502.Controls.Add(Me.TextBox504)
        Me.Label505.Name = "Label505"
        Me.Label505.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label505.Location = New System.Drawing.Point(16, 76)
        Me.Label505.Size = New System.Drawing.Size(296, 24)
        Me.Label505.Text = "改良地盤内部摩擦角　　φ (度)"
        Me.Label505.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox502.Controls.Add(Me.Label505)
        Me.TextBox505.Name = "TextBox505"
        Me.TextBox505.Location = New System.Drawing.Point(320, 76)
        Me.TextBox505.Multiline = True
        Me.TextBox505.Size = New System.Drawing.Size(88, 24)
        Me.TextBox505.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox505.TabIndex = 84
        Me.GroupBox502.Controls.Add(Me.TextBox505)
        Me.Label506.Name = "Label506"
        Me.Label506.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label506.Location = New System.Drawing.Point(16, 104)
        Me.Label506.Size = New System.Drawing.Size(296, 24)
        Me.Label506.Text = "改良地盤ポアソン比　　ν"
        Me.Label506.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox502.Controls.Add(Me.Label506)
        Me.TextBox506.Name = "TextBox506"
        Me.TextBox506.Location = New System.Drawing.Point(320, 104)
        Me.TextBox506.Multiline = True
        Me.TextBox506.Size = New System.Drawing.Size(88, 24)
        Me.TextBox506.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox506.TabIndex = 85
        Me.GroupBox502.Controls.Add(Me.TextBox506)
        Me.Label507.Name = "Label507"
        Me.Label507.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label507.Location = New System.Drawing.Point(16, 132)
        Me.Label507.Size = New System.Drawing.Size(296, 24)
        Me.Label507.Text = "改良地盤変形係数　　　Ｅ (kN/㎡)"
        Me.Label507.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox502.Controls.Add(Me.Label507)
        Me.TextBox507.Name = "TextBox507"
        Me.TextBox507.Location = New System.Drawing.Point(320, 132)
        Me.TextBox507.Multiline = True
        Me.TextBox507.Size = New System.Drawing.Size(88, 24)
        Me.TextBox507.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox507.TabIndex = 86
        Me.GroupBox502.Controls.Add(Me.TextBox507)
        Me.Label508.Name = "Label508"
        Me.Label508.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label508.Location = New System.Drawing.Point(16, 160)
        Me.Label508.Size = New System.Drawing.Size(296, 24)
        Me.Label508.Text = "改良地盤荷重分散角度　θ (度)"
        Me.Label508.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox502.Controls.Add(Me.Label508)
        Me.TextBox508.Name = "TextBox508"
        Me.TextBox508.Location = New System.Drawing.Point(320, 160)
        Me.TextBox508.Multiline = True
        Me.TextBox508.Size = New System.Drawing.Size(88, 24)
        Me.TextBox508.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox508.TabIndex = 87
        Me.GroupBox502.Controls.Add(Me.TextBox508)
        '
        'GroupBox503
        '
        Me.GroupBox503.Location = New System.Drawing.Point(456, 376)
        Me.GroupBox503.Size = New System.Drawing.Size(436, 112)
        Me.GroupBox503.Text = "根入れ長"
        Me.Controls.Add(Me.GroupBox503)
        Me.Label509.Name = "Label509"
        Me.Label509.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label509.Location = New System.Drawing.Point(16, 20)
        Me.Label509.Size = New System.Drawing.Size(296, 24)
        Me.Label509.Text = "原地盤の有効根入れ長　Df (ｍ)"
        Me.Label509.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox503.Controls.Add(Me.Label509)
        Me.TextBox509.Name = "TextBox509"
        Me.TextBox509.Location = New System.Drawing.Point(320, 20)
        Me.TextBox509.Multiline = True
        Me.TextBox509.Size = New System.Drawing.Size(88, 24)
        Me.TextBox509.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox509.TabIndex = 88
        Me.GroupBox503.Controls.Add(Me.TextBox509)
        Me.Label510.Name = "Label510"
        Me.Label510.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label510.Location = New System.Drawing.Point(16, 48)
        Me.Label510.Size = New System.Drawing.Size(296, 24)
        Me.Label510.Text = "改良地盤の有効根入れ長　Df1 (ｍ)"
        Me.Label510.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox503.Controls.Add(Me.Label510)
        Me.TextBox510.Name = "TextBox510"
        Me.TextBox510.Location = New System.Drawing.Point(320, 48)
        Me.TextBox510.Multiline = True
        Me.TextBox510.Size = New System.Drawing.Size(88, 24)
        Me.TextBox510.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox510.TabIndex = 89
        Me.GroupBox503.Controls.Add(Me.TextBox510)
        Me.Label511.Name = "Label511"
        Me.Label511.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label511.Location = New System.Drawing.Point(16, 76)
        Me.Label511.Size = New System.Drawing.Size(296, 24)
        Me.Label511.Text = "改良地盤の支持地盤の有効根入れ長　Df2 (ｍ)"
        Me.Label511.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox503.Controls.Add(Me.Label511)
        Me.TextBox511.Name = "TextBox511"
        Me.TextBox511.Location = New System.Drawing.Point(320, 76)
        Me.TextBox511.Multiline = True
        Me.TextBox511.Size = New System.Drawing.Size(88, 24)
        Me.TextBox511.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox511.TabIndex = 90
        Me.GroupBox503.Controls.Add(Me.TextBox511)
        '
        'GroupBox504
        '
        Me.GroupBox504.Location = New System.Drawing.Point(456, 496)
        Me.GroupBox504.Size = New System.Drawing.Size(436, 112)
        Me.GroupBox504.Text = "安全率"
        Me.Controls.Add(Me.GroupBox504)
        Me.Label512.Name = "Label512"
        Me.Label512.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label512.Location = New System.Drawing.Point(16, 20)
        Me.Label512.Size = New System.Drawing.Size(296, 24)
        Me.Label512.Text = "支持地盤の安全率　　　Fs"
        Me.Label512.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox504.Controls.Add(Me.Label512)
        Me.TextBox512.Name = "TextBox512"
        Me.TextBox512.Location = New System.Drawing.Point(320, 20)
        Me.TextBox512.Multiline = True
        Me.TextBox512.Size = New System.Drawing.Size(88, 24)
        Me.TextBox512.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox512.TabIndex = 91
        Me.GroupBox504.Controls.Add(Me.TextBox512)
        Me.Label513.Name = "Label513"
        Me.Label513.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label513.Location = New System.Drawing.Point(16, 48)
        Me.Label513.Size = New System.Drawing.Size(296, 24)
        Me.Label513.Text = "許容即時沈下量　　　　Sea (ｍ)"
        Me.Label513.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox504.Controls.Add(Me.Label513)
        Me.TextBox513.Name = "TextBox513"
        Me.TextBox513.Location = New System.Drawing.Point(320, 48)
        Me.TextBox513.Multiline = True
        Me.TextBox513.Size = New System.Drawing.Size(88, 24)
        Me.TextBox513.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox513.TabIndex = 92
        Me.GroupBox504.Controls.Add(Me.TextBox513)
        Me.Label514.Name = "Label514"
        Me.Label514.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label514.Location = New System.Drawing.Point(16, 76)
        Me.Label514.Size = New System.Drawing.Size(296, 24)
        Me.Label514.Text = "パンチング破壊安全率　Fsp"
        Me.Label514.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox504.Controls.Add(Me.Label514)
        Me.TextBox514.Name = "TextBox514"
        Me.TextBox514.Location = New System.Drawing.Point(320, 76)
        Me.TextBox514.Multiline = True
        Me.TextBox514.Size = New System.Drawing.Size(88, 24)
        Me.TextBox514.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox514.TabIndex = 93
        Me.GroupBox504.Controls.Add(Me.TextBox514)
        '
        'PictureBox501
        '
        Me.PictureBox501.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox501.Location = New System.Drawing.Point(8, 580)
        Me.PictureBox501.Size = New System.Drawing.Size(440, 168)
        Me.PictureBox501.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Controls.Add(Me.PictureBox501)
        '
        'Button501
        '
        Me.Button501.Name = "Button501"
        Me.Button501.Location = New System.Drawing.Point(780, 640)
        Me.Button501.Size = New System.Drawing.Size(80, 23)
        Me.Button501.TabIndex = 94
        Me.Button501.Text = "OK"
        Me.Controls.Add(Me.Button501)
        '
        'Button502
        '
        Me.Button502.Name = "Button502"
        Me.Button502.Location = New System.Drawing.Point(780, 675)
        Me.Button502.Size = New System.Drawing.Size(80, 23)
        Me.Button502.TabIndex = 95
        Me.Button502.Text = "キャンセル"
        Me.Controls.Add(Me.Button502)
        '
        'Form5
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 13)
        Me.ClientSize = New System.Drawing.Size(900, 760)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.Name = "Form5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "地盤・安定の条件"
        Me.ResumeLayout(False)

    End Sub
End Class
