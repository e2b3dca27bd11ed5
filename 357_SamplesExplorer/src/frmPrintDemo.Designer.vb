Namespace SamplesExplorer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintDemo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrintDemo))
        Me.label5 = New System.Windows.Forms.Label()
        Me.txtPageRangeEnd = New System.Windows.Forms.TextBox()
        Me.gridPrintDemo = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.cmdPrintPreview = New System.Windows.Forms.Button()
        Me.txtPageRangeStart = New System.Windows.Forms.TextBox()
        Me.txtFitWidthToPages = New System.Windows.Forms.TextBox()
        Me.txtPreviewWindowTitle = New System.Windows.Forms.TextBox()
        Me.cboZoomFactor = New System.Windows.Forms.ComboBox()
        Me.chkPortrait = New System.Windows.Forms.CheckBox()
        Me.chkPageHeaderImage = New System.Windows.Forms.CheckBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.btnTitle = New System.Windows.Forms.Button()
        Me.UltraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.grpCardView = New System.Windows.Forms.GroupBox()
        Me.txtMaxCols = New System.Windows.Forms.TextBox()
        Me.label8 = New System.Windows.Forms.Label()
        Me.txtMaxRows = New System.Windows.Forms.TextBox()
        Me.label7 = New System.Windows.Forms.Label()
        Me.label6 = New System.Windows.Forms.Label()
        Me.cboCardStyle = New System.Windows.Forms.ComboBox()
        Me.checkBoxPageBreak = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.checkBoxGroupByRow = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        CType(Me.gridPrintDemo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCardView.SuspendLayout()
        CType(Me.checkBoxPageBreak, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkBoxGroupByRow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label5
        '
        resources.ApplyResources(Me.label5, "label5")
        Me.label5.Name = "label5"
        '
        'txtPageRangeEnd
        '
        resources.ApplyResources(Me.txtPageRangeEnd, "txtPageRangeEnd")
        Me.txtPageRangeEnd.Name = "txtPageRangeEnd"
        '
        'gridPrintDemo
        '
        resources.ApplyResources(Me.gridPrintDemo, "gridPrintDemo")
        Me.gridPrintDemo.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.gridPrintDemo.Name = "gridPrintDemo"
        '
        'cmdPrintPreview
        '
        resources.ApplyResources(Me.cmdPrintPreview, "cmdPrintPreview")
        Me.cmdPrintPreview.Name = "cmdPrintPreview"
        '
        'txtPageRangeStart
        '
        resources.ApplyResources(Me.txtPageRangeStart, "txtPageRangeStart")
        Me.txtPageRangeStart.Name = "txtPageRangeStart"
        '
        'txtFitWidthToPages
        '
        resources.ApplyResources(Me.txtFitWidthToPages, "txtFitWidthToPages")
        Me.txtFitWidthToPages.Name = "txtFitWidthToPages"
        '
        'txtPreviewWindowTitle
        '
        resources.ApplyResources(Me.txtPreviewWindowTitle, "txtPreviewWindowTitle")
        Me.txtPreviewWindowTitle.Name = "txtPreviewWindowTitle"
        '
        'cboZoomFactor
        '
        resources.ApplyResources(Me.cboZoomFactor, "cboZoomFactor")
        Me.cboZoomFactor.Name = "cboZoomFactor"
        '
        'chkPortrait
        '
        Me.chkPortrait.Checked = True
        Me.chkPortrait.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chkPortrait, "chkPortrait")
        Me.chkPortrait.Name = "chkPortrait"
        '
        'chkPageHeaderImage
        '
        Me.chkPageHeaderImage.Checked = True
        Me.chkPageHeaderImage.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chkPageHeaderImage, "chkPageHeaderImage")
        Me.chkPageHeaderImage.Name = "chkPageHeaderImage"
        '
        'label4
        '
        resources.ApplyResources(Me.label4, "label4")
        Me.label4.Name = "label4"
        '
        'label3
        '
        resources.ApplyResources(Me.label3, "label3")
        Me.label3.Name = "label3"
        '
        'label2
        '
        resources.ApplyResources(Me.label2, "label2")
        Me.label2.Name = "label2"
        '
        'label1
        '
        resources.ApplyResources(Me.label1, "label1")
        Me.label1.Name = "label1"
        '
        'lblDescription
        '
        resources.ApplyResources(Me.lblDescription, "lblDescription")
        Me.lblDescription.Name = "lblDescription"
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        '
        'UltraGridPrintDocument1
        '
        Me.UltraGridPrintDocument1.Grid = Me.gridPrintDemo
        '
        'UltraPrintPreviewDialog1
        '
        Me.UltraPrintPreviewDialog1.Document = Me.UltraGridPrintDocument1
        Me.UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1"
        '
        'grpCardView
        '
        Me.grpCardView.Controls.Add(Me.txtMaxCols)
        Me.grpCardView.Controls.Add(Me.label8)
        Me.grpCardView.Controls.Add(Me.txtMaxRows)
        Me.grpCardView.Controls.Add(Me.label7)
        Me.grpCardView.Controls.Add(Me.label6)
        Me.grpCardView.Controls.Add(Me.cboCardStyle)
        resources.ApplyResources(Me.grpCardView, "grpCardView")
        Me.grpCardView.Name = "grpCardView"
        Me.grpCardView.TabStop = False
        '
        'txtMaxCols
        '
        resources.ApplyResources(Me.txtMaxCols, "txtMaxCols")
        Me.txtMaxCols.Name = "txtMaxCols"
        '
        'label8
        '
        resources.ApplyResources(Me.label8, "label8")
        Me.label8.Name = "label8"
        '
        'txtMaxRows
        '
        resources.ApplyResources(Me.txtMaxRows, "txtMaxRows")
        Me.txtMaxRows.Name = "txtMaxRows"
        '
        'label7
        '
        resources.ApplyResources(Me.label7, "label7")
        Me.label7.Name = "label7"
        '
        'label6
        '
        resources.ApplyResources(Me.label6, "label6")
        Me.label6.Name = "label6"
        '
        'cboCardStyle
        '
        Me.cboCardStyle.FormattingEnabled = True
        resources.ApplyResources(Me.cboCardStyle, "cboCardStyle")
        Me.cboCardStyle.Name = "cboCardStyle"
        '
        'checkBoxPageBreak
        '
        resources.ApplyResources(Me.checkBoxPageBreak, "checkBoxPageBreak")
        Me.checkBoxPageBreak.Name = "checkBoxPageBreak"
        '
        'checkBoxGroupByRow
        '
        resources.ApplyResources(Me.checkBoxGroupByRow, "checkBoxGroupByRow")
        Me.checkBoxGroupByRow.Name = "checkBoxGroupByRow"
        '
        'frmPrintDemo
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.checkBoxGroupByRow)
        Me.Controls.Add(Me.checkBoxPageBreak)
        Me.Controls.Add(Me.grpCardView)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.txtPageRangeEnd)
        Me.Controls.Add(Me.gridPrintDemo)
        Me.Controls.Add(Me.cmdPrintPreview)
        Me.Controls.Add(Me.txtPageRangeStart)
        Me.Controls.Add(Me.txtFitWidthToPages)
        Me.Controls.Add(Me.txtPreviewWindowTitle)
        Me.Controls.Add(Me.cboZoomFactor)
        Me.Controls.Add(Me.chkPortrait)
        Me.Controls.Add(Me.chkPageHeaderImage)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.btnTitle)
        Me.Name = "frmPrintDemo"
        CType(Me.gridPrintDemo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCardView.ResumeLayout(False)
        Me.grpCardView.PerformLayout()
        CType(Me.checkBoxPageBreak, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkBoxGroupByRow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents label5 As System.Windows.Forms.Label
    Friend WithEvents txtPageRangeEnd As System.Windows.Forms.TextBox
    Friend WithEvents gridPrintDemo As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents cmdPrintPreview As System.Windows.Forms.Button
    Friend WithEvents txtPageRangeStart As System.Windows.Forms.TextBox
    Friend WithEvents txtFitWidthToPages As System.Windows.Forms.TextBox
    Friend WithEvents txtPreviewWindowTitle As System.Windows.Forms.TextBox
    Friend WithEvents cboZoomFactor As System.Windows.Forms.ComboBox
    Friend WithEvents chkPortrait As System.Windows.Forms.CheckBox
    Friend WithEvents chkPageHeaderImage As System.Windows.Forms.CheckBox
    Friend WithEvents label4 As System.Windows.Forms.Label
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents UltraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private WithEvents grpCardView As System.Windows.Forms.GroupBox
    Private WithEvents txtMaxCols As System.Windows.Forms.TextBox
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents txtMaxRows As System.Windows.Forms.TextBox
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents cboCardStyle As System.Windows.Forms.ComboBox
    Friend WithEvents checkBoxPageBreak As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents checkBoxGroupByRow As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
End Class
End Namespace
