' A Windows Forms sample window that applies a style library, binds a category chart to an
' EnergyUse data source, and lets a combo box and two check boxes drive the chart's crosshair
' settings. The constructor loads the style before the controls are built. The Load handler sets
' the chart's crosshair values first and then copies them into the editors, so the editors start
' out matching the chart. After that, each editor's change handler writes its value back to the
' chart.
Imports Infragistics.Win.DataVisualization

Public Class SampleForm

#Region "Initialization"

    Public Sub New()
        ' The style library is loaded before InitializeComponent creates the controls. If no theme
        ' stream is returned, this step is skipped.
        Using s As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)

            If s IsNot Nothing Then Win.AppStyling.StyleManager.Load(s)
        End Using

        InitializeComponent()
        InitializeForm()
    End Sub

    Public Sub InitializeForm()
        UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

        FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)
        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
    End Sub

#End Region ' Initialization

#Region "Form Events"

    Private Sub SampleForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim dataSource = New EnergyUse

        Me.ultraCategoryChart1.DataSource = dataSource

        ' The combo lists every CrosshairsDisplayMode value, so its Value can be cast straight
        ' back to the enum in the ValueChanged handler.
        Me.cboCrosshair.DataSource = [Enum].GetValues(GetType(CrosshairsDisplayMode))
        Me.ultraCategoryChart1.CrosshairsDisplayMode = CrosshairsDisplayMode.Horizontal
        Me.ultraCategoryChart1.CrosshairsSnapToData = True
        Me.ultraCategoryChart1.CrosshairsAnnotationEnabled = True
        ' Assigning these editor values can raise their change handlers, which only write the same
        ' settings back to the chart.
        Me.cboCrosshair.Value = Me.ultraCategoryChart1.CrosshairsDisplayMode
        Me.chkSnapCrosshair.Checked = Me.ultraCategoryChart1.CrosshairsSnapToData
        Me.chkCrosshairAnnotation.Checked = Me.ultraCategoryChart1.CrosshairsAnnotationEnabled
    End Sub


#End Region

#Region "Control Events Handlers"

    Private Sub cboCrosshair_ValueChanged(sender As Object, e As EventArgs) Handles cboCrosshair.ValueChanged
        ' DirectCast of a null sender gives Nothing, which the check below skips.
        Dim oCombo = DirectCast(sender, Win.UltraWinEditors.UltraComboEditor)
        If (oCombo IsNot Nothing) Then
            Me.ultraCategoryChart1.CrosshairsDisplayMode = CType(oCombo.Value, CrosshairsDisplayMode)
        End If
    End Sub

    Private Sub chkSnapCrosshair_CheckedChanged(sender As Object, e As EventArgs) Handles chkSnapCrosshair.CheckedChanged
        Dim oCheck = DirectCast(sender, Win.UltraWinEditors.UltraCheckEditor)
        If (oCheck IsNot Nothing) Then
            Me.ultraCategoryChart1.CrosshairsSnapToData = oCheck.Checked
        End If
    End Sub

    Private Sub chkCrosshairAnnotation_CheckedChanged(sender As Object, e As EventArgs) Handles chkCrosshairAnnotation.CheckedChanged
        Dim oCheck = DirectCast(sender, Win.UltraWinEditors.UltraCheckEditor)
        If (oCheck IsNot Nothing) Then
            Me.ultraCategoryChart1.CrosshairsAnnotationEnabled = oCheck.Checked
        End If

    End Sub

#End Region

End Class
