Imports System.Reflection
Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each test starts in the test output folder with no Internet Explorer windows, the shipped
' trusted sites list and no ColdStop registry keys, and ends with every form gone.
Public MustInherit Class FormTest
    Implements IDisposable

    Protected Const KeyRoot As String = "SOFTWARE\ColdStop Popup Killer\"
    Protected Const SiteLinks As String = "C:/Program Files/Coldstop Popup Killer/SiteLinks.txt"
    Protected Const Windows As String = "ShellWindows.txt"

    Protected Sub New()
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        File.Delete(Windows)
        File.WriteAllText(SiteLinks, "http://www.example.com" & vbLf)
        DeleteKeys()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            open.Dispose()
        Next
        File.Delete(Windows)
        DeleteKeys()
    End Sub

    Private Shared Sub DeleteKeys()
        Registry.CurrentUser.DeleteSubKey(KeyRoot & "Notify", False)
        Registry.CurrentUser.DeleteSubKey(KeyRoot & "Username", False)
    End Sub

    Protected Shared Function KeyExists(ByVal name As String) As Boolean
        Return Registry.CurrentUser.OpenSubKey(KeyRoot & name) IsNot Nothing
    End Function

    ' A new main form, loaded as at start.
    Friend Shared Function LoadedColdStop() As ColdStop
        Dim main As New ColdStop()
        main.Show()
        Return main
    End Function

    Protected Shared Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
    End Function

    ' Runs the message loop, so that the forms' timers tick, until done or five seconds pass.
    Protected Shared Function Pump(ByVal done As Func(Of Boolean), Optional ByVal seconds As Double = 5) As Boolean
        Dim deadline As Date = Date.Now.AddSeconds(seconds)
        Do Until done() OrElse Date.Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return done()
    End Function

    Protected Shared Function Lines(ByVal path As String) As String()
        Return If(File.Exists(path), File.ReadAllLines(path), New String() {})
    End Function

    ' Does action, answers the message box it shows with the button that reads answer, and
    ' returns the message box's text (Nothing if none showed).
    Protected Shared Function AnswerMsgBox(ByVal answer As String, ByVal action As Action) As String
        Dim said As String = Nothing
        Dim watch As New Timer With {.Interval = 50}
        AddHandler watch.Tick,
            Sub()
                Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                If box Is Nothing Then Return
                watch.Stop()
                said = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                box.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = answer).PerformClick()
            End Sub
        watch.Start()
        action()
        watch.Dispose()
        Return said
    End Function
End Class
