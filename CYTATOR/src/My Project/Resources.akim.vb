Namespace My.Resources

    Partial Module Resources
        ''' <summary>The banner of the daily-totals page: a blank placeholder image.</summary>
        Friend ReadOnly Property akim As Bitmap
            Get
                Return New Bitmap(165, 68)
            End Get
        End Property
    End Module

End Namespace
