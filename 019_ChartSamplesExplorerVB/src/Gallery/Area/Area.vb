Namespace Gallery.Area
	''' <summary>
	''' This sample demonstrates an Area Chart.  The Area Chart visual is a conventional representation of data.  It is typically used to show the change in data over a period of time.
	''' </summary>
	Public Class Area

	Public Sub New()
		MyBase.New()

		'
		' Required for Windows Form Designer support
		'
		InitializeComponent()

	End Sub

	   ''' <summary>
	   ''' Load event handler.  Sets up the sample.
	   ''' </summary>
	   ''' <param name="sender">The object invoking the event handler</param>
	   ''' <param name="e">The parameters used by the sample</param>
	   Private Sub Area_Load(sender As Object, e As EventArgs) Handles MyBase.Load

		  'The Area Chart shows a Data Set inside the chart

		  ' The DataSource is populated with information from a DataSource object created in the Config file. 
		  ultraChart1.Data.DataSource = Config.ChartDataSet.LineAreaData

		  ' To bind directly to a DataSource 
		  ' Be sure to call DataBind() to assign the DataSource to your UltraChart.
		  ultraChart1.Data.DataBind()

		  ' Image.FromFile throws if the file is missing.
		  ultraChart1.BackgroundImage = Image.FromFile(Config.ImagePath & "/chart_gray_bg.jpg")

	   End Sub


	   ''' <summary>
	   ''' Resize event handler.  Resets the position of the UltraChart on resize.
	   ''' </summary>
	   ''' <param name="sender">The object invoking the event handler</param>
	   ''' <param name="e">The parameters used by the sample</param>
	   Private Sub Area_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
		  ultraChart1.Top = ultraExpandableGroupBox1.Top + ultraExpandableGroupBox1.Height + Config.TopMargin
		  ' Depends on the Top just set, so it must come after it.
		  ultraChart1.Height = Me.Height - (ultraChart1.Top + Config.BottomMargin)
		  ' Width copies Height to keep the chart square, whatever the form width, so on a narrow
		  ' form Left can go negative.
		  ultraChart1.Width = ultraChart1.Height
		  ' Uses the new Width, so it must follow the line above. Example: form width 801, chart
		  ' 500 gives 400.5 - 250 = 150.5, which CInt rounds to the even 150.
		  ultraChart1.Left = CInt(Me.Width / 2 - ultraChart1.Width / 2)
	   End Sub

	End Class
End Namespace
