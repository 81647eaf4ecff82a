<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form16
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1601 As System.Windows.Forms.Label
    Friend WithEvents TextBox1601 As System.Windows.Forms.TextBox
    Friend WithEvents Label1602 As System.Windows.Forms.Label
    Friend WithEvents TextBox1602 As System.Windows.Forms.TextBox
    Friend WithEvents Label1603 As System.Windows.Forms.Label
    Friend WithEvents Button1601 As System.Windows.Forms.Button
    Friend WithEvents Button1602 As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1601 = New System.Windows.Forms.Label()
        Me.TextBox1601 = New System.Windows.Forms.TextBox()
        Me.Label1602 = New System.Windows.Forms.Label()
        Me.TextBox1602 = New System.Windows.Forms.TextBox()
        Me.Label1603 = New System.Windows.Forms.Label()
        Me.Button1601 = New System.Windows.Forms.Button()
        Me.Button1602 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1601
        '
        Me.Label1601.Location = New System.Drawing.Point(16, 16)
        Me.Label1601.Size = New System.Drawing.Size(120, 24)
        Me.Label1601.Text = "ユーザー名"
        Me.Label1601.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox1601
        '
        Me.TextBox1601.Location = New System.Drawing.Point(140, 16)
        Me.TextBox1601.ReadOnly = True
        Me.TextBox1601.Size = New System.Drawing.Size(240, 24)
        '
        'Label1602
        '
        Me.Label1602.Location = New System.Drawing.Point(16, 56)
        Me.Label1602.Size = New System.Drawing.Size(120, 24)
        Me.Label1602.Text = "ライセンスキー"
        Me.Label1602.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox1602
        '
        Me.TextBox1602.Location = New System.Drawing.Point(140, 56)
        Me.TextBox1602.Size = New System.Drawing.Size(240, 24)
        '
        'Label1603
        '
        Me.Label1603.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1603.Location = New System.Drawing.Point(16, 96)
        Me.Label1603.Size = New System.Drawing.Size(364, 24)
        Me.Label1603.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1601
        '
        Me.Button1601.Location = New System.Drawing.Point(200, 136)
        Me.Button1601.Size = New System.Drawing.Size(80, 23)
        Me.Button1601.Text = "登録"
        '
        'Button1602
        '
        Me.Button1602.Location = New System.Drawing.Point(300, 136)
        Me.Button1602.Size = New System.Drawing.Size(80, 23)
        Me.Button1602.Text = "閉じる"
        '
        'Form16
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 13)
        Me.ClientSize = New System.Drawing.Size(400, 176)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1601, Me.TextBox1601, Me.Label1602, Me.TextBox1602, Me.Label1603, Me.Button1601, Me.Button1602})
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form16"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
