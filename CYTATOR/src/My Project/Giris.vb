Namespace My

    Partial Module MyProject
        Partial Class MyForms
            ''' <summary>The entry form whose language the daily-totals screen reads: Form1.</summary>
            Public ReadOnly Property Giris As Form1
                Get
                    Return Form1
                End Get
            End Property
        End Class
    End Module

End Namespace

Partial Public Class Form1
    ''' <summary>The language chosen in this form, under the name the daily-totals screen reads.</summary>
    Friend ReadOnly Property TxtLang As C1.Win.C1List.C1Combo
        Get
            Return Lang
        End Get
    End Property
End Class
