' Converts the month label shown in iceri_btn_yazi into a running month number stored in aylar, by
' comparing the label's text against a fixed list of month names, with and without a two-digit
' year suffix. Each call runs every comparison in order. Because all labels are distinct, at most
' one comparison matches. A final length check then clears any six-character label and shows a
' message. The number it has set stays in place when that happens.
Partial Public NotInheritable Class AnaSayfa
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the last month number found, from 1 to 99. It keeps its previous value when the label
    ''' matches none of the listed texts.
    ''' </summary>
    Friend aylar As Integer


    ''' <summary>
    ''' Matching is by exact equality on the whole text, so extra spaces or a different suffix give
    ''' no match.
    ''' </summary>
    Private Sub AyNumarasiBelirle()

        '************19 OCAK 2021
        If iceri_btn_yazi.Text = "EKİM" Then aylar = 1
        If iceri_btn_yazi.Text = "KASIM" Then aylar = 2
        If iceri_btn_yazi.Text = "ARALIK" Then aylar = 3
        If iceri_btn_yazi.Text = "OCAK" Then aylar = 4
        If iceri_btn_yazi.Text = "ŞUBAT" Then aylar = 5
        If iceri_btn_yazi.Text = "MART" Then aylar = 6
        If iceri_btn_yazi.Text = "NİSAN" Then aylar = 7
        If iceri_btn_yazi.Text = "MAYIS" Then aylar = 8
        If iceri_btn_yazi.Text = "HAZİRAN" Then aylar = 9
        If iceri_btn_yazi.Text = "TEMMUZ" Then aylar = 10
        If iceri_btn_yazi.Text = "AĞUSTOS" Then aylar = 11
        If iceri_btn_yazi.Text = "EYLÜL" Then aylar = 12


        ' Suffixed labels follow the rule aylar = 12 * (suffix - 21) + calendar month + 12. For
        ' example, "MAYIS 24" gives 12 * 3 + 5 + 12 = 53, and "OCAK 21" gives 0 + 1 + 12 = 13, so
        ' each new year suffix adds 12.
        If iceri_btn_yazi.Text = "OCAK 21" Then aylar = 13
        If iceri_btn_yazi.Text = "ŞUBAT 21" Then aylar = 14
        If iceri_btn_yazi.Text = "MART 21" Then aylar = 15
        If iceri_btn_yazi.Text = "NİSAN 21" Then aylar = 16
        If iceri_btn_yazi.Text = "MAYIS 21" Then aylar = 17
        If iceri_btn_yazi.Text = "HAZİRAN 21" Then aylar = 18
        If iceri_btn_yazi.Text = "TEMMUZ 21" Then aylar = 19
        If iceri_btn_yazi.Text = "AĞUSTOS 21" Then aylar = 20
        If iceri_btn_yazi.Text = "EYLÜL 21" Then aylar = 21
        If iceri_btn_yazi.Text = "EKİM 21" Then aylar = 22
        If iceri_btn_yazi.Text = "KASIM 21" Then aylar = 23
        If iceri_btn_yazi.Text = "ARALIK 21" Then aylar = 24


        ' Suffix 22 starts at 25, which is one past ARALIK 21 at 24, so the numbering has no gap
        ' between years.
        If iceri_btn_yazi.Text = "OCAK 22" Then aylar = 25
        If iceri_btn_yazi.Text = "ŞUBAT 22" Then aylar = 26
        If iceri_btn_yazi.Text = "MART 22" Then aylar = 27
        If iceri_btn_yazi.Text = "NİSAN 22" Then aylar = 28
        If iceri_btn_yazi.Text = "MAYIS 22" Then aylar = 29
        If iceri_btn_yazi.Text = "HAZİRAN 22" Then aylar = 30
        If iceri_btn_yazi.Text = "TEMMUZ 22" Then aylar = 31
        If iceri_btn_yazi.Text = "AĞUSTOS 22" Then aylar = 32
        If iceri_btn_yazi.Text = "EYLÜL 22" Then aylar = 33
        If iceri_btn_yazi.Text = "EKİM 22" Then aylar = 34
        If iceri_btn_yazi.Text = "KASIM 22" Then aylar = 35
        If iceri_btn_yazi.Text = "ARALIK 22" Then aylar = 36


        If iceri_btn_yazi.Text = "OCAK 23" Then aylar = 37
        If iceri_btn_yazi.Text = "ŞUBAT 23" Then aylar = 38
        If iceri_btn_yazi.Text = "MART 23" Then aylar = 39
        If iceri_btn_yazi.Text = "NİSAN 23" Then aylar = 40
        If iceri_btn_yazi.Text = "MAYIS 23" Then aylar = 41
        If iceri_btn_yazi.Text = "HAZİRAN 23" Then aylar = 42
        If iceri_btn_yazi.Text = "TEMMUZ 23" Then aylar = 43
        If iceri_btn_yazi.Text = "AĞUSTOS 23" Then aylar = 44
        If iceri_btn_yazi.Text = "EYLÜL 23" Then aylar = 45
        If iceri_btn_yazi.Text = "EKİM 23" Then aylar = 46
        If iceri_btn_yazi.Text = "KASIM 23" Then aylar = 47
        If iceri_btn_yazi.Text = "ARALIK 23" Then aylar = 48


        If iceri_btn_yazi.Text = "OCAK 24" Then aylar = 49
        If iceri_btn_yazi.Text = "ŞUBAT 24" Then aylar = 50
        If iceri_btn_yazi.Text = "MART 24" Then aylar = 51
        If iceri_btn_yazi.Text = "NİSAN 24" Then aylar = 52
        If iceri_btn_yazi.Text = "MAYIS 24" Then aylar = 53
        If iceri_btn_yazi.Text = "HAZİRAN 24" Then aylar = 54

        ' From suffix 24 on, the blocks are split into two halves of six months each, but the
        ' values stay continuous. TEMMUZ 24 is 55, directly after HAZİRAN 24 at 54.
        If iceri_btn_yazi.Text = "TEMMUZ 24" Then aylar = 55
        If iceri_btn_yazi.Text = "AĞUSTOS 24" Then aylar = 56
        If iceri_btn_yazi.Text = "EYLÜL 24" Then aylar = 57
        If iceri_btn_yazi.Text = "EKİM 24" Then aylar = 58
        If iceri_btn_yazi.Text = "KASIM 24" Then aylar = 59
        If iceri_btn_yazi.Text = "ARALIK 24" Then aylar = 60


        If iceri_btn_yazi.Text = "OCAK 25" Then aylar = 61
        If iceri_btn_yazi.Text = "ŞUBAT 25" Then aylar = 62
        If iceri_btn_yazi.Text = "MART 25" Then aylar = 63
        If iceri_btn_yazi.Text = "NİSAN 25" Then aylar = 64
        If iceri_btn_yazi.Text = "MAYIS 25" Then aylar = 65
        If iceri_btn_yazi.Text = "HAZİRAN 25" Then aylar = 66

        If iceri_btn_yazi.Text = "TEMMUZ 25" Then aylar = 67
        If iceri_btn_yazi.Text = "AĞUSTOS 25" Then aylar = 68
        If iceri_btn_yazi.Text = "EYLÜL 25" Then aylar = 69
        If iceri_btn_yazi.Text = "EKİM 25" Then aylar = 70
        If iceri_btn_yazi.Text = "KASIM 25" Then aylar = 71
        If iceri_btn_yazi.Text = "ARALIK 25" Then aylar = 72


        If iceri_btn_yazi.Text = "OCAK 26" Then aylar = 73
        If iceri_btn_yazi.Text = "ŞUBAT 26" Then aylar = 74
        If iceri_btn_yazi.Text = "MART 26" Then aylar = 75
        If iceri_btn_yazi.Text = "NİSAN 26" Then aylar = 76
        If iceri_btn_yazi.Text = "MAYIS 26" Then aylar = 77
        If iceri_btn_yazi.Text = "HAZİRAN 26" Then aylar = 78

        If iceri_btn_yazi.Text = "TEMMUZ 26" Then aylar = 79
        If iceri_btn_yazi.Text = "AĞUSTOS 26" Then aylar = 80
        If iceri_btn_yazi.Text = "EYLÜL 26" Then aylar = 81
        If iceri_btn_yazi.Text = "EKİM 26" Then aylar = 82
        If iceri_btn_yazi.Text = "KASIM 26" Then aylar = 83
        If iceri_btn_yazi.Text = "ARALIK 26" Then aylar = 84


        If iceri_btn_yazi.Text = "OCAK 27" Then aylar = 85
        If iceri_btn_yazi.Text = "ŞUBAT 27" Then aylar = 86
        If iceri_btn_yazi.Text = "MART 27" Then aylar = 87
        If iceri_btn_yazi.Text = "NİSAN 27" Then aylar = 88
        If iceri_btn_yazi.Text = "MAYIS 27" Then aylar = 89
        If iceri_btn_yazi.Text = "HAZİRAN 27" Then aylar = 90

        If iceri_btn_yazi.Text = "TEMMUZ 27" Then aylar = 91
        If iceri_btn_yazi.Text = "AĞUSTOS 27" Then aylar = 92
        If iceri_btn_yazi.Text = "EYLÜL 27" Then aylar = 93
        If iceri_btn_yazi.Text = "EKİM 27" Then aylar = 94
        If iceri_btn_yazi.Text = "KASIM 27" Then aylar = 95
        If iceri_btn_yazi.Text = "ARALIK 27" Then aylar = 96


        ' The list ends at MART 28 = 99. Any later label leaves aylar unchanged.
        If iceri_btn_yazi.Text = "OCAK 28" Then aylar = 97
        If iceri_btn_yazi.Text = "ŞUBAT 28" Then aylar = 98
        If iceri_btn_yazi.Text = "MART 28" Then aylar = 99


        ' This runs after the mapping, so a six-character label has already set aylar before the
        ' text is cleared. Among the listed labels, only ARALIK (3) and TEMMUZ (10) have six
        ' characters. Both are emptied, Msg3 from dilsec is shown, and aylar keeps 3 or 10. Any
        ' other six-character text that matches no label is also cleared and triggers the message.
        If Len(iceri_btn_yazi.Text) = 6 Then iceri_btn_yazi.Text = "" : MsgBox(dilsec.Msg3, MsgBoxStyle.Information)


    End Sub

End Class
