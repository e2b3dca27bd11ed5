Option Strict On
Option Explicit On
Imports Infragistics.Win.FormattedLinkLabel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors

Imports Infragistics.Win.SupportDialogs.RibbonCustomizationProvider
''' <summary>
''' Modal dialog acting as the ribbon customization provider; it hosts either a ribbon or a QAT
''' customization control in ultraPanel2.
''' </summary>
Public Class UsingIRibbonCustomizationProvider
    Implements IRibbonCustomizationProvider


#Region "Vars Declaration"
    Private TBManager As UltraToolbarsManager
    Private choosenCustomizationType As RibbonCustomizationType
    Private rbCustoControl As RibbonCustomizationControl
    Private qatCustControl As QATCustomizationControl
#End Region

#Region "Interfaces' Methods"
    ''' <summary>
    ''' Always True, so this provider never withholds QAT customization.
    ''' </summary>
    Public ReadOnly Property AllowQATCustomizationResolved() As Boolean Implements IRibbonCustomizationProvider.AllowQATCustomizationResolved
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Always True, so this provider never withholds ribbon customization.
    ''' </summary>
    Public ReadOnly Property AllowRibbonCustomizationResolved() As Boolean Implements IRibbonCustomizationProvider.AllowRibbonCustomizationResolved
        Get
            Return True
        End Get
    End Property

#End Region

#Region "Form's Constructor"
    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' A type other than Ribbon or QAT leaves the panel and option sets as they were, but the
    ''' dialog is still shown.
    ''' </summary>
    Public Function ShowCustomizationDialog(manager As UltraToolbarsManager, customizationType As RibbonCustomizationType) As DialogResult Implements IRibbonCustomizationProvider.ShowCustomizationDialog
        TBManager = manager
        choosenCustomizationType = customizationType

        ' Each control is created before CheckedIndex is set, because a change of index raises
        ' ValueChanged, whose handler writes to that control.
        If choosenCustomizationType = RibbonCustomizationType.Ribbon Then
            ' Create and configure the RibbonCustomizationControl instance
            rbCustoControl = New RibbonCustomizationControl()
            rbCustoControl.ToolbarsManager = TBManager

            ' Add the Customization control on the client area of ultraPanel
            ' where the end-user will customize the UltraToolbarsManager.Ribbon
            ' Clearing first keeps a single customization control in the panel when the dialog is
            ' shown more than once.
            DisposePanelControls()
            Me.ultraPanel2.ClientArea.Controls.Add(rbCustoControl)

            ' Enable the "Stock Items" set of UItem Ribbon Customization
            ' settings for the Ribbon and check its second option
            Me.ultraOptionSet1.Enabled = True
            ' Index 1 is the "NoneStockModify" item, so options start at 0; the other set is
            ' disabled because its handler writes to the other control.
            Me.ultraOptionSet1.CheckedIndex = 1
            rbCustoControl.StockItemModificationOptions = CType(0, StockItemModificationOption)

            ' Disable the "Stock Items" Modification set of UItem 
            ' Ribbon Customization settings for the QAT
            Me.ultraOptionSet2.Enabled = False
        ElseIf choosenCustomizationType = RibbonCustomizationType.QAT Then
            ' Create and configure the QATCustomizationControl instance
            qatCustControl = New QATCustomizationControl()
            qatCustControl.ToolbarsManager = TBManager

            ' Add the Customization control on the client area of ultraPanel
            ' where the end-user will customize the UltraToolbarsManager.QAT
            DisposePanelControls()
            Me.ultraPanel2.ClientArea.Controls.Add(qatCustControl)

            ' Enable the "Stock Items" set of UItem Ribbon Customization
            ' settings for the QAT and check its second option
            Me.ultraOptionSet2.Enabled = True
            Me.ultraOptionSet2.CheckedIndex = 1
            qatCustControl.StockItemModificationOptions = CType(0, StockItemModificationOption)

            ' Disable the "Stock Items" Modification set of UItem 
            ' Ribbon Customization settings for the Ribbon
            Me.ultraOptionSet1.Enabled = False
        End If

        ' The OK and Cancel handlers set DialogResult, which closes the modal form and becomes
        ' this return value.
        Return Me.ShowDialog()
    End Function

    ''' <summary>
    ''' Disposes the controls in the panel's client area; disposing a control also removes it from
    ''' the panel.
    ''' </summary>
    Private Sub DisposePanelControls()
        For i As Integer = Me.ultraPanel2.ClientArea.Controls.Count - 1 To 0 Step -1
            Me.ultraPanel2.ClientArea.Controls(i).Dispose()
        Next
    End Sub

    Private Sub ultraOptionSet1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim op As UltraOptionSet = CType(sender, UltraOptionSet)
        ' Index 0 is "AllStockModify" and index 1 "NoneStockModify"; any other index, such as -1
        ' with nothing checked, leaves the options unchanged.
        If op.CheckedIndex = 0 Then
            rbCustoControl.StockItemModificationOptions = CType(32767, StockItemModificationOption)
        ElseIf op.CheckedIndex = 1 Then
            rbCustoControl.StockItemModificationOptions = CType(0, StockItemModificationOption)
        End If
    End Sub

    Private Sub ultraOptionSet2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim op As UltraOptionSet = CType(sender, UltraOptionSet)
        ' Same mapping as ultraOptionSet1_ValueChanged, applied to the QAT control.
        If op.CheckedIndex = 0 Then
            qatCustControl.StockItemModificationOptions = CType(32767, StockItemModificationOption)
        ElseIf op.CheckedIndex = 1 Then
            qatCustControl.StockItemModificationOptions = CType(0, StockItemModificationOption)
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Do what ever you want upon clicking the OK Button of your MBD dialog
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Do what ever you want upon clicking the Cancel Button of your MBD dialog
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
