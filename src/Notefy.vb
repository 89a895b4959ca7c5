Imports Microsoft.Win32

''' <summary>
''' Warning dialog where ticking the box creates a Notify key under the current user's software
''' settings to record that the warning is turned off; Yes only closes the dialog, while No ends the
''' whole application.
''' </summary>
Public Class notefy

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        Dim regKey As RegistryKey

        If CheckBox1.CheckState = CheckState.Checked Then

            ' The Notify key existing is the flag; no value is written.
            regKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\ColdStop Popup Killer\\Notify", True)
            ' OpenSubKey returns Nothing when the key is absent, so the confirmation message
            ' appears only the first time the box is ticked.
            If regKey Is Nothing Then
                regKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\\ColdStop Popup Killer\\Notify")

                ' Unchecking never removes the key.
                MsgBox("This warning message is disabled.", MsgBoxStyle.Information)

            End If
            regKey.Close()


        End If
    End Sub

    ''' <summary>
    ''' End stops the program at once, without normal form closing.
    ''' </summary>
    Private Sub NoButton_Click(sender As Object, e As EventArgs) Handles NoButton.Click
        End
    End Sub

    Private Sub YesButton_Click(sender As Object, e As EventArgs) Handles YesButton.Click
        Close()
    End Sub
End Class
