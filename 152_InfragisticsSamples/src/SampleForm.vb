' Sets up a form showing a funnel chart bound to TestData, with a combo box and a check box that
' change how slices are drawn and whether they can be selected. The constructor loads a style
' library, builds the controls, then fills the caption and info panel from resources. The Load
' handler binds the chart and fills the combo, whose selection then drives the chart's slice
' display.
Imports Infragistics.Extension
Imports Infragistics.Win
Public Class SampleForm
    Private Sub SampleForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.UltraFunnelChart1.DataSource = New TestData()
        ' Value and inner label read the same property, so each slice is labelled with its own
        ' value.
        Me.UltraFunnelChart1.ValueMemberPath = "Value"
        Me.UltraFunnelChart1.InnerLabelMemberPath = "Value"
        Me.UltraFunnelChart1.InnerLabelVisibility = Infragistics.Portable.Components.UI.Visibility.Visible

        ' Once some slices are selected, the others are drawn at half opacity.
        Me.UltraFunnelChart1.UseUnselectedStyle = True
        Me.UltraFunnelChart1.UnselectedSliceStyle.Opacity = 0.5

        ' populate combo for chart funnel slice display
        Me.cmbFunnelSliceDisplay.DataSource = System.Enum.GetValues(GetType(Infragistics.Win.DataVisualization.FunnelSliceDisplay))
        ' Choosing the first entry starts the chart at the first FunnelSliceDisplay value through
        ' cmbFunnelSliceDisplay_ValueChanged.
        Me.cmbFunnelSliceDisplay.SelectedIndex = 0

    End Sub

#Region "UltraFunnelChart property changes"
    Private Sub cmbFunnelSliceDisplay_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFunnelSliceDisplay.ValueChanged
        ' The combo's items are the enum values themselves, so its Value casts straight back.
        Me.UltraFunnelChart1.FunnelSliceDisplay = DirectCast(Me.cmbFunnelSliceDisplay.Value, Infragistics.Win.DataVisualization.FunnelSliceDisplay)
    End Sub
#End Region

#Region "Allow slice selection"
    Private Sub chkAllowSliceSelection_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAllowSliceSelection.CheckedChanged
        Me.UltraFunnelChart1.AllowSliceSelection = Me.chkAllowSliceSelection.Checked
    End Sub
#End Region

#Region "Initialize Form"
    ''' <summary>
    ''' Initializes new instance of the SampleForm.
    ''' </summary>
    Public Sub New()
        ' The style is loaded before InitializeComponent so the controls are styled when created;
        ' without the resource, the default look remains.
        Using theme As System.IO.Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If (theme IsNot Nothing) Then
                Infragistics.Win.AppStyling.StyleManager.Load(theme)
            End If
        End Using
        Me.InitializeComponent()
        ' Must follow InitializeComponent, since it sets properties on designer-created controls.
        Me.InitializeForm()
    End Sub

    ''' <summary>
    ''' Initializes the Sample form.
    ''' </summary>
    Public Sub InitializeForm()
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

        'load the images
        System.Windows.Forms.FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)
        'Setup the sample info panel
        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath

    End Sub
#End Region

End Class
