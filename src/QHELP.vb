''' <summary>
''' Declares an empty class with no members, so it holds no state or behavior.
''' </summary>
Class Qhelp

End Class
