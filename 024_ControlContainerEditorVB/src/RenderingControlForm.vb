' Shows a grid whose Temperature column draws each cell as a linear gauge instead of plain text.
' The form's InitializeLayout handler sets the grid's look and attaches a TemperatureGaugeRenderer
' built around ultraGauge1 to that column. It then sets localized captions and auto-sizes the
' columns. The renderer hands the gauge to ControlContainerEditor as its rendering control and
' routes each cell value to the first bar marker on the first scale of the first gauge, so the
' gauge must already have that layout before the grid initializes.
Imports Infragistics.Win.UltraWinGrid

Public Partial Class RenderingControlForm
    Inherits Form
    Public Sub New()
        InitializeComponent()
    End Sub


    Private Sub ultraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles ultraGrid1.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        e.Layout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        e.Layout.Override.CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle

        Dim TemperatureRenderer As New TemperatureGaugeRenderer(ultraGauge1)
        ' Band 0 must have columns named "Temperature" and "Day", otherwise these indexers fail
        ' when the layout is initialized.
        e.Layout.Bands(0).Columns("Temperature").Editor = TemperatureRenderer

        e.Layout.Bands(0).Columns("Temperature").Header.Caption = My.Resources.Temperature
        e.Layout.Bands(0).Columns("Day").Header.Caption = My.Resources.Day

        ' Runs after the captions are set, so the sizing works from the final header text.
        e.Layout.Bands(0).PerformAutoResizeColumns(False, PerformAutoSizeType.VisibleRows)
    End Sub
End Class

Public Class TemperatureGaugeRenderer
    Inherits Infragistics.Win.ControlContainerEditor
    Private gauge As Infragistics.Win.UltraWinGauge.UltraGauge
    Private marker As Infragistics.UltraGauge.Resources.LinearGaugeBarMarker
    ''' <summary>
    ''' The base editor sets this to a cell's value before drawing that cell and reads it back
    ''' afterwards, so the marker position shows each row's temperature in turn.
    ''' </summary>
    Protected Overrides Property RendererValue() As Object
        Get
            Return marker.Value
        End Get
        Set(ByVal value As Object)
            marker.Value = value
        End Set
    End Property

    Public Sub New(ByVal gauge As Infragistics.Win.UltraWinGauge.UltraGauge)
        Me.gauge = gauge
        ' Only the gauge given here is used to draw the cells, and it is shared by every row of
        ' the column.
        MyBase.RenderingControl = gauge
        ' The casts assume the first gauge is a LinearGauge and its first scale's first marker is
        ' a LinearGaugeBarMarker; any other setup throws InvalidCastException here.
        Dim scale As Infragistics.UltraGauge.Resources.LinearGaugeScale = (CType(gauge.Gauges(0), Infragistics.UltraGauge.Resources.LinearGauge)).Scales(0)
        marker = CType(scale.Markers(0), Infragistics.UltraGauge.Resources.LinearGaugeBarMarker)
    End Sub
End Class
