' Declares this form's labels, text boxes and group boxes, along with the Win32 constants and
' imports needed for a thread-local CBT hook and for moving a window. A CBT hook is installed with
' SetWindowsHookEx, using WH_CBT, the calling thread's ID from GetCurrentThreadId, and a module
' handle read through GetWindowLong with GWL_HINSTANCE. The hook handle it returns must later be
' passed to UnhookWindowsHookEx.
Imports Microsoft.VisualBasic.FileIO
Imports System.Management
Imports GROUND1.Form1

Partial Public Class Form9
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents TextBox57 As TextBox
    Friend WithEvents Label53 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents TextBox58 As TextBox
    Friend WithEvents TextBox59 As TextBox
    Friend WithEvents Label56 As Label
    Friend WithEvents TextBox60 As TextBox
    Friend WithEvents Label57 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents TextBox61 As TextBox
    Friend WithEvents TextBox62 As TextBox
    Friend WithEvents TextBox63 As TextBox
    Friend WithEvents Label59 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents TextBox64 As TextBox
    Friend WithEvents TextBox65 As TextBox
    Friend WithEvents Label62 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents TextBox66 As TextBox
    Friend WithEvents TextBox67 As TextBox
    Friend WithEvents TextBox68 As TextBox
    Friend WithEvents Label64 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents TextBox69 As TextBox
    Friend WithEvents Label67 As Label
    Friend WithEvents TextBox70 As TextBox
    Friend WithEvents Label68 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents TextBox71 As TextBox
    Friend WithEvents TextBox72 As TextBox
    Friend WithEvents TextBox73 As TextBox
    Friend WithEvents Label70 As Label
    Friend WithEvents Label71 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents TextBox74 As TextBox
    ''' <summary>
    ''' Group boxes act as containers that group the labels and text boxes placed in them.
    ''' </summary>
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents Label74 As Label
    Friend WithEvents TextBox75 As TextBox
    Friend WithEvents Label75 As Label
    Friend WithEvents Label76 As Label
    Friend WithEvents TextBox76 As TextBox
    Friend WithEvents TextBox77 As TextBox
    Friend WithEvents TextBox78 As TextBox
    Friend WithEvents Label77 As Label
    Friend WithEvents Label78 As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents Label80 As Label
    Friend WithEvents TextBox79 As TextBox
    Friend WithEvents TextBox80 As TextBox
    Friend WithEvents Label81 As Label
    Friend WithEvents Label82 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Label42 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents TextBox46 As TextBox
    Friend WithEvents TextBox48 As TextBox
    Friend WithEvents TextBox49 As TextBox
    Friend WithEvents Label44 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents TextBox82 As TextBox
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents TextBox83 As TextBox
    Friend WithEvents TextBox85 As TextBox
    Friend WithEvents Label83 As Label
    Friend WithEvents Label84 As Label
    Friend WithEvents Label85 As Label
    Friend WithEvents TextBox86 As TextBox
    Friend WithEvents TextBox87 As TextBox

    ''' <summary>
    ''' With GetWindowLong, index -6 returns the instance handle of the module that owns the window,
    ''' which SetWindowsHookEx accepts as hMod.
    ''' </summary>
    Public Const GWL_HINSTANCE = (-6)
    ''' <summary>
    ''' Both values below are 5, but they mean different things: WH_CBT is the hook type given to
    ''' SetWindowsHookEx, while HCBT_ACTIVATE is the code the hook procedure receives when a window
    ''' is about to be activated.
    ''' </summary>
    Const WH_CBT As Integer = 5
    Const HCBT_ACTIVATE As Integer = 5

    ''' <summary>
    ''' Combined with Or, these give &amp;H1 Or &amp;H4 Or &amp;H10 = &amp;H15, so SetWindowPos
    ''' applies only X and Y. Size, Z order and activation stay unchanged.
    ''' </summary>
    Const SWP_NOSIZE As Integer = &H1
    Const SWP_NOZORDER As Integer = &H4
    Const SWP_NOACTIVATE As Integer = &H10

    ''' <summary>
    ''' Holds the handle returned by SetWindowsHookEx; a result of zero means the hook was not
    ''' installed.
    ''' </summary>
    Dim intHookProcHandle As Integer
    ''' <summary>
    ''' Shared, so every Form9 instance sees the same Form1 reference.
    ''' </summary>
    Private Shared _instance As Form1

    Declare Function GetWindowLong Lib "user32.dll" Alias "GetWindowLongA" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As IntPtr
    Declare Function GetCurrentThreadId Lib "kernel32.dll" () As Integer
    ''' <summary>
    ''' The delegate passed as lpfn must stay referenced while the hook is installed, or garbage
    ''' collection may free it while native code still calls it.
    ''' </summary>
    Declare Function SetWindowsHookEx Lib "user32.dll" Alias "SetWindowsHookExA" (ByVal idHook As Integer, ByVal lpfn As Form3.tagCBTProc, ByVal hMod As IntPtr, ByVal dwThreadId As Integer) As Integer
    Declare Function SetWindowPos Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal hWndInsertAfter As IntPtr, ByVal X As Integer, ByVal Y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal uFlags As Integer) As Integer
    Declare Function UnhookWindowsHookEx Lib "user32.dll" (ByVal hhk As Integer) As Integer

End Class
