Partial Class Form9
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button903 As Button
    Friend WithEvents TabControl901 As TabControl
    Friend WithEvents TabPage901 As TabPage
    Friend WithEvents TextBox905 As TextBox
    Friend WithEvents Label908 As Label
    Friend WithEvents TextBox904 As TextBox
    Friend WithEvents Label907 As Label
    Friend WithEvents TextBox903 As TextBox
    Friend WithEvents Label906 As Label
    Friend WithEvents TextBox902 As TextBox
    Friend WithEvents Label905 As Label
    Friend WithEvents TextBox901 As TextBox
    Friend WithEvents Label902 As Label
    Friend WithEvents Label901 As Label
    Friend WithEvents Label904 As Label
    Friend WithEvents TabPage902 As TabPage
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents Button902 As Button
    Friend WithEvents Button901 As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TextBox33 As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents TextBox32 As TextBox
    Friend WithEvents TextBox31 As TextBox
    Friend WithEvents TextBox30 As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents TextBox29 As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents TextBox38 As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents TextBox37 As TextBox
    Friend WithEvents TextBox36 As TextBox
    Friend WithEvents TextBox35 As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents TextBox34 As TextBox
    Friend WithEvents TextBox43 As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents TextBox42 As TextBox
    Friend WithEvents TextBox41 As TextBox
    Friend WithEvents TextBox40 As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents TextBox39 As TextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents TextBox47 As TextBox
    Friend WithEvents TextBox45 As TextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents Label918 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents TextBox44 As TextBox
    Friend WithEvents TextBox922 As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label46 As Label
    Friend WithEvents TextBox50 As TextBox
    Friend WithEvents Label47 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents TextBox51 As TextBox
    Friend WithEvents TextBox52 As TextBox
    Friend WithEvents TextBox53 As TextBox
    Friend WithEvents Label49 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents TextBox54 As TextBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents TextBox55 As TextBox
    Friend WithEvents Label86 As Label
    Friend WithEvents TextBox88 As TextBox
    Friend WithEvents Label87 As Label
    Friend WithEvents Label88 As Label
    Friend WithEvents TextBox89 As TextBox
    Friend WithEvents TextBox90 As TextBox
    Friend WithEvents TextBox91 As TextBox
    Friend WithEvents Label89 As Label
    Friend WithEvents Label90 As Label
    Friend WithEvents Label91 As Label
    Friend WithEvents TextBox92 As TextBox
    Friend WithEvents TextBox93 As TextBox
    Friend WithEvents Label92 As Label
    Friend WithEvents Label93 As Label
    Friend WithEvents TextBox94 As TextBox
    Friend WithEvents TextBox95 As TextBox
    Friend WithEvents TextBox96 As TextBox
    Friend WithEvents Label94 As Label
    Friend WithEvents Label95 As Label
    Friend WithEvents Label96 As Label
    Friend WithEvents TextBox97 As TextBox
    Friend WithEvents Label97 As Label
    Friend WithEvents TextBox98 As TextBox
    Friend WithEvents Label98 As Label
    Friend WithEvents Label99 As Label
    Friend WithEvents TextBox99 As TextBox
    Friend WithEvents TextBox100 As TextBox
    Friend WithEvents TextBox101 As TextBox
    Friend WithEvents Label100 As Label
    Friend WithEvents Label101 As Label
    Friend WithEvents Label102 As Label
    Friend WithEvents Label103 As Label
    Friend WithEvents TextBox102 As TextBox
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents TextBox15 As TextBox
    Friend WithEvents Label104 As Label
    Friend WithEvents Label105 As Label
    Friend WithEvents Label106 As Label
    Friend WithEvents TextBox16 As TextBox
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents TextBox103 As TextBox
    Friend WithEvents Label107 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Label109 As Label
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents RichTextBox2 As RichTextBox
    Friend WithEvents RichTextBox4 As RichTextBox
    Friend WithEvents RichTextBox3 As RichTextBox
    Friend WithEvents RichTextBox5 As RichTextBox
    Friend WithEvents RichTextBox6 As RichTextBox
    Friend WithEvents Label11 As Label
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
