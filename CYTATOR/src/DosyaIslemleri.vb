''' <summary>
''' Workbook files of a template folder. A template is named by a six-letter code; its reports
''' are named by the code and a date: ABCDEF_ddMMyy.xls(x).
''' </summary>
Public Module DosyaIslemleri

    Public Const XlsDeseni As String = "*.xls*"

    ''' <summary>The six-letter codes of the workbooks in a folder, one per workbook.</summary>
    Public Function DosyaListesiAl(ByVal yol As String, ByVal desen As String) As List(Of String)
        Return DosyaListesiGetir(yol, desen).Select(Function(d) Microsoft.VisualBasic.Left(d, 6)).ToList()
    End Function

    ''' <summary>The names of the workbooks in a folder, without the folder.</summary>
    Public Function DosyaListesiGetir(ByVal yol As String, ByVal desen As String) As List(Of String)
        Return Directory.GetFiles(yol, desen).Select(Function(d) Path.GetFileName(d)).ToList()
    End Function

    Public Function RaporMu(ByVal ad As String) As Boolean
        Return Regex.IsMatch(Path.GetFileNameWithoutExtension(ad), "^.{6}_\d{6}$")
    End Function
End Module
