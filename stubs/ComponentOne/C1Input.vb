' Stand-in for ComponentOne's C1.Win.C1Input controls: each is the nearest Windows Forms control
' with the members the program sets.

Namespace C1.Win.C1Input

    Public Enum VisualStyle
        Custom = 0
        System = 1
        Office2007Blue = 2
        Office2007Silver = 3
        Office2007Black = 4
        Office2010Blue = 5
        Office2010Silver = 6
        Office2010Black = 7
    End Enum

    Public Class C1Button
        Inherits Button

        ''' <summary>
        ''' VisualStyle is only stored in this stub; the real button draws itself in the chosen
        ''' style.
        ''' </summary>
        Public Property VisualStyle As VisualStyle
        Public Property VisualStyleBaseStyle As VisualStyle
    End Class

    Public Class C1Label
        Inherits Label
        Implements ISupportInitialize

        Public Property TextDetached As Boolean
        Public Property VisualStyleBaseStyle As VisualStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class C1PictureBox
        Inherits PictureBox
    End Class

End Namespace
