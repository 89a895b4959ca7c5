' Stand-in for SHDocVw.InternetExplorer, one Internet Explorer window: a line of
' ShellWindows.txt (see ShellWindows).
Public Class InternetExplorer
    Private ReadOnly address As String

    Friend Sub New(ByVal address As String)
        Me.address = address
    End Sub

    Public ReadOnly Property Name As String
        Get
            Return "Internet Explorer"
        End Get
    End Property

    Public ReadOnly Property Url As String
        Get
            Return address
        End Get
    End Property

    Public ReadOnly Property Document As Object
        Get
            Return New HTMLDocument(address)
        End Get
    End Property

    Public ReadOnly Property MenuBar As Boolean
        Get
            Return True
        End Get
    End Property

    ' The window closes: the last line holding its address leaves ShellWindows.txt.
    Public Sub Quit()
        Dim lines As New List(Of String)(File.ReadAllLines(ShellWindows.ListFile))
        Dim index As Integer = lines.LastIndexOf(address)
        If index < 0 Then Return
        lines.RemoveAt(index)
        File.WriteAllLines(ShellWindows.ListFile, lines)
    End Sub
End Class

' The page shown in a window; its Url is the page's address.
Public Class HTMLDocument
    Public ReadOnly Property Url As String

    Friend Sub New(ByVal address As String)
        Url = address
    End Sub
End Class
