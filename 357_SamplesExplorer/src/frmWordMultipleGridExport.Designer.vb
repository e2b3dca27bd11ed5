Namespace SamplesExplorer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmWordMultipleGridExport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWordMultipleGridExport))
        Me.ultraGridWordWriter1 = New Infragistics.Win.UltraWinGrid.WordWriter.UltraGridWordWriter(Me.components)
        Me.ultraMessageBoxManager1 = New Infragistics.Win.UltraMessageBox.UltraMessageBoxManager(Me.components)
        Me.btnTitle = New System.Windows.Forms.Button()
        Me.ultraFormattedTextEditor1 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor()
        Me.ultraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.btnExport = New Infragistics.Win.Misc.UltraButton()
        Me.ultraPanel1.ClientArea.SuspendLayout()
        Me.ultraPanel1.SuspendLayout()
        CType(Me.ultraGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ultraMessageBoxManager1
        '
        Me.ultraMessageBoxManager1.ContainingControl = Me
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        Me.btnTitle.UseVisualStyleBackColor = True
        '
        'ultraFormattedTextEditor1
        '
        resources.ApplyResources(Me.ultraFormattedTextEditor1, "ultraFormattedTextEditor1")
        Appearance1.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        Appearance1.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString")
        Appearance1.FontData.Name = resources.GetString("resource.Name")
        Appearance1.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints"), Single)
        Appearance1.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString")
        Appearance1.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString")
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.ultraFormattedTextEditor1.Appearance = Appearance1
        Me.ultraFormattedTextEditor1.Name = "ultraFormattedTextEditor1"
        '
        'ultraPanel1
        '
        resources.ApplyResources(Me.ultraPanel1, "ultraPanel1")
        '
        'ultraPanel1.ClientArea
        '
        resources.ApplyResources(Me.ultraPanel1.ClientArea, "ultraPanel1.ClientArea")
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraGrid2)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraGrid1)
        Me.ultraPanel1.Name = "ultraPanel1"
        '
        'ultraGrid2
        '
        resources.ApplyResources(Me.ultraGrid2, "ultraGrid2")
        Me.ultraGrid2.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[True]
        Me.ultraGrid2.Name = "ultraGrid2"
        '
        'ultraGrid1
        '
        resources.ApplyResources(Me.ultraGrid1, "ultraGrid1")
        Me.ultraGrid1.Name = "ultraGrid1"
        '
        'btnExport
        '
        resources.ApplyResources(Me.btnExport, "btnExport")
        Me.btnExport.Name = "btnExport"
        '
        'frmWordMultipleGridExport
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.ultraPanel1)
        Me.Controls.Add(Me.ultraFormattedTextEditor1)
        Me.Controls.Add(Me.btnTitle)
        Me.Name = "frmWordMultipleGridExport"
        Me.ultraPanel1.ClientArea.ResumeLayout(False)
        Me.ultraPanel1.ResumeLayout(False)
        CType(Me.ultraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents ultraGridWordWriter1 As Infragistics.Win.UltraWinGrid.WordWriter.UltraGridWordWriter
    Private WithEvents ultraMessageBoxManager1 As Infragistics.Win.UltraMessageBox.UltraMessageBoxManager
    Private WithEvents ultraFormattedTextEditor1 As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Private WithEvents btnExport As Infragistics.Win.Misc.UltraButton
    Private WithEvents ultraPanel1 As Infragistics.Win.Misc.UltraPanel
    Private WithEvents ultraGrid2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid

End Class
End Namespace
