Partial Public Class Form9
    Private Sub KAIRYOUZIBAN()
    End Sub
    Private Sub TextBoxCls()
    End Sub
    Private Sub TextBoxCls1()
    End Sub
    Private Sub PictureBoxCls()
    End Sub
End Class
