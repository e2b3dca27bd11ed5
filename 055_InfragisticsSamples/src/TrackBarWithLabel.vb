' Bundles a track bar with a caption label and a value label in one user control. The range, step
' and value properties read and write the inner track bar directly, and Text is shown in the
' caption label. A change handler refreshes the value label and raises the control's own
' ValueChanged event, so hosts never need to touch the inner track bar.
Imports System.ComponentModel

<DefaultEvent("ValueChanged")> _
Partial Public Class TrackBarWithLabel
    Inherits UserControl

    Public Sub New()
        InitializeComponent()
        ' Fills the value label at construction, because otherwise it is only updated by the
        ' change handler; invariant culture keeps the number free of locale formatting.
        lblValue.Text = ultraTrackBar1.Value.ToString(Globalization.CultureInfo.InvariantCulture)
    End Sub

    <Browsable(True), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), EditorBrowsable(EditorBrowsableState.Always), Bindable(True)> _
    Public Overrides Property Text() As String
        Get
            Return lblText.Text
        End Get
        Set(value As String)
            lblText.Text = value

            ' Also stored in the base Text, so code reading Text through the base control sees the
            ' same caption.
            MyBase.Text = value
        End Set
    End Property

    Public Property MinValue() As Integer
        Get
            Return Me.ultraTrackBar1.MinValue
        End Get
        Set(value As Integer)
            Me.ultraTrackBar1.MinValue = value
        End Set
    End Property

    Public Property MaxValue() As Integer
        Get
            Return Me.ultraTrackBar1.MaxValue
        End Get
        Set(value As Integer)
            Me.ultraTrackBar1.MaxValue = value
        End Set
    End Property

    Public Property Value() As Integer
        Get
            Return Me.ultraTrackBar1.Value
        End Get
        Set(value As Integer)
            Me.ultraTrackBar1.Value = value
        End Set
    End Property

    Public Property LargeChange() As Integer
        Get
            Return Me.ultraTrackBar1.LargeChange
        End Get
        Set(value As Integer)
            Me.ultraTrackBar1.LargeChange = value
        End Set
    End Property

    Public Property SmallChange() As Integer
        Get
            Return Me.ultraTrackBar1.SmallChange
        End Get
        Set(value As Integer)
            Me.ultraTrackBar1.SmallChange = value
        End Set
    End Property

    Private Sub UltraTrackBar1ValueChanged(sender As Object, e As EventArgs)
        Me.lblValue.Text = ultraTrackBar1.Value.ToString(Globalization.CultureInfo.InvariantCulture)
        ' The sender is this control rather than the inner track bar, and the arguments carry no
        ' data, so handlers read Value instead.
        RaiseEvent ValueChanged(Me, EventArgs.Empty)
    End Sub

    Public Event ValueChanged As EventHandler

End Class
