' Stand-ins for CYTATOR's hidden-string accessors and DilSecimi's hidden names. Each returns a
' neutral token made from its key alone, the same every time; none holds a value of the hidden
' strings or decodes anything.

''' <summary>Stands in for the accessor of the Modem screen.</summary>
Public NotInheritable Class lang
    Public Shared Function getMsg(ByVal key As Integer) As String
        Return "k" & key.ToString()
    End Function
End Class

''' <summary>Stands in for the accessor of GprsModem.</summary>
Public NotInheritable Class MetinKaynagi
    Public Shared Function Al(ByVal key As Integer) As String
        Return "k" & key.ToString()
    End Function
End Class

''' <summary>Stands in for the accessor of Excell.</summary>
Public NotInheritable Class Tools
    Public Shared Function strFolderNames(ByVal key As Integer) As String
        Return "k" & key.ToString()
    End Function
End Class

Namespace Kaynak
    ''' <summary>Stands in for the accessor of AnaSayfa's price lists.</summary>
    Public NotInheritable Class MetinTablosu
        Public Shared Function Getir(ByVal key As Integer) As String
            Return "k" & key.ToString()
        End Function
    End Class
End Namespace

''' <summary>Stands in for the accessor of AnaSayfa's label printing and DilSecimi's names.</summary>
Public Module GizliAdlar
    Public Function PlvXmlIleriAl(ByVal key As Integer) As String
        Return "k" & key.ToString()
    End Function

    ' DilSecimi's file: a path joined to the program folder, so led by "\".
    Public Const kaynak070 As String = "\kaynak070"
    Public Const kaynak584 As String = "kaynak584"
    Public Const kaynak585 As String = "kaynak585"
    Public Const kaynak628 As String = "kaynak628"
    Public Const kaynak629 As String = "kaynak629"
End Module
