' Stand-in for AppCore's hidden-string accessor: it returns a neutral token made from the key
' alone, the same every time. It holds no value of the hidden strings and decodes nothing.
Public NotInheritable Class c220955d42998941b6b9c7e73b26bbfe0

    Public Shared Function c163a89c2364a11cebffeb88ce632d0f6(ByVal key As Integer) As String
        Return "k" & key.ToString()
    End Function

End Class
