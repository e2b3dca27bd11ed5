' Shows two 3D stacked bar/column charts side by side that share one colour palette, one data
' table and one background image. Loading binds both charts and loads the image once; resizing
' keeps them square and splits the width between them; closing detaches the image from both charts
' before disposing it.
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.Win.Misc

Namespace Gallery.ThreeDCharts
    Partial Public Class StackedBarColumn3D
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Owned by the form and shared by both charts, so it is disposed only once, on close.
        ''' </summary>
        Private chartBackgroundImage As System.Drawing.Image

        Public Sub New()

            InitializeComponent()
        End Sub

        Private Sub Bar3D_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            Me.ultraChart1.ColorModel.CustomPalette = New Color() {Color.FromArgb(108, 162, 36), Color.FromArgb(7, 108, 176), Color.FromArgb(215, 0, 5), Color.FromArgb(243, 204, 3), Color.FromArgb(252, 122, 10)}
            Me.ultraChart1.Data.DataSource = Config.ChartDataSet.BarColumnData
            Me.ultraChart1.Data.DataBind()
            ' Loaded a single time and then assigned to both charts.
            chartBackgroundImage = System.Drawing.Image.FromFile(Config.ImagePath & "/chart_gray_bg.jpg")
            Me.ultraChart1.BackgroundImage = chartBackgroundImage

            Me.ultraChart2.ColorModel.CustomPalette = New Color() {Color.FromArgb(108, 162, 36), Color.FromArgb(7, 108, 176), Color.FromArgb(215, 0, 5), Color.FromArgb(243, 204, 3), Color.FromArgb(252, 122, 10)}
            Me.ultraChart2.Data.DataSource = Config.ChartDataSet.BarColumnData
            Me.ultraChart2.Data.DataBind()
            Me.ultraChart2.BackgroundImage = chartBackgroundImage
        End Sub

        Private Sub StackedBarColumn3D_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
            ' Both charts are detached first so neither keeps a reference to the disposed image.
            Me.ultraChart1.BackgroundImage = Nothing
            Me.ultraChart2.BackgroundImage = Nothing
            If chartBackgroundImage IsNot Nothing Then
                chartBackgroundImage.Dispose()
                chartBackgroundImage = Nothing
            End If
        End Sub

        Private Sub StackedBarColumn3D_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
            ' With a client width of 800 and margins of 10 and 10, width is 400 - 20 = 380, so
            ' ultraChart2 starts at 10 + 380 + 20 = 410.
            Dim width As Integer = CInt(Me.ClientSize.Width / 2 - Config.LeftMargin - Config.RightMargin)
            Me.ultraChart1.Left = Config.LeftMargin
            Me.ultraChart1.Width = width
            Me.ultraChart1.Height = width
            Me.ultraChart2.Left = Config.LeftMargin + width + Config.LeftMargin + Config.RightMargin
            Me.ultraChart2.Width = width
            Me.ultraChart2.Height = width
        End Sub
    End Class
End Namespace
