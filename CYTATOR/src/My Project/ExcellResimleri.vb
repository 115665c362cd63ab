Namespace My.Resources
    ''' <summary>Pictures of the Excell screen, embedded in the program.</summary>
    Friend Module ExcellResimleri
        ' The logo put at the head of every sheet of the account report.
        Friend ReadOnly Property rendadex As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(GetType(ExcellResimleri).Assembly.GetManifestResourceStream("CYTATOR.rendadex.png"))
            End Get
        End Property
    End Module
End Namespace
