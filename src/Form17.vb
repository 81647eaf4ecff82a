''' <summary>
''' バージョン情報: the program's name and version, read from this program's assembly.
''' </summary>
Public Class Form17

    Private Sub Form17_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "バージョン情報"
        Dim name As System.Reflection.AssemblyName = GetType(Form17).Assembly.GetName()
        Label1701.Text = "建設機械支持地盤照査 (" & name.Name & ")"
        Label1702.Text = "バージョン " & name.Version.ToString()
    End Sub

    Private Sub Button1701_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1701.Click
        Me.Close()
    End Sub
End Class
