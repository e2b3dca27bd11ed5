' Lets the user show or hide four data series of a composite chart with check boxes. Each handler
' looks up one series by its fixed position in the composite chart's series collection, sets that
' series's Visible flag from the box's state, and then invalidates the chart layers so the chart
' is drawn again. The handlers share only the chart, and they rely on the collection holding its
' series in the order the boxes expect.
Imports Infragistics.UltraChart.Core
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Data.Series
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Resources.Appearance

Namespace Composite
''' <summary>
''' Summary description for DataSeriesVisibility.
''' </summary>
Partial Public Class DataSeriesVisibility
    Inherits System.Windows.Forms.Form


    Private Sub chkSeriesA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSeriesA.CheckedChanged
        ' Series A is bound by position, so reordering or removing series in the collection
        ' changes which series this box controls.
        Dim oSeriesBase As Infragistics.UltraChart.Data.Series.SeriesBase = ultraChart1.CompositeChart.Series(0)
        If Me.chkSeriesA.Checked Then
            oSeriesBase.Visible = True
            ' The layers are invalidated in both branches, right after the flag changes, so the
            ' chart is drawn again with the new visibility.
            Me.ultraChart1.InvalidateLayers()
        Else
            oSeriesBase.Visible = False
            Me.ultraChart1.InvalidateLayers()
        End If

    End Sub

    Private Sub chkSeriesB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSeriesB.CheckedChanged
        Dim oSeriesBase As Infragistics.UltraChart.Data.Series.SeriesBase = ultraChart1.CompositeChart.Series(1)
        If Me.chkSeriesB.Checked Then
            oSeriesBase.Visible = True
            Me.ultraChart1.InvalidateLayers()
        Else
            oSeriesBase.Visible = False
            Me.ultraChart1.InvalidateLayers()
        End If

    End Sub

    Private Sub chkSeriesC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSeriesC.CheckedChanged
        Dim oSeriesBase As Infragistics.UltraChart.Data.Series.SeriesBase = ultraChart1.CompositeChart.Series(2)
        If Me.chkSeriesC.Checked Then
            oSeriesBase.Visible = True
            Me.ultraChart1.InvalidateLayers()
        Else
            oSeriesBase.Visible = False
            Me.ultraChart1.InvalidateLayers()
        End If
    End Sub

    Private Sub chkSeriesD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSeriesD.CheckedChanged
        ' Index 3 is the highest index used, so the collection needs at least four series before
        ' any box is toggled.
        Dim oSeriesBase As Infragistics.UltraChart.Data.Series.SeriesBase = ultraChart1.CompositeChart.Series(3)
        If Me.chkSeriesD.Checked Then
            oSeriesBase.Visible = True
            Me.ultraChart1.InvalidateLayers()
        Else
            oSeriesBase.Visible = False
            Me.ultraChart1.InvalidateLayers()
        End If
    End Sub


End Class
End Namespace
