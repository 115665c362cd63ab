' Holds a set of public fields that other code reads and writes directly, plus one private XML
' element; it has no methods, and NotInheritable stops any class from deriving from it.
Public NotInheritable Partial Class DilSecimi

    ''' <summary>
    ''' It has no initializer, so it holds Nothing until assigned, and as a Private field only this
    ''' class can reach it.
    ''' </summary>
    Private _xSecim As System.Xml.Linq.XElement

    ''' <summary>
    ''' These and the next line are typed Object, so they accept any value, and code expecting text
    ''' must convert them.
    ''' </summary>
    Public AnaSayfa_Text, Hata1, Hata2, Hata3 As Object
    Public TabloText1, TabloText2, TabloText3, TabloText4, TabloText5, TabloText6, TabloText7, TabloText8, TabloText9, TabloText10, TabloText11, TabloText12, TabloText13, TabloText14, TabloText15, TabloText16 As Object

    ''' <summary>
    ''' Like every field here, these start as Nothing, not as empty strings, until assigned.
    ''' </summary>
    Public Msg1, Msg2, Msg3, Msg4, Msg5, Msg6, Msg7, Msg8, Msg9, Msg10, Msg11, Msg12, Msg13, Msg14 As String
    Public Msg15, Msg16, Msg17, Msg18, Msg19, Msg20, Msg21, Msg22, Msg23, Msg24 As String
    Public Yazi1, Yazi2, Yazi3, Yazi4, Yazi5, Yazi6, Yazi7, Yazi8, Yazi9, Yazi10 As String
    Public Yazi11, Yazi12, Yazi13, Yazi14, Yazi15, Yazi16, Yazi17, Yazi18, Yazi19, Yazi20 As String
    Public Yazi21, Yazi22, Yazi23, Yazi24, Yazi25, Yazi26, Yazi27, Yazi28, Yazi29, Yazi30 As String
    Public Yazi31, Yazi32, Yazi33, Yazi34, Yazi35, Yazi36, Yazi37, Yazi38, Yazi39, Yazi40 As String
    Public Yazi41, Yazi42, Yazi43, Yazi44, Yazi45, Yazi46, Yazi47, Yazi48, Yazi49, Yazi50 As String
    Public Yazi58, Yazi59, Yazi60, Yazi61, Yazi62, Yazi63, Yazi64, Yazi65, Yazi66, Yazi67 As String
    Public Yazi68, Yazi69, Yazi70, Yazi71, Yazi72, Yazi73, Yazi74, Yazi75, Yazi76, Yazi77 As String
    Public Yazi78, Yazi79, Yazi80, Yazi81, Yazi82 As String
    Public Yazi89, Yazi90, Yazi91, Yazi92, Yazi93, Yazi94, Yazi95, Yazi96, Yazi97 As String

End Class
