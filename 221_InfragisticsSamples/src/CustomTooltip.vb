''' <summary>
''' The tooltip shown over a country of the map: its name and its population.
''' </summary>
Friend Class CustomTooltip
    Inherits UserControl

    ''' <summary>
    ''' The name label sits above the population label, bold and auto-sized, inside the fixed 180 by
    ''' 48 tooltip.
    ''' </summary>
    Private ReadOnly lblCntryName As New Label() With {.AutoSize = True, .Location = New Point(6, 6), .Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold)}
    Private ReadOnly lblPopulation As New Label() With {.AutoSize = True, .Location = New Point(6, 26)}

    Public Sub New()
        Me.BackColor = Color.White
        Me.BorderStyle = BorderStyle.FixedSingle
        Me.Size = New Size(180, 48)
        Me.Controls.Add(Me.lblCntryName)
        Me.Controls.Add(Me.lblPopulation)
    End Sub

    Public Sub SetCntryName(ByVal name As String)
        Me.lblCntryName.Text = name
    End Sub

    Public Sub SetPopulation(ByVal population As String)
        ' The given population text is placed into the PopulationFormat resource string, so
        ' Population later returns the formatted text, not the value passed in.
        Me.lblPopulation.Text = String.Format(My.Resources.Resources.PopulationFormat, population)
    End Sub

    ''' <summary>
    ''' Reads back the label, so it is whatever SetCntryName last set.
    ''' </summary>
    Friend ReadOnly Property CntryName() As String
        Get
            Return Me.lblCntryName.Text
        End Get
    End Property

    Friend ReadOnly Property Population() As String
        Get
            Return Me.lblPopulation.Text
        End Get
    End Property
End Class
