' Stand-in for ComponentOne's C1.Win.C1InputPanel: a panel that lays out its items one after the
' other; each item is a plain Windows Forms control (label, radio button, check box, progress bar).

Namespace C1.Win.C1InputPanel

    Public MustInherit Class InputComponent
        Inherits Component

        Friend MustOverride ReadOnly Property Control As Control
        Public Property InputPanel As C1InputPanel

        Public Property Name As String
            Get
                Return Control.Name
            End Get
            Set(ByVal value As String)
                Control.Name = value
            End Set
        End Property

        Public Property Text As String
            Get
                Return Control.Text
            End Get
            Set(ByVal value As String)
                Control.Text = value
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return Control.Width
            End Get
            Set(ByVal value As Integer)
                Control.Width = value
            End Set
        End Property
    End Class

    Public Class InputGroupHeader
        Inherits InputComponent
        ''' <summary>
        ''' Each item here is a real Windows Forms control added to the panel. The real input panel
        ''' draws its items itself instead of hosting one control per item.
        ''' </summary>
        Private ReadOnly lbl As New Label With {.AutoSize = True, .Font = New Font(System.Windows.Forms.Control.DefaultFont, FontStyle.Bold)}
        Friend Overrides ReadOnly Property Control As Control
            Get
                Return lbl
            End Get
        End Property
    End Class

    Public Class InputLabel
        Inherits InputComponent
        Private ReadOnly lbl As New Label With {.AutoSize = False}
        Friend Overrides ReadOnly Property Control As Control
            Get
                Return lbl
            End Get
        End Property
    End Class

    Public Class InputRadioButton
        Inherits InputComponent
        Private ReadOnly rb As New RadioButton With {.AutoSize = True}
        Friend Overrides ReadOnly Property Control As Control
            Get
                Return rb
            End Get
        End Property
        Public Property Checked As Boolean
            Get
                Return rb.Checked
            End Get
            Set(ByVal value As Boolean)
                rb.Checked = value
            End Set
        End Property
    End Class

    Public Class InputCheckBox
        Inherits InputComponent
        Private ReadOnly cb As New CheckBox With {.AutoSize = True}
        Friend Overrides ReadOnly Property Control As Control
            Get
                Return cb
            End Get
        End Property
        Public Property CheckState As CheckState
            Get
                Return cb.CheckState
            End Get
            Set(ByVal value As CheckState)
                cb.CheckState = value
            End Set
        End Property
    End Class

    Public Class InputProgressBar
        Inherits InputComponent
        ''' <summary>
        ''' The range is fixed at 0 to 100 in this stub, and no Minimum or Maximum can be set; the
        ''' real progress bar item has settable Minimum and Maximum.
        ''' </summary>
        Private ReadOnly pb As New ProgressBar With {.Minimum = 0, .Maximum = 100}
        Friend Overrides ReadOnly Property Control As Control
            Get
                Return pb
            End Get
        End Property
        Public Property Value As Integer
            Get
                Return pb.Value
            End Get
            Set(ByVal value As Integer)
                pb.Value = value
            End Set
        End Property
    End Class

    Public Class InputComponentCollection
        Inherits List(Of InputComponent)
        Private ReadOnly Panel As C1InputPanel

        Friend Sub New(ByVal panel As C1InputPanel)
            Me.Panel = panel
        End Sub

        Public Overloads Sub Add(ByVal item As InputComponent)
            MyBase.Add(item)
            item.InputPanel = Panel
            Panel.Controls.Add(item.Control)
            If Not TypeOf item Is InputLabel AndAlso Not TypeOf item Is InputProgressBar Then Panel.SetFlowBreak(item.Control, True)
        End Sub
    End Class

    Public Class C1InputPanel
        Inherits FlowLayoutPanel
        Implements ISupportInitialize

        Public ReadOnly Property Items As InputComponentCollection

        Public Sub New()
            Items = New InputComponentCollection(Me)
            BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
