' A form that shows a barcode driven by user choices: the active tree node's text becomes the
' barcode data, and three combo boxes set its mode, country code and postal code. The constructor
' loads a style theme before InitializeComponent builds the controls, and then InitializeForm sets
' captions and tree label sizing. On load, the first node is made active and each combo gets its
' starting value. Each combo handler copies its value into Barcode and calls Refresh.
Imports Infragistics.Extension
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinTree

Public Class SampleForm

#Region "Form Setup"

    Public Sub New()
        ' A missing theme resource yields Nothing, which is skipped, so the form keeps its default
        ' look.
        Using styleStream As System.IO.Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If styleStream IsNot Nothing Then Win.AppStyling.StyleManager.Load(styleStream)
        End Using
        InitializeComponent()
        InitializeForm()
    End Sub

    Public Sub InitializeForm()
        UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle
        Me.LoadImagesFor(SplitterTop, SplitterRight, Nothing)
        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
        ' The label width is set once here and again on every resize, so labels never exceed the
        ' tree's current width.
        treeData.Override.MaxLabelWidth = treeData.Width
        AddHandler treeData.SizeChanged, Sub(sender As Object, args As EventArgs) treeData.Override.MaxLabelWidth = treeData.Width
    End Sub

#End Region 'Form Setup

#Region "Form Load"

    Private Sub SampleForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Initialize Selected Node in Treeview
        treeData.ActiveNode = treeData.Nodes(0)
        ' The combo lists every ModeIndicator value; starting at Mode2 leaves the country and
        ' postal combos enabled.
        cboMode.DataSource = [Enum].GetValues(GetType(Controls.Barcodes.ModeIndicator))
        cboMode.Value = Infragistics.Controls.Barcodes.ModeIndicator.Mode2
        cboCountryCode.SelectedIndex = 0
        cboPostalCode.SelectedIndex = 0
    End Sub

#End Region 'Form Load

#Region "Select Sample"

    Private Sub cboCountryCode_ValueChanged(sender As Object, e As EventArgs) Handles cboCountryCode.ValueChanged
        Barcode.Country = CType(cboCountryCode.Value, Integer)
        Barcode.Refresh()
    End Sub

    Private Sub cboPostalCode_ValueChanged(sender As Object, e As EventArgs) Handles cboPostalCode.ValueChanged
        Barcode.PostalCode = CType(cboPostalCode.Value, String)
        Barcode.Refresh()
    End Sub

    Private Sub cboMode_ValueChanged(sender As Object, e As EventArgs) Handles cboMode.ValueChanged
        Dim value As Controls.Barcodes.ModeIndicator = CType(cboMode.Value, Controls.Barcodes.ModeIndicator)
        Me.Barcode.Mode = value
        Barcode.Refresh()
        ' For any other mode, both combos are disabled, but Barcode keeps the Country and
        ' PostalCode values it last received.
        If value = Infragistics.Controls.Barcodes.ModeIndicator.Mode2 Or value = Infragistics.Controls.Barcodes.ModeIndicator.Mode3 Then
            cboPostalCode.Enabled = True
            cboCountryCode.Enabled = True
        Else
            cboPostalCode.Enabled = False
            cboCountryCode.Enabled = False
        End If
    End Sub

    Private Sub treeData_AfterActivate(sender As Object, e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles treeData.AfterActivate
        ' This guard skips the update when no node is active, so the previous data stays on the
        ' barcode.
        If treeData.ActiveNode IsNot Nothing Then
            Barcode.Data = treeData.ActiveNode.Text
        End If
    End Sub

#End Region 'Select Sample

End Class
