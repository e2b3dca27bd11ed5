' Partial form class that declares designer-created printing, data-source and tab controls along
' with some state fields, builds its controls in the constructor, and frees the designer container
' when it is disposed.
Namespace SamplesExplorer
Partial Public Class frm51MiscFeatures
    Inherits System.Windows.Forms.Form
    Implements ISamplesBase

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers in other parts of this partial class attach to these controls
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Friend WithEvents ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Friend WithEvents ultraDataSource_RowLayoutLabelPositionGridDS As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents ultraTabControl_Main As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage

    Private appearancePickerForm As frmAppearancePicker = Nothing
    Private customersDataSet As DataSet = Nothing
    Private statesDataSource As Infragistics.Win.UltraWinDataSource.UltraDataSource = Nothing
    Private itemNotInListEventCount As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not when called from the
        ' finalizer.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base Form cleanup runs in every case, whether or not components exist.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
