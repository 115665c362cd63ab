''' <summary>
''' Printing in tests: the print dialog's OK, the jobs the stand-in printer queue of stubs/printer
''' wrote (tests/run starts it when the machine has no printer), and what a drawn page holds.
''' </summary>
Public Module Yazici

    Private Const Klasor As String = "/tmp/cytator-printer"

    ''' <summary>Presses OK in the next print dialog that shows.</summary>
    Public Sub DiyaloguOnayla()
        Acilinca(Function(f) f.AcceptButton IsNot Nothing AndAlso f.GetType().FullName.Contains("CommonDialog"), Sub(d) d.AcceptButton.PerformClick(), False, 15000)
    End Sub

    Public Function Isler() As String()
        Dim cikti = Path.Combine(Klasor, "out")
        Return If(Directory.Exists(cikti), Directory.GetFiles(cikti), New String() {})
    End Function

    ''' <summary>Waits for a job the queue writes after the given ones and returns its page count.</summary>
    Public Function SonIsinSayfaSayisi(ByVal oncekiIsler As String()) As Integer
        Dim bitis = Environment.TickCount + 15000
        While Environment.TickCount < bitis
            For Each yeni In Isler().Except(oncekiIsler)
                Dim metin = File.ReadAllText(yeni)
                If metin.Contains("%%EOF") Then Return Integer.Parse(Text.RegularExpressions.Regex.Match(metin, "%%Pages: (\d+)").Groups(1).Value)
            Next
            Bekle(100)
        End While
        Return 0
    End Function

    Public Function KirmiziVar(ByVal sayfa As Drawing.Image) As Boolean
        Dim b = CType(sayfa, Drawing.Bitmap)
        For y As Integer = 0 To b.Height - 1 Step 2
            For x As Integer = 0 To b.Width - 1 Step 2
                Dim c = b.GetPixel(x, y)
                If c.R > 200 AndAlso c.G < 80 AndAlso c.B < 80 Then Return True
            Next
        Next
        Return False
    End Function

    ''' <summary>
    ''' Rows of the grid drawn on the page: the horizontal rules crossed just inside the table's left
    ''' edge (the leftmost dark pixels), less the header's two.
    ''' </summary>
    Public Function TabloSatirlari(ByVal sayfa As Drawing.Image) As Integer
        Dim b = CType(sayfa, Drawing.Bitmap)
        Dim koyu = Function(x As Integer, y As Integer)
                       Dim c = b.GetPixel(x, y)
                       Return c.R < 100 AndAlso c.G < 100 AndAlso c.B < 100
                   End Function
        Dim sol = -1
        For x As Integer = 0 To b.Width - 1
            For y As Integer = 0 To b.Height - 1
                If koyu(x, y) Then sol = x : Exit For
            Next
            If sol >= 0 Then Exit For
        Next
        If sol < 0 Then Return 0
        Dim cizgiler = 0
        Dim onceki = False
        For y As Integer = 0 To b.Height - 1
            Dim simdi As Boolean = koyu(sol + 2, y)
            If simdi AndAlso Not onceki Then cizgiler += 1
            onceki = simdi
        Next
        Return cizgiler - 2
    End Function
End Module
