' Gives two side-by-side charts identical setup: on load each gets the same five-color palette,
' the same bound data source and the same gray background image, and on every resize both are
' sized as equal squares splitting the form's client width.
Imports System
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Core
Imports Infragistics.UltraChart.Core.Layers


Namespace Gallery.ThreeDCharts
	Partial Public Class StackedCylinderBarColumn3D
		Public Sub New()
			'
			' Required for Windows Form Designer support
			'
			InitializeComponent()
		End Sub

		Private Sub Bar3D_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
			Me.ultraChart1.ColorModel.CustomPalette = New Color() {Color.FromArgb(108, 162, 36), Color.FromArgb(7, 108, 176), Color.FromArgb(215, 0, 5), Color.FromArgb(243, 204, 3), Color.FromArgb(252, 122, 10)}
			Me.ultraChart1.Data.DataSource = Config.ChartDataSet.BarColumnData
			Me.ultraChart1.Data.DataBind()
			' Image.FromFile throws if the file under the configured image path is missing, so the
			' load handler stops here.
			Me.ultraChart1.BackgroundImage = Image.FromFile(Config.ImagePath + "/chart_gray_bg.jpg")
			Me.ultraChart2.ColorModel.CustomPalette = New Color() {Color.FromArgb(108, 162, 36), Color.FromArgb(7, 108, 176), Color.FromArgb(215, 0, 5), Color.FromArgb(243, 204, 3), Color.FromArgb(252, 122, 10)}
			Me.ultraChart2.Data.DataSource = Config.ChartDataSet.BarColumnData
			Me.ultraChart2.Data.DataBind()
			Me.ultraChart2.BackgroundImage = Image.FromFile(Config.ImagePath + "/chart_gray_bg.jpg")
		End Sub

		Private Sub StackedCylinderBarColumn3D_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
			' Each chart gets half the client width minus both margins, and its height is set to
			' match so it stays square; with width 800 and margins of 10, this gives 380.
			Dim ChartWidth As Integer = CInt(Me.ClientSize.Width / 2 - Config.LeftMargin - Config.RightMargin)
			Me.ultraChart1.Left = Config.LeftMargin
			Me.ultraChart1.Width = ChartWidth
			Me.ultraChart1.Height = ChartWidth

			' Second chart starts after the first chart's margins and width plus its own left
			' margin: 10 + 380 + 10 + 10 = 410.
			Me.ultraChart2.Left = Config.LeftMargin + ChartWidth + Config.LeftMargin + Config.RightMargin
			Me.ultraChart2.Width = ChartWidth
			Me.ultraChart2.Height = ChartWidth
		End Sub
	End Class
End Namespace
