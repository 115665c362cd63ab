' Sets up the main form: field initializers create a DilSecimi object and large string arrays, and
' the constructor builds the controls before handing that object to four other fields.
Imports C1.C1Excel
Imports System.ComponentModel
Partial Public NotInheritable Class AnaSayfa
    Inherits System.Windows.Forms.Form

    Dim dilkont As DilSecimi = New DilSecimi
    ''' <summary>
    ''' Visual Basic array bounds are inclusive, so each array holds 2001 entries, indexed 0 to
    ''' 2000.
    ''' </summary>
    Friend cmbDonemSayi(2000), cmbDonemText(2000) As String

    Dim kdvfirst As Boolean = False
    Dim kdvtext As Boolean = False
    Dim kdventer As Boolean = False

    '*****KDV PANEL ADI ARRAYLARI****
    Dim USteUstKDVAd(1000000), USatirKDVAd(1000000) As String

    Dim cbfgrdTopt As String = ""
    Dim flxincele As Boolean = True

    Public Sub New()
        InitializeComponent()
        ds = dilkont : dil = dilkont
        dilsec = dilkont : kmt = dilkont
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
