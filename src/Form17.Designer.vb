<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form17
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1701 As System.Windows.Forms.Label
    Friend WithEvents Label1702 As System.Windows.Forms.Label
    Friend WithEvents Button1701 As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1701 = New System.Windows.Forms.Label()
        Me.Label1702 = New System.Windows.Forms.Label()
        Me.Button1701 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1701
        '
        Me.Label1701.Location = New System.Drawing.Point(16, 16)
        Me.Label1701.Size = New System.Drawing.Size(364, 24)
        '
        'Label1702
        '
        Me.Label1702.Location = New System.Drawing.Point(16, 48)
        Me.Label1702.Size = New System.Drawing.Size(364, 24)
        '
        'Button1701
        '
        Me.Button1701.Location = New System.Drawing.Point(300, 88)
        Me.Button1701.Size = New System.Drawing.Size(80, 23)
        Me.Button1701.Text = "閉じる"
        '
        'Form17
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 13)
        Me.ClientSize = New System.Drawing.Size(400, 128)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1701, Me.Label1702, Me.Button1701})
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form17"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
