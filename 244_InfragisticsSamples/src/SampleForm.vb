Public Class SampleForm
    Sub New()

        ' Calls ResourceManager.GetTheme() to provide a Stream of the resources from the resource library
        ' that has been embedded in the executable.
        Dim aStream As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)

        ' If the resource was found and a Stream obtained from the Resources library, then we
        ' can simply call StyleManager.Load( System.IO.Stream ) to load the theme.
        If aStream IsNot Nothing Then
            ' Loaded before InitializeComponent so the theme is already in place when the controls
            ' are created.
            Using aStream
                Infragistics.Win.AppStyling.StyleManager.Load(aStream)
            End Using
        End If

        ' This call is required by the Windows Form Designer.

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitializeForm()
    End Sub
    Sub InitializeForm()

        ' Sets the form caption
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

        ' Loads applicable forms images
        FormManager.LoadImagesFor(Me, Me.SplitterTop, Nothing, Nothing)

        ' Initialize sample info control
        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.CodeViewer
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath

        Me.btnToggleOrientation.Text = My.Resources.SamplesBrowser.strToggleOrientation
        Me.lblInvertScale.Text = My.Resources.SamplesBrowser.strIsScaleInverted


    End Sub

    Private Sub SampleForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Docking to Top below stretches the width, so only the height of 80 takes effect until
        ' the gauge is docked Left.
        Me.ultraLinearGauge1.Height = 80
        Me.ultraLinearGauge1.Width = 80

        Me.ultraLinearGauge1.Margin = New System.Windows.Forms.Padding(50)
        Me.ultraLinearGauge1.MinimumValue = 0
        Me.ultraLinearGauge1.MaximumValue = 100
        ' With a 0 to 100 scale, an interval of 25 puts labels at 0, 25, 50, 75 and 100.
        Me.ultraLinearGauge1.Interval = 25
        ' Zero leaves no minor ticks between the labelled ticks.
        Me.ultraLinearGauge1.MinorTickCount = 0
        Me.ultraLinearGauge1.Value = 85

        Me.ultraLinearGauge1.Dock = System.Windows.Forms.DockStyle.Top

        Dim rangeProjection1 As New Infragistics.Win.DataVisualization.LinearGraphRange()
        Dim rangeProjection2 As New Infragistics.Win.DataVisualization.LinearGraphRange()
        Dim rangeProjection3 As New Infragistics.Win.DataVisualization.LinearGraphRange()

        ' 
        ' rangeProjection1
        ' 
        rangeProjection1.Name = "range11"
        ' The three ranges meet at 33 and 70 and together span exactly 0 to 100, so keep them in
        ' step with MinimumValue and MaximumValue. The starting value of 85 falls in the third
        ' range.
        rangeProjection1.StartValue = 0
        rangeProjection1.EndValue = 33.0F
        ' 
        ' rangeProjection2
        ' 
        rangeProjection2.Name = "range12"
        rangeProjection2.StartValue = 33.0F
        rangeProjection2.EndValue = 70
        ' 
        ' rangeProjection3
        ' 
        rangeProjection3.Name = "range13"
        rangeProjection3.StartValue = 70
        rangeProjection3.EndValue = 100


        ' Based on the value, we will add a range to show the value of the pointer by changing its color.
        Me.ultraLinearGauge1.Ranges.Add(rangeProjection1)
        Me.ultraLinearGauge1.Ranges.Add(rangeProjection2)
        Me.ultraLinearGauge1.Ranges.Add(rangeProjection3)


    End Sub


    Private Sub btnToggleOrientation_Click(sender As System.Object, e As System.EventArgs) Handles btnToggleOrientation.Click
        ' Each branch sets only the extent across the docked edge, since docking stretches the
        ' other one.
        If Me.ultraLinearGauge1.Orientation = Infragistics.Win.DataVisualization.LinearScaleOrientation.Horizontal Then
            Me.ultraLinearGauge1.Orientation = Infragistics.Win.DataVisualization.LinearScaleOrientation.Vertical
            Me.ultraLinearGauge1.Dock = System.Windows.Forms.DockStyle.Left
            Me.ultraLinearGauge1.Width = 100

        Else
            Me.ultraLinearGauge1.Orientation = Infragistics.Win.DataVisualization.LinearScaleOrientation.Horizontal
            Me.ultraLinearGauge1.Dock = System.Windows.Forms.DockStyle.Top
            Me.ultraLinearGauge1.Height = 80
        End If
    End Sub

    Private Sub cbIsScaleInverted_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbIsScaleInverted.CheckedChanged
        Me.ultraLinearGauge1.IsScaleInverted = Me.cbIsScaleInverted.Checked

    End Sub
End Class
