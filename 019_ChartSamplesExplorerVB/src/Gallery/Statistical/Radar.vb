' Binds a radar chart to shared sample data over a gray background image, and on every resize
' keeps it square and horizontally centered below the expandable group box.
Imports Infragistics.UltraChart.Resources.Appearance
Imports System.Drawing

Namespace Gallery.Statistical
	Partial Public Class Radar
		Inherits System.Windows.Forms.Form
		Public Sub New()
			InitializeComponent()
		End Sub

		Private Sub Radar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
			Me.ultraChart1.Data.DataSource = Config.ChartDataSet.RadarData
			Me.ultraChart1.Data.DataBind()

			Me.ultraChart1.BackgroundImage = Image.FromFile(Config.ImagePath & "/chart_gray_bg.jpg")

		End Sub

		Private Sub Radar_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
			Me.ultraChart1.Top = Me.ultraExpandableGroupBox1.Top + Me.ultraExpandableGroupBox1.Height + Config.TopMargin
			Me.ultraChart1.Height = (Me.Height) - (Me.ultraChart1.Top + Config.BottomMargin)
			Me.ultraChart1.Width = Me.ultraChart1.Height
			' Centering uses the width just copied from the height: a form 800 wide with a chart
			' 500 wide gives Left 150.
			Me.ultraChart1.Left = CInt(((CDbl(Me.Width) / 2.0R)) - ((CDbl(Me.ultraChart1.Width) / 2.0R)))
		End Sub
	End Class
End Namespace
