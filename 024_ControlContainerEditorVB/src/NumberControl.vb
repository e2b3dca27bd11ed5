''' <summary>
''' Displays a nullable integer in a label, with up and down buttons that step it by one, and raises
''' ValueChanged when it is set. Every change goes through the Value setter. That setter drops
''' values outside -100 to 100, updates the label and fires the event. Text parses into Value and
''' reads back from it. OnResize places the buttons in a right-hand column and lets the label fill
''' the rest.
''' </summary>
Public Class NumberControl
    Const minValue As Integer = -100
    Const maxValue As Integer = 100

    Private Shared ReadOnly m_preferredSize As New System.Drawing.Size(86, 49)

    Private m_value As New Nullable(Of Integer)(1)
    Private m_buttonsVisible As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
        MyBase.OnResize(e)

        ' left is where the label stops. It is the buttons' x position, or the full width when
        ' they are hidden.
        Dim left As Integer
        If (m_buttonsVisible) Then
            Dim btnWidth As Integer = btnUp.Width
            ' For a height of 49, CInt rounds 24.5 to the even number 24. The down button then
            ' starts at y=25, one pixel below the up button.
            Dim btnHeight As Integer = CInt(Me.Height / 2)

            left = Me.Width - btnWidth
            btnUp.SetBounds(left, 0, btnWidth, btnHeight)
            btnDown.SetBounds(left, btnUp.Bounds.Bottom + 1, btnWidth, btnHeight)
        Else
            left = Me.Bounds.Width
        End If

        ' The label stops one pixel short of the buttons, or of the right edge.
        label1.SetBounds(0, 0, left - 1, Me.Height)

    End Sub

    ''' <summary>
    ''' proposedSize is ignored, so layouts always get 86 by 49.
    ''' </summary>
    Public Overrides Function GetPreferredSize(ByVal proposedSize As System.Drawing.Size) As System.Drawing.Size
        Return m_preferredSize
    End Function

    Public Overrides Property Text() As String
        Get
            ' Returns an empty string when the value is null.
            Return m_value.ToString()
        End Get

        Set(ByVal value As String)
            Dim i As Integer = 0
            If Integer.TryParse(value, i) Then
                Me.Value = i
            Else
                ' Text that does not parse clears the value, because null passes the range check.
                Me.Value = New Nullable(Of Integer)()
            End If
        End Set
    End Property


    Public Property ButtonsVisible() As Boolean
        Get
            Return m_buttonsVisible
        End Get
        Set(ByVal value As Boolean)
            m_buttonsVisible = value
            btnUp.Visible = m_buttonsVisible
            btnDown.Visible = m_buttonsVisible
        End Set
    End Property

    Public Property Value() As Nullable(Of Integer)
        Get
            Return m_value
        End Get
        Set(ByVal value As Nullable(Of Integer))

            ' An out-of-range value is ignored without any event. A value equal to the current one
            ' still raises ValueChanged.
            If (value.HasValue() AndAlso value.Value() > maxValue) OrElse (value.HasValue() AndAlso value.Value() < minValue) Then
                Return
            End If

            m_value = value
            RefreshLabel()
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Set
    End Property

    Private Sub RefreshLabel()
        label1.Text = m_value.ToString()
    End Sub

    Private Sub btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click, btnUp.Click
        ' A null value counts as 0, so a click gives 1 or -1. At 100, Up makes 101, which the
        ' setter rejects.
        Dim dir As Integer = CInt(IIf(sender Is btnUp, 1, -1))
        Dim val As Integer = Me.Value.GetValueOrDefault()
        Me.Value = New Nullable(Of Integer)(val + dir)
    End Sub

    Public Event ValueChanged As EventHandler
End Class
