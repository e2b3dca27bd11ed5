Public Class SampleForm

#Region "Constructor"

    ''' <summary>
    ''' Initializes a new instance of the <see cref="SampleForm"/> class.
    ''' </summary>
    Public Sub New()

        Dim stream As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
        ' The theme is optional, and the default styling stays when it is missing.
        If stream IsNot Nothing Then
            Infragistics.Win.AppStyling.StyleManager.Load(stream)
            stream.Dispose()
        End If

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitializeForm()

    End Sub

    Public Sub InitializeForm()

        ' this sets the sample title in the about box.
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

        ' this sets the sampleInfo control images in case they 
        ' have been changed through the UltraFormManager.LoadImagesFor method
        Windows.Forms.FormManager.LoadImagesFor(Me,
            Me.SplitterTop,
            Me.SplitterRight,
            Nothing)

        ' set localized sample info text
        'Gets text in the local language of the Windows machine
        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath

        ' Labels are multiline, so they wrap at the tree width and must follow it on resize.
        treeData.Override.MaxLabelWidth = treeData.Width
        AddHandler treeData.SizeChanged, Sub(sender As Object, args As EventArgs)
                                             treeData.Override.MaxLabelWidth = treeData.Width
                                         End Sub

    End Sub

#End Region '' Constructor

#Region "Handlers"

    ''' <summary>
    ''' Handles the Load event of the SampleForm control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs" /> instance containing the event data.</param>
    Private Sub SampleForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Cleared before the combo is bound so that any ValueChanged raised while loading takes
        ' the manual branch.
        Barcode.UseMinimumErrorCorrectionLevel = False
        cboErrorCorrectionLevel.DataSource = [Enum].GetValues(GetType(Controls.Barcodes.Pdf417ErrorCorrectionLevel))
        ' Activating the first node raises AfterActivate, which loads its text into the barcode.
        ' This needs the tree to hold at least one node.
        treeData.ActiveNode = treeData.Nodes(0)
        ' Setting Checked raises CheckedChanged, which pushes the same flag back to the barcode
        ' and syncs the combo.
        cbUseMinimumErrorCorrection.Checked = Barcode.UseMinimumErrorCorrectionLevel
        cboErrorCorrectionLevel.Value = Barcode.ErrorCorrectionLevel
    End Sub

    ''' <summary>
    ''' Handles the AfterActivate event of the treeData control.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e">The event data.</param>
    Private Sub treeData_AfterActivate(sender As Object, e As Win.UltraWinTree.NodeEventArgs) Handles treeData.AfterActivate
        If treeData.ActiveNode IsNot Nothing Then
            Barcode.Data = treeData.ActiveNode.Text
        End If
    End Sub

    Private Sub cboErrorCorrectionLevel_ValueChanged(sender As Object, e As EventArgs) Handles cboErrorCorrectionLevel.ValueChanged
        Dim nextValue As Controls.Barcodes.Pdf417ErrorCorrectionLevel = CInt(cboErrorCorrectionLevel.Value)

        ' In auto mode the level may only rise. A lower pick is undone by resetting the combo to
        ' the current level, which raises ValueChanged again and takes the else branch.
        If Barcode.UseMinimumErrorCorrectionLevel Then '--AUTO
            Dim curValue As Controls.Barcodes.Pdf417ErrorCorrectionLevel = Barcode.ErrorCorrectionLevel
            If curValue < nextValue Then
                Barcode.ErrorCorrectionLevel = nextValue
            Else
                cboErrorCorrectionLevel.Value = curValue
            End If
        Else 'Manual
            Barcode.ErrorCorrectionLevel = nextValue ' SET NEW VALUE
        End If
        Barcode.Refresh()
    End Sub
    Private Sub cbUseMinimumErrorCorrection_CheckedChanged(sender As Object, e As EventArgs) Handles cbUseMinimumErrorCorrection.CheckedChanged
        Barcode.UseMinimumErrorCorrectionLevel = cbUseMinimumErrorCorrection.Checked
        ' Show the level the barcode holds after the mode change.
        cboErrorCorrectionLevel.Value = Barcode.ErrorCorrectionLevel
    End Sub
#End Region '' Handlers

End Class
