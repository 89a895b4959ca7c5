' Stand-in for SHDocVw.ShellWindows, Internet Explorer's list of open windows.
' The open windows are the lines of ShellWindows.txt in the working folder, one address a
' line, read afresh at each enumeration.
Public Class ShellWindows
    Implements IEnumerable

    Friend Const ListFile As String = "ShellWindows.txt"

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Dim windows As New List(Of InternetExplorer)
        If File.Exists(ListFile) Then
            For Each address As String In File.ReadAllLines(ListFile)
                If address <> "" Then windows.Add(New InternetExplorer(address))
            Next
        End If
        Return windows.GetEnumerator()
    End Function
End Class
