Imports Infragistics.UltraChart.Core
Imports Infragistics.UltraChart.Resources
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Shared.Events

Namespace Gallery.ThreeDCharts
Public Class BarColumn3D
    Inherits System.Windows.Forms.Form

    Private chartBackgroundImage As System.Drawing.Image

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization code after InitializeComponent call
    End Sub

    ' '' Changes from Standard Chart Type should be applied to both charts in the group: '' '' 
    Private Sub Bar3D_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ultraChart1.Data.DataSource = Config.ChartDataSet.BarColumnData
        Me.ultraChart1.Data.DataBind()

        ' FromFile throws if the image is missing under Config.ImagePath, and it keeps the file
        ' open for as long as the Image lives.
        chartBackgroundImage = System.Drawing.Image.FromFile((Config.ImagePath + "/chart_gray_bg.jpg"))
        ultraChart1.BackgroundImage = chartBackgroundImage

        Me.ultraChart2.Data.DataSource = Config.ChartDataSet.BarColumnData
        Me.ultraChart2.Data.DataBind()

        ultraChart2.BackgroundImage = chartBackgroundImage
    End Sub

    Private Sub BarColumn3D_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ultraChart1.BackgroundImage = Nothing
        ultraChart2.BackgroundImage = Nothing
        If chartBackgroundImage IsNot Nothing Then
            chartBackgroundImage.Dispose()
            chartBackgroundImage = Nothing
        End If
    End Sub


#Region "Layout Logic (no need to alter)"
    Private Sub BarColumn3D_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        'set the groups of two charts so they fill the client area with margins on all sides. 

        '2 groups plus 3 margins horizontally; 1 group plus 2 margins vertically. 
        Dim size As Integer

        ' "/" divides as Double and the result is rounded into the Integer, so Width 801 with
        ' margins of 10 gives 400.5 - 20 = 380.5, stored as 380.
        size = Me.ClientSize.Width / 2 - Config.LeftMargin - Config.RightMargin

        ' '' ***NOTE: ChartType group margins are only for visual spacing ''*** 
        '                                                                  '' 
        'first chart                                                        '' 
        ultraChart1.Left = Config.LeftMargin
        ultraChart1.Width = size
        ' Height equals width, so each chart stays square; its top is left as the designer set it.
        ultraChart1.Height = size

        '2nd chart 
        ultraChart2.Left = Config.LeftMargin + size + Config.LeftMargin + Config.RightMargin
        ultraChart2.Width = size
        ultraChart2.Height = size
    End Sub

#End Region

    Private Sub ultraChart2_ChartDataClicked(ByVal sender As System.Object, ByVal e As ChartDataEventArgs) Handles ultraChart2.ChartDataClicked
    End Sub
End Class
End Namespace
