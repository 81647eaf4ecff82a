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
