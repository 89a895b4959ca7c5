' Stand-in for the run-time library's Shell (Microsoft.VisualBasic.Interaction.Shell), which
' under Mono takes the line's first word as the program. Compiled into the ColdStop project, so
' the program's own Shell calls bind to it. As on Windows, the program is the shortest leading
' part of the unquoted line that names an existing file, and the rest are its arguments.
Module Interaction

    Function Shell(ByVal PathName As String, ByVal Style As AppWinStyle) As Integer
        ' File.Exists and Process.Start don't follow MONO_IOMAP.
        Dim words() As String = PathName.Replace("\", "/").Split(" "c)
        For count As Integer = 1 To words.Length
            Dim program As String = String.Join(" ", words, 0, count)
            If File.Exists(program) Then
                Return Process.Start(Path.GetFullPath(program), String.Join(" ", words, count, words.Length - count)).Id
            End If
        Next
        Throw New FileNotFoundException("File not found: " & PathName)
    End Function
End Module
