Imports System.Management
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    Private Sub Button6_Click_1(sender As Object, e As EventArgs) Handles Button6.Click
        Msg = MsgBox("枠線有り", vbYesNo, "枠線の有無")
        If Msg = vbYes Then
            WAKUSEN = 1
        Else
            WAKUSEN = 2
        End If
        ' WAKUSEN is set first so page setup sees this choice: 1 means ruled lines, 2 means none.
        Call PageSet()
    End Sub

    ''' <summary>
    ''' Building this form already shows it (its page spinner runs PageSet), and Mono's ShowDialog
    ''' then disables every open form, this one included, while it is still hidden: the menu's
    ''' modal preview keeps itself usable.
    ''' </summary>
    Private Sub GOPRI_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
        If Not Me.Enabled AndAlso Not Me.Visible Then Me.Enabled = True
    End Sub

    <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.Demand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' &H112 is WM_SYSCOMMAND; Windows uses WParam's low four bits, so they are masked off
        ' before comparing with SC_CLOSE (&HF060).
        If m.Msg = &H112 Then
            'Closing the form from the system menu or title bar disabled
            If (m.WParam.ToInt64() And &HFFF0) = &HF060 Then
                Return
            End If
        End If

        MyBase.WndProc(m)
    End Sub

End Class
