''' <summary>
''' Declares an empty class with no members, holding no state or behavior.
''' </summary>
Class What

End Class
