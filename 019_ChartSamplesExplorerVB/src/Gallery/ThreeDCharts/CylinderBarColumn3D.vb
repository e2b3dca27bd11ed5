Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Shared.Events
Imports Infragistics.UltraChart.Data.Series

Namespace Gallery.ThreeDCharts

''' <summary>
''' The Bar charts present data with rectangular bars with lengths proportional to the values which they represent. 
''' Bar charts are used to show how a data series ranks relative to other series and to show relationship 
''' among data series. They can be used to show taxonomic relationship 
''' </summary>
Public Class CylinderBarColumn3D 
	Inherits System.Windows.Forms.Form

    Public Sub New()

        '
        ' Required for Windows Form Designer support
        '
        InitializeComponent()

    End Sub

	Private Sub Bar3D_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		ultraChart1.Data.DataSource = Config.ChartDataSet.BarColumnData
		ultraChart1.Data.DataBind()
		' Image.FromFile throws if the file is missing, and the second chart then stays unbound.
		ultraChart1.BackgroundImage = System.Drawing.Image.FromFile((Config.ImagePath & "/chart_gray_bg.jpg"))
		ultraChart2.Data.DataSource = Config.ChartDataSet.BarColumnData
		ultraChart2.Data.DataBind()
		ultraChart2.BackgroundImage = System.Drawing.Image.FromFile((Config.ImagePath & "/chart_gray_bg.jpg"))
	End Sub

	Private Sub CylinderBarColumn3D_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
		' Each chart gets half the form width minus both margins and is kept square. For example,
		' with Width 800 and margins of 10 and 10, 800/2 - 20 = 380.
		Dim ChartSize As Integer = CInt(Me.ClientSize.Width / 2 - Config.LeftMargin - Config.RightMargin)

		ultraChart1.Left = Config.LeftMargin
		ultraChart1.Width = ChartSize
		ultraChart1.Height = ChartSize

		' Both margins form the gap between the charts, so with the numbers above the second chart
		' starts at 10 + 380 + 20 = 410.
		ultraChart2.Left = Config.LeftMargin + ChartSize + Config.LeftMargin + Config.RightMargin
		ultraChart2.Width = ChartSize
		ultraChart2.Height = ChartSize
	End Sub
End Class

End Namespace
