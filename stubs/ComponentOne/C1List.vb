' Stand-in for ComponentOne's C1.Win.C1List.C1Combo: a Windows Forms ComboBox filled with AddItem,
' raising RowChange when another row is chosen.

Namespace C1.Win.C1List

    Public Enum DataModeEnum
        Normal = 0
        AddItem = 1
    End Enum

    Public Enum LineStyleEnum
        None = 0
        [Single] = 1
    End Enum

    Public Enum VisualStyle
        Custom = 0
        System = 1
        Office2007Blue = 2
        Office2007Silver = 3
        Office2007Black = 4
    End Enum

    Public Class RowDividerStyle
        Public Property Style As LineStyleEnum
    End Class

    Public Class C1Combo
        Inherits ComboBox
        Implements ISupportInitialize

        Public Event RowChange As EventHandler

        Public Property AddItemSeparator As Char = ";"c
        ''' <summary>
        ''' Caption and the other display settings are only stored in this stub and change nothing
        ''' on screen; the real combo draws them.
        ''' </summary>
        Public Property Caption As String = ""
        Public Property CaptionHeight As Integer
        Public Property CaptionVisible As Boolean = True
        Public Property CharacterCasing As CharacterCasing
        Public Property ColumnCaptionHeight As Integer
        Public Property ColumnFooterHeight As Integer
        Public Property ContentHeight As Integer
        Public Property DeadAreaBackColor As Color
        Public Property EditorBackColor As Color
        Public Property EditorFont As Font
        Public Property EditorForeColor As Color
        Public Property EditorHeight As Integer
        Public ReadOnly Property Images As New List(Of Image)
        Public Property MatchEntryTimeout As Long
        Public Shadows Property MaxDropDownItems As Short
        Public Property MouseCursor As Cursor
        Public ReadOnly Property RowDivider As New RowDividerStyle
        Public Property RowSubDividerColor As Color
        Public Property VisualStyle As VisualStyle
        Public Property PropBag As String
        Public Property DataMode As DataModeEnum
        Public Property AutoCompletion As Boolean
        Public Property ColumnHeaders As Boolean

        Public Sub ClearItems()
            Items.Clear()
        End Sub

        ''' <summary>
        ''' In this stub the whole string becomes one entry; the real combo splits it at
        ''' AddItemSeparator into the columns of the row.
        ''' </summary>
        Public Sub AddItem(ByVal item As String)
            Items.Add(item)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent RowChange(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
