' Part of the AnaSayfa form that turns the text in the FiyatListesiKutu text box into a number
' from 1 to 99, kept in FiyatListesiNo. FiyatListesiSec compares the box text against 99 strings
' returned by Kaynak.MetinTablosu.Getir, one for each number. The box is reached only through
' FiyatListesiKutusu. After the comparisons, text of exactly six characters is cleared and
' dilsec.Msg3 is shown. FiyatListesiNo is Friend and is never reset here, so a caller reading it
' after FiyatListesiSec sees either the new match or whatever value it held before.
Partial Public NotInheritable Class AnaSayfa
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set only by FiyatListesiSec, to 1 through 99. It starts at 0 as an Integer field and keeps
    ''' its last value whenever the box text matches no string, so 0 means no match has happened
    ''' yet, not "list zero".
    ''' </summary>
    Friend FiyatListesiNo As Integer

    ''' <summary>
    ''' Every comparison and the clearing step reach the text box through this one method, so
    ''' pointing it at another control changes them all at once.
    ''' </summary>
    Private Function FiyatListesiKutusu() As TextBox
        Return FiyatListesiKutu
    End Function

    ''' <summary>
    ''' Runs all 99 If statements one after another with no ElseIf or Exit, so each comparison is
    ''' made on every call and Getir is called 99 times. If two keys returned the same string, the
    ''' later line would win because it assigns last. The match is whole-string equality through
    ''' VB's = operator, so case sensitivity follows the Option Compare setting in force for the
    ''' file. No trimming is done, so a trailing space means no match.
    ''' </summary>
    Private Sub FiyatListesiSec()

        ' Each numbered entry pairs a Getir key with a list number. For example, text equal to the
        ' string for key 5812 gives 1, and the string for 5821 gives 2. The key rises by 9 per
        ' number from 5812 through 5893, which covers numbers 1 to 10.
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(5812) Then FiyatListesiNo = 1
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(5821) Then FiyatListesiNo = 2
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(5830) Then FiyatListesiNo = 3
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(5839) Then FiyatListesiNo = 4
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(5848) Then FiyatListesiNo = 5
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(5857) Then FiyatListesiNo = 6
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(5866) Then FiyatListesiNo = 7
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(5875) Then FiyatListesiNo = 8
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(5884) Then FiyatListesiNo = 9
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(5893) Then FiyatListesiNo = 10
        ' From here the key step changes to 11, so 5893 maps to 10 and 5904 maps to 11. Inserting
        ' or renumbering entries must keep each key paired with its exact number, because no
        ' formula derives one from the other.
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(5904) Then FiyatListesiNo = 11
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(5915) Then FiyatListesiNo = 12
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(5926) Then FiyatListesiNo = 13
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(5937) Then FiyatListesiNo = 14
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(5948) Then FiyatListesiNo = 15
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(5959) Then FiyatListesiNo = 16
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(5970) Then FiyatListesiNo = 17
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(5981) Then FiyatListesiNo = 18
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(5992) Then FiyatListesiNo = 19
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6003) Then FiyatListesiNo = 20
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6014) Then FiyatListesiNo = 21
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6025) Then FiyatListesiNo = 22
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6036) Then FiyatListesiNo = 23
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6047) Then FiyatListesiNo = 24
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6058) Then FiyatListesiNo = 25
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6069) Then FiyatListesiNo = 26
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6080) Then FiyatListesiNo = 27
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6091) Then FiyatListesiNo = 28
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6102) Then FiyatListesiNo = 29
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6113) Then FiyatListesiNo = 30
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6124) Then FiyatListesiNo = 31
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6135) Then FiyatListesiNo = 32
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6146) Then FiyatListesiNo = 33
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6157) Then FiyatListesiNo = 34
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6168) Then FiyatListesiNo = 35
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6179) Then FiyatListesiNo = 36
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6190) Then FiyatListesiNo = 37
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6201) Then FiyatListesiNo = 38
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6212) Then FiyatListesiNo = 39
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6223) Then FiyatListesiNo = 40
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6234) Then FiyatListesiNo = 41
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6245) Then FiyatListesiNo = 42
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6256) Then FiyatListesiNo = 43
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6267) Then FiyatListesiNo = 44
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6278) Then FiyatListesiNo = 45
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6289) Then FiyatListesiNo = 46
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6300) Then FiyatListesiNo = 47
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6311) Then FiyatListesiNo = 48
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6322) Then FiyatListesiNo = 49
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6333) Then FiyatListesiNo = 50
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6344) Then FiyatListesiNo = 51
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6355) Then FiyatListesiNo = 52
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6366) Then FiyatListesiNo = 53
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6377) Then FiyatListesiNo = 54
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6388) Then FiyatListesiNo = 55
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6399) Then FiyatListesiNo = 56
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6410) Then FiyatListesiNo = 57
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6421) Then FiyatListesiNo = 58
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6432) Then FiyatListesiNo = 59
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6443) Then FiyatListesiNo = 60
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6454) Then FiyatListesiNo = 61
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6465) Then FiyatListesiNo = 62
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6476) Then FiyatListesiNo = 63
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6487) Then FiyatListesiNo = 64
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6498) Then FiyatListesiNo = 65
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6509) Then FiyatListesiNo = 66
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6520) Then FiyatListesiNo = 67
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6531) Then FiyatListesiNo = 68
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6542) Then FiyatListesiNo = 69
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6553) Then FiyatListesiNo = 70
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6564) Then FiyatListesiNo = 71
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6575) Then FiyatListesiNo = 72
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6586) Then FiyatListesiNo = 73
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6597) Then FiyatListesiNo = 74
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6608) Then FiyatListesiNo = 75
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6619) Then FiyatListesiNo = 76
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6630) Then FiyatListesiNo = 77
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6641) Then FiyatListesiNo = 78
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6652) Then FiyatListesiNo = 79
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6663) Then FiyatListesiNo = 80
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6674) Then FiyatListesiNo = 81
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6685) Then FiyatListesiNo = 82
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6696) Then FiyatListesiNo = 83
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6707) Then FiyatListesiNo = 84
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6718) Then FiyatListesiNo = 85
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6729) Then FiyatListesiNo = 86
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6740) Then FiyatListesiNo = 87
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6751) Then FiyatListesiNo = 88
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6762) Then FiyatListesiNo = 89
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6773) Then FiyatListesiNo = 90
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6784) Then FiyatListesiNo = 91
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6795) Then FiyatListesiNo = 92
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6806) Then FiyatListesiNo = 93
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6817) Then FiyatListesiNo = 94
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6828) Then FiyatListesiNo = 95
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6839) Then FiyatListesiNo = 96
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6850) Then FiyatListesiNo = 97
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6861) Then FiyatListesiNo = 98
        ' This is the last mapping, so any text past 99 leaves FiyatListesiNo unchanged. Going
        ' beyond 99 needs a new line and a matching Getir key.
        If FiyatListesiKutusu().Text = Kaynak.MetinTablosu.Getir(6872) Then FiyatListesiNo = 99

        ' This check runs after the mapping and does not depend on whether any comparison matched.
        ' A six-character text clears the box and shows the message, but FiyatListesiNo keeps any
        ' number it was just given. Len returns 0 for an empty or Nothing string, so those pass
        ' silently. Text of 5 or 7 characters is also left alone.
        If Len(FiyatListesiKutusu().Text) = 6 Then
            FiyatListesiKutusu().Text = ""
            MsgBox(dilsec.Msg3, MsgBoxStyle.Information)
        End If
    End Sub

End Class
