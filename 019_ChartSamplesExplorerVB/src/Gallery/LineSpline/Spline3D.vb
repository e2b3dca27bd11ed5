' Shows a chart of the 3D line-area data set on a gray background image, and keeps it laid out as
' the form resizes. On each resize the chart sits below the expandable group box, fills the
' remaining height, stays square and is centered horizontally.
Namespace Gallery.LineSpline
    ''' <summary>
    ''' Summary description for Spline3D.
    ''' </summary>
    Partial Public Class Spline3D
        Inherits System.Windows.Forms.Form

        Public Sub New()
            '
            ' Required for Windows Form Designer support
            '
            InitializeComponent()
        End Sub

#Region " Line_Load "

        Private Sub Line_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            ' The data source is assigned before DataBind, which binds to it.
            Me.ultraChart1.Data.DataSource = Config.ChartDataSet._3DLineAreaData
            Me.ultraChart1.Data.DataBind()
            Me.ultraChart1.BackgroundImage = Image.FromFile(Config.ImagePath + "/chart_gray_bg.jpg")
        End Sub

#End Region ' Line_Load

#Region " Line_Resize"

        Private Sub Line_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
            Me.ultraChart1.Top = Me.ultraExpandableGroupBox1.Top + _
            Me.ultraExpandableGroupBox1.Height + _
            Config.TopMargin

            ' Top is set first because the height is computed from it.
            Me.ultraChart1.Height = Me.Height - (Me.ultraChart1.Top + Config.BottomMargin)

            Me.ultraChart1.Width = Me.ultraChart1.Height

            ' For example, a form 800 wide with a 400-wide chart gives Left 200.
            Me.ultraChart1.Left = CInt((Me.Width / 2) - (Me.ultraChart1.Width / 2))
        End Sub

#End Region ' Line_Resize
    End Class
End Namespace
