' Runs a countdown form: each timer tick lowers the number in txtTime by one, and the change
' handler closes the form at zero.
Imports System.Windows.Forms

Public Class remind

    Private Sub txtTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTime.TextChanged
        If CInt(txtTime.Text) = 0 Then
            Me.Close()
        End If

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        txtTime.Text = CStr(CInt(txtTime.Text) - 1)

    End Sub

    Private Sub remind_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Centers both controls horizontally, the label a third of the way down the form and the
        ' text box directly beneath it.
        Label1.Location = New Point(Me.Width \ 2 - Label1.Width \ 2, Me.Height \ 3)
        txtTime.Location = New Point(Me.Width \ 2 - txtTime.Width \ 2, (Me.Height \ 3) + Label1.Height)

    End Sub
End Class
