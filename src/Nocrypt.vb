' Unlock dialog. Each Button1 click adds one to an attempt count kept in the counttries box and
' logs the session off at the fifth attempt. A matching code stores the typed name in the current
' user's registry, and Button2 clears the code and hides the form.
Imports System.Net.Sockets
Imports Microsoft.Win32

Public Class nocrypt


    Private Sub nocrypt_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim kount As Integer
        'counter in case the user keep entering random codes
        kount = counttries.Text
        kount = kount + 1
        counttries.Text = kount
        ' Only exactly 5 triggers logoff, and the code check below still runs on that same click.
        If kount = 5 Then
            Process.Start("shutdown", "-l -t 00")
        End If

        If codeentrybox.Text = "Y7yQ7!t!kK23rU17p0" Then
            'need to save the users first and last name
            saveinfo()
        End If

    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        codeentrybox.Text = ""
        Hide()
    End Sub

    Public Sub saveinfo()
        Dim myuser As String
        ' The names are joined with no separator, so Ann and Lee give AnnLee.
        myuser = firstnamebox.Text.ToString + secndnambox.Text.ToString
        Dim regKey As RegistryKey
        ' The key is opened writable and created if it is absent, so SetValue always has a key.
        regKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\ColdStop Popup Killer\\Username", True)
        If regKey Is Nothing Then
            regKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\\ColdStop Popup Killer\\Username")
        End If
        regKey.SetValue("useris", myuser)
        regKey.Close()
        MsgBox("Program unlocked. Congratulations" & vbCr & "Please restart the program.")
    End Sub


End Class
