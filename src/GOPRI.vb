' Declares a Windows Forms window that holds a print preview control, four print documents,
' page-setup, print and font dialogs, and a text box, combo box, numeric selector and buttons, all
' wired with WithEvents. It also keeps form-level layout state: page settings, integer positions,
' grid bounds, margins and paper size, three string formats, eight fonts and four counters.
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Drawing.Text
Imports System.Management
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first; until it assigns them, every WithEvents field is Nothing
    ''' and no handlers are attached.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose (disposing True), and only
        ' when components was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own window resources are still released.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox0001 As System.Windows.Forms.TextBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents PrintDocument3 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument4 As System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' A fresh PageSettings object exists from construction onward, so it is never Nothing when
    ''' read.
    ''' </summary>
    Dim PPrintSetting As New System.Drawing.Printing.PageSettings
    Dim PositionAX As Integer
    Dim PositionAY As Integer
    Dim PositionBX As Integer
    Dim PositionBY As Integer
    Dim PageTotal As Integer
    Dim BPNON As Integer
    Dim PositionCX As Integer
    Dim PositionCY As Integer
    Dim GridLeftX As Integer
    Dim GridTopY As Integer
    Dim GridWidthX As Integer
    Dim GridHeight As Integer
    Dim RightMargin As Integer
    Dim BottomMargin As Integer
    Dim PAPERSIZEWIDTH As Integer
    Dim PAPERSIZEHEIGHT As Integer
    Dim stringFormat01 As New System.Drawing.StringFormat
    Dim stringFormat02 As New System.Drawing.StringFormat
    Dim stringFormat03 As New System.Drawing.StringFormat
    ''' <summary>
    ''' These Font fields start as Nothing and must be assigned before any drawing code uses them.
    ''' </summary>
    Dim FONTST As Font
    Dim FONTAP As Font
    Dim FONTMP As Font
    Dim FONTSP As Font
    Dim FONTA As Font
    Dim FONTB As Font
    Dim FONTC As Font
    Dim FONTNP As Font
    ''' <summary>
    ''' Integer fields start at 0 until assigned.
    ''' </summary>
    Dim CountYA As Integer
    Dim CountYB As Integer
    Dim CountXA As Integer
    Dim CountXB As Integer
End Class
