' On load the form binds the chart to shared line-area data and sets a background image, and on
' each resize it keeps the chart square, placed below the expandable group box and centered
' horizontally.
Namespace Gallery.LineSpline
Public Partial Class LineScatterHybrid
	Inherits System.Windows.Forms.Form
	Public Sub New()
		InitializeComponent()
	End Sub

	Private Sub LineScatterHybrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.ultraChart1.Data.DataSource = Config.ChartDataSet.LineAreaData
		Me.ultraChart1.Data.DataBind()

		Me.ultraChart1.BackgroundImage = System.Drawing.Image.FromFile(Config.ImagePath & "/chart_gray_bg.jpg")
	End Sub

	Private Sub LineScatterHybrid_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
		Me.ultraChart1.Top = Me.ultraExpandableGroupBox1.Top + Me.ultraExpandableGroupBox1.Height + Config.TopMargin
		Me.ultraChart1.Height = Me.Height - (Me.ultraChart1.Top + Config.BottomMargin)
		' The width copies the height so the chart stays square.
		Me.ultraChart1.Width = Me.ultraChart1.Height
		' For example, a form 800 wide with a chart 500 wide gives a left edge of 150.
		Me.ultraChart1.Left = CInt(((Me.Width / 2) - (Me.ultraChart1.Width / 2)))
	End Sub

End Class
End Namespace
