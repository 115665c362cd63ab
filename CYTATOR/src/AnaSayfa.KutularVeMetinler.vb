' Restricts a set of numeric text boxes on the main form to digits and Backspace, and fills the
' form's captions and grid headers from the language object Dil. Each KeyPress handler blocks
' every other character, and Escape is also blocked but then selects the whole text of its box.
' The handlers for Kutu5 through Kutu8 also unlock or reveal other controls when a digit is typed
' while the box already holds three characters. Kutu7's handler reveals Kutu8, whose own handler
' then reveals Kontrol95, so those two steps form a chain. TextYazi does not depend on the
' handlers and only assigns texts from Dil.
Imports System.Data.OleDb
Partial Public NotInheritable Class AnaSayfa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any character outside "0" to "9" other than Backspace is marked handled, so the box never
    ''' receives it. Escape (Chr(27)) falls in that blocked set, so it is not inserted and instead
    ''' puts focus on the box and selects all its text, ready to be typed over.
    ''' </summary>
    Private Sub Kutu1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar < "0" Or e.KeyChar > "9") Then
            ' Backspace is let through so digits can still be deleted; other control characters
            ' such as Enter are blocked like letters.
            If (e.KeyChar <> ControlChars.Back) Then
                e.Handled = True
                If e.KeyChar = Chr(27) Then
                    Kutu1.Focus()
                    Kutu1.SelectAll()
                End If
            End If
        Else
        End If
    End Sub
    ''' <summary>
    ''' Same digit-only filter and Escape behaviour as Kutu1_KeyPress, applied to Kutu2.
    ''' </summary>
    Private Sub Kutu2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar < "0" Or e.KeyChar > "9") Then
            If (e.KeyChar <> ControlChars.Back) Then
                e.Handled = True
                If e.KeyChar = Chr(27) Then
                    Kutu2.Focus()
                    Kutu2.SelectAll()
                End If
            End If
        Else
        End If
    End Sub
    Private Sub Kutu3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar < "0" Or e.KeyChar > "9") Then
            If (e.KeyChar <> ControlChars.Back) Then
                e.Handled = True
                If e.KeyChar = Chr(27) Then
                    Kutu3.Focus()
                    Kutu3.SelectAll()
                End If
            End If
        Else
        End If
    End Sub
    ''' <summary>
    ''' Same filter as Kutu1_KeyPress; nothing else happens when a digit is accepted.
    ''' </summary>
    Private Sub Kutu4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar < "0" Or e.KeyChar > "9") Then
            If (e.KeyChar <> ControlChars.Back) Then
                e.Handled = True
                If e.KeyChar = Chr(27) Then
                    Kutu4.Focus()
                    Kutu4.SelectAll()
                End If
            End If
        Else
        End If
    End Sub
    ''' <summary>
    ''' Has an empty body, so any event routed to it has no effect.
    ''' </summary>
    Private Sub BosIslem(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Same filter as Kutu1_KeyPress, plus a side effect when the box is about to exceed three
    ''' characters.
    ''' </summary>
    Private Sub Kutu5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar < "0" Or e.KeyChar > "9") Then
            If (e.KeyChar <> ControlChars.Back) Then
                e.Handled = True
                If e.KeyChar = Chr(27) Then
                    Kutu5.Focus()
                    Kutu5.SelectAll()
                End If
            End If
        Else
            ' KeyPress runs before the typed digit is inserted, so Text still holds the old
            ' content. If nothing is selected, typing "1234" triggers this branch on the fourth
            ' digit, when Text is "123".
            If Len(Kutu5.Text) = 3 Then
                ' Shows Kontrol97 and disables Kontrol96. Nothing in these handlers reverses this
                ' if digits are later deleted.
                Kontrol97.Visible = True
                Kontrol96.Enabled = False
            End If
        End If
    End Sub
    Private Sub Kutu6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar < "0" Or e.KeyChar > "9") Then
            If (e.KeyChar <> ControlChars.Back) Then
                e.Handled = True
                If e.KeyChar = Chr(27) Then
                    Kutu6.Focus()
                    Kutu6.SelectAll()
                End If
            End If
        Else
            ' On the digit typed after three characters, Kutu1, Kutu2, Kutu3, Kutu4 and Kutu16
            ' become editable, Kontrol18 is disabled and Kontrol19 is shown. None of this is
            ' undone here when the text shrinks again.
            If Len(Kutu6.Text) = 3 Then
                Kutu3.ReadOnly = False
                Kontrol18.Enabled = False
                Kutu2.ReadOnly = False
                Kutu1.ReadOnly = False
                Kontrol19.Visible = True

                Kutu16.ReadOnly = False
                Kutu4.ReadOnly = False
            End If
        End If
    End Sub
    Private Sub Kutu7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar < "0" Or e.KeyChar > "9") Then
            If (e.KeyChar <> ControlChars.Back) Then
                e.Handled = True
                If e.KeyChar = Chr(27) Then
                    Kutu7.Focus()
                    Kutu7.SelectAll()
                End If
            End If
        Else
            ' Makes Kutu8 visible, which opens the next step in the chain, shows Kontrol36 and
            ' disables Kontrol38.
            If Len(Kutu7.Text) = 3 Then
                Kutu8.Visible = True
                Kontrol38.Enabled = False
                Kontrol36.Visible = True
            End If
        End If
    End Sub
    Private Sub Kutu8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar < "0" Or e.KeyChar > "9") Then
            If (e.KeyChar <> ControlChars.Back) Then
                e.Handled = True
                If e.KeyChar = Chr(27) Then
                    Kutu8.Focus()
                    Kutu8.SelectAll()
                End If
            End If
        Else
            ' Reached only after Kutu7 has made Kutu8 visible. It shows Kontrol95 once Kutu8
            ' itself reaches the three-character threshold.
            If Len(Kutu8.Text) = 3 Then
                Kontrol95.Visible = True
            End If
        End If
    End Sub
    Private Sub Kutu9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar < "0" Or e.KeyChar > "9") Then
            If (e.KeyChar <> ControlChars.Back) Then
                e.Handled = True
                If e.KeyChar = Chr(27) Then
                    Kutu9.Focus()
                    Kutu9.SelectAll()
                End If
            End If
        Else
        End If
    End Sub
    ''' <summary>
    ''' Plain digit filter like Kutu1_KeyPress; the same pattern repeats for Kutu11 through Kutu14.
    ''' </summary>
    Private Sub Kutu10_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar < "0" Or e.KeyChar > "9") Then
            If (e.KeyChar <> ControlChars.Back) Then
                e.Handled = True
                If e.KeyChar = Chr(27) Then
                    Kutu10.Focus()
                    Kutu10.SelectAll()
                End If
            End If
        Else
        End If
    End Sub
    Private Sub Kutu11_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar < "0" Or e.KeyChar > "9") Then
            If (e.KeyChar <> ControlChars.Back) Then
                e.Handled = True
                If e.KeyChar = Chr(27) Then
                    Kutu11.Focus()
                    Kutu11.SelectAll()
                End If
            End If
        Else
        End If
    End Sub
    Private Sub Kutu12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar < "0" Or e.KeyChar > "9") Then
            If (e.KeyChar <> ControlChars.Back) Then
                e.Handled = True
                If e.KeyChar = Chr(27) Then
                    Kutu12.Focus()
                    Kutu12.SelectAll()
                End If
            End If
        Else
        End If
    End Sub
    Private Sub Kutu13_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar < "0" Or e.KeyChar > "9") Then
            If (e.KeyChar <> ControlChars.Back) Then
                e.Handled = True
                If e.KeyChar = Chr(27) Then
                    Kutu13.Focus()
                    Kutu13.SelectAll()
                End If
            End If
        Else
        End If
    End Sub
    Private Sub Kutu14_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar < "0" Or e.KeyChar > "9") Then
            If (e.KeyChar <> ControlChars.Back) Then
                e.Handled = True
                If e.KeyChar = Chr(27) Then
                    Kutu14.Focus()
                    Kutu14.SelectAll()
                End If
            End If
        Else
        End If
    End Sub
    ''' <summary>
    ''' The Escape check sits outside the non-digit branch here, but Escape is never a digit, so it
    ''' is still blocked first. The result matches the other handlers.
    ''' </summary>
    Private Sub Kutu15_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar < "0" Or e.KeyChar > "9") Then
            If (e.KeyChar <> ControlChars.Back) Then
                e.Handled = True
            End If
        Else
        End If
        If e.KeyChar = Chr(27) Then
            Kutu15.Focus()
            Kutu15.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' Applies the current Dil texts to grid column headers, tab captions and control captions.
    ''' Each call simply reassigns, so calling it again after Dil changes relabels the form.
    ''' </summary>
    Public Sub TextYazi()

        ' Columns are looked up by name, so each name, including "%" and "BİRİM" with its dotted
        ' capital İ, must match an existing column. If a name is missing, the lookup returns
        ' Nothing and setting HeaderText throws, so the grid's columns must exist before this
        ' runs.
        Tablo.Columns("LoctreeName").HeaderText = Dil.TabloText1
        Tablo.Columns("ALAN").HeaderText = Dil.TabloText2
        Tablo.Columns("KALAN").HeaderText = Dil.TabloText3
        Tablo.Columns("M3").HeaderText = Dil.TabloText4
        Tablo.Columns("%").HeaderText = Dil.TabloText5
        Tablo.Columns("LEVEL").HeaderText = Dil.TabloText6
        Tablo.Columns("BİRİM").HeaderText = Dil.TabloText7
        Tablo.Columns("CINSI").HeaderText = Dil.TabloText8
        Tablo.Columns("FAB").HeaderText = Dil.TabloText9
        Tablo.Columns("TIP").HeaderText = Dil.TabloText10

        Kontrol63.Text = Dil.Yazi63

        Kontrol64.Text = Dil.Yazi64


        Kontrol1.Text = Dil.Yazi1
        Kontrol2.Text = Dil.Yazi2
        Kontrol3.Text = Dil.Yazi3
        Kontrol4.Text = Dil.Yazi4
        Kontrol5.Text = Dil.Yazi5
        Kontrol6.Text = Dil.Yazi6
        Kontrol7.Text = Dil.Yazi7
        Kontrol8.Text = Dil.Yazi8
        Kontrol9.Text = Dil.Yazi9
        Kontrol10.Text = Dil.Yazi10
        Kontrol11.Text = Dil.Yazi11
        Kontrol12.Text = Dil.Yazi12
        Kontrol13.Text = Dil.Yazi13
        Kontrol14.Text = Dil.Yazi14
        Kontrol15.Text = Dil.Yazi15
        Kontrol16.Text = Dil.Yazi16
        Kontrol17.Text = Dil.Yazi17
        Kontrol18.Text = Dil.Yazi18
        Kontrol19.Text = Dil.Yazi19
        Kontrol20.Text = Dil.Yazi20
        Kontrol21.Text = Dil.Yazi21
        Kontrol22.Text = Dil.Yazi22
        Kontrol23.Text = Dil.Yazi23
        Kontrol24.Text = Dil.Yazi24
        Kontrol25.Text = Dil.Yazi25

        Kontrol79.Text = Dil.Yazi79
        Kontrol78.Text = Dil.Yazi78
        Kontrol77.Text = Dil.Yazi77
        Kontrol32.Text = Dil.Yazi32
        Kontrol31.Text = Dil.Yazi31
        Kontrol81.Text = Dil.Yazi81


        Kontrol33.Text = Dil.Yazi33
        Kontrol34.Text = Dil.Yazi34
        Kontrol76.Text = Dil.Yazi76
        Kontrol35.Text = Dil.Yazi35
        Kontrol36.Text = Dil.Yazi36
        Kontrol37.Text = Dil.Yazi37
        Kontrol38.Text = Dil.Yazi38
        Kontrol39.Text = Dil.Yazi39
        Kontrol40.Text = Dil.Yazi40
        Kontrol41.Text = Dil.Yazi41
        Kontrol42.Text = Dil.Yazi42
        Kontrol43.Text = Dil.Yazi43
        Kontrol44.Text = Dil.Yazi44
        Kontrol45.Text = Dil.Yazi45
        Kontrol46.Text = Dil.Yazi46
        Kontrol47.Text = Dil.Yazi47
        Kontrol48.Text = Dil.Yazi48
        Kontrol49.Text = Dil.Yazi49
        Kontrol50.Text = Dil.Yazi50
        ' Tabs are addressed by index, so Sekmeler needs at least two pages or this line throws.
        Sekmeler.TabPages(0).Text = Dil.Yazi68
        Sekmeler.TabPages(1).Text = Dil.Yazi69
        Kontrol72.Text = Dil.Yazi72
        ' Kontrol50b shares Yazi50 with Kontrol50. Kontrol17b and Kontrol19b below likewise reuse
        ' Yazi17 and Yazi19.
        Kontrol50b.Text = Dil.Yazi50
        Kontrol96.Text = Dil.Yazi96
        Kontrol17b.Text = Dil.Yazi17
        Kontrol80.Text = Dil.Yazi80
        Kontrol28.Text = Dil.Yazi28
        Kontrol29.Text = Dil.Yazi29
        ' Kontrol63 was already set from Yazi63 at the top of this method. This later assignment
        ' from Yazi30 is the text that remains.
        Kontrol63.Text = Dil.Yazi30
        Kontrol97.Text = Dil.Yazi97
        Kontrol89.Text = Dil.Yazi89
        Kontrol90.Text = Dil.Yazi90
        Kontrol91.Text = Dil.Yazi91

        ' These fixed strings replace the Dil texts that Kontrol76 and Kontrol77 received earlier
        ' in this method, so those two captions stay the same whatever language Dil holds.
        Kontrol76.Text = "TUTAR"
        KontrolTL.Text = "TL"
        Kontrol77.Text = "TUTAR US DOLAR"
        ' These repeat assignments made earlier in this method from the same Dil members, so the
        ' captions end up unchanged.
        Kontrol78.Text = Dil.Yazi78
        Kontrol79.Text = Dil.Yazi79
        Kontrol80.Text = Dil.Yazi80
        Kontrol92.Text = Dil.Yazi92
        Kontrol95.Text = Dil.Yazi95
        Kontrol19b.Text = Dil.Yazi19
    End Sub

End Class
