' Halts the caller after a built-in deadline by comparing the local clock with a stored tick
' count, then throwing an exception naming the running assembly and the date.
Imports System.Runtime.CompilerServices


Friend NotInheritable Class ExpiryGuard

    Friend  Shared Sub CheckExpiry()

        Dim bound As String = c220955d42998941b6b9c7e73b26bbfe0.c163a89c2364a11cebffeb88ce632d0f6(1585)
        ' The value is read as DateTime ticks, so non-numeric text makes Long.Parse throw.
        Dim tclicense As New DateTime(Long.Parse(bound))
        If DateTime.Now > tclicense Then
            Dim str As String = String.Concat(c220955d42998941b6b9c7e73b26bbfe0.c163a89c2364a11cebffeb88ce632d0f6(1622), System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, c220955d42998941b6b9c7e73b26bbfe0.c163a89c2364a11cebffeb88ce632d0f6(1653), tclicense.ToString(c220955d42998941b6b9c7e73b26bbfe0.c163a89c2364a11cebffeb88ce632d0f6(1825)), c220955d42998941b6b9c7e73b26bbfe0.c163a89c2364a11cebffeb88ce632d0f6(1848))
            Throw New Exception(str)
        End If
    End Sub

End Class
