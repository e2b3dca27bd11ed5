Imports Infragistics.Win.UltraWinGrid.ExcelExport

Namespace SamplesExplorer
Partial Class frmExcelExport

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents btnExportxlsxFormat As System.Windows.Forms.Button
    Friend WithEvents exportFileNamexlsxFormat As System.Windows.Forms.TextBox
    Friend WithEvents UltraGridExcelExporter1 As UltraGridExcelExporter
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents ExportToFile As System.Windows.Forms.Button
    Friend WithEvents exportFileName As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExcelExport))
        Me.btnTitle = New System.Windows.Forms.Button
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.lblDescription = New System.Windows.Forms.Label
        Me.ExportToFile = New System.Windows.Forms.Button
        Me.exportFileName = New System.Windows.Forms.TextBox
        Me.btnExportxlsxFormat = New System.Windows.Forms.Button
        Me.exportFileNamexlsxFormat = New System.Windows.Forms.TextBox
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        '
        'UltraGrid1
        '
        resources.ApplyResources(Me.UltraGrid1, "UltraGrid1")
        Me.UltraGrid1.DataMember = "Shuttles"
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Name = "UltraGrid1"
        '
        'lblDescription
        '
        resources.ApplyResources(Me.lblDescription, "lblDescription")
        Me.lblDescription.Name = "lblDescription"
        '
        'ExportToFile
        '
        resources.ApplyResources(Me.ExportToFile, "ExportToFile")
        Me.ExportToFile.Name = "ExportToFile"
        '
        'exportFileName
        '
        resources.ApplyResources(Me.exportFileName, "exportFileName")
        Me.exportFileName.Name = "exportFileName"
        '
        'btnExportxlsxFormat
        '
        resources.ApplyResources(Me.btnExportxlsxFormat, "btnExportxlsxFormat")
        Me.btnExportxlsxFormat.Name = "btnExportxlsxFormat"
        Me.btnExportxlsxFormat.UseVisualStyleBackColor = True
        '
        'exportFileNamexlsxFormat
        '
        resources.ApplyResources(Me.exportFileNamexlsxFormat, "exportFileNamexlsxFormat")
        Me.exportFileNamexlsxFormat.Name = "exportFileNamexlsxFormat"
        '
        'frmExcelExport
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.exportFileNamexlsxFormat)
        Me.Controls.Add(Me.btnExportxlsxFormat)
        Me.Controls.Add(Me.exportFileName)
        Me.Controls.Add(Me.ExportToFile)
        Me.Controls.Add(Me.btnTitle)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.UltraGrid1)
        Me.Name = "frmExcelExport"
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region

End Class
End Namespace
