<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Control Declarations"

    Friend WithEvents ultraTree1 As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents ultraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents optViewStyle As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents chkAutoFitColumns As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents btnPrintPreview As Infragistics.Win.Misc.UltraButton
    Friend WithEvents splitter1 As System.Windows.Forms.Splitter

#End Region ' Control Declarations

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ultraTree1 = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.ultraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.optViewStyle = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.chkAutoFitColumns = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.splitter1 = New System.Windows.Forms.Splitter()
        Me.btnPrintPreview = New Infragistics.Win.Misc.UltraButton()
        CType(Me.ultraTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel1.SuspendLayout()
        CType(Me.ultraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox2.SuspendLayout()
        CType(Me.optViewStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoFitColumns, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ultraTree1
        '
        resources.ApplyResources(Me.ultraTree1, "ultraTree1")
        Me.ultraTree1.Name = "ultraTree1"
        '
        'panel1
        '
        Me.panel1.Controls.Add(Me.btnPrintPreview)
        Me.panel1.Controls.Add(Me.ultraGroupBox2)
        Me.panel1.Controls.Add(Me.chkAutoFitColumns)
        resources.ApplyResources(Me.panel1, "panel1")
        Me.panel1.Name = "panel1"
        '
        'ultraGroupBox2
        '
        resources.ApplyResources(Me.ultraGroupBox2, "ultraGroupBox2")
        Me.ultraGroupBox2.Controls.Add(Me.optViewStyle)
        Me.ultraGroupBox2.Name = "ultraGroupBox2"
        '
        'optViewStyle
        '
        Me.optViewStyle.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        resources.ApplyResources(Me.optViewStyle, "optViewStyle")
        Me.optViewStyle.Name = "optViewStyle"
        '
        'chkAutoFitColumns
        '
        resources.ApplyResources(Me.chkAutoFitColumns, "chkAutoFitColumns")
        Me.chkAutoFitColumns.Name = "chkAutoFitColumns"
        '
        'splitter1
        '
        resources.ApplyResources(Me.splitter1, "splitter1")
        Me.splitter1.Name = "splitter1"
        Me.splitter1.TabStop = False
        '
        'btnPrintPreview
        '
        resources.ApplyResources(Me.btnPrintPreview, "btnPrintPreview")
        Me.btnPrintPreview.Name = "btnPrintPreview"
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.ultraTree1)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.splitter1)
        Me.Name = "Form1"
        CType(Me.ultraTree1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel1.ResumeLayout(False)
        CType(Me.ultraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox2.ResumeLayout(False)
        CType(Me.optViewStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoFitColumns, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
