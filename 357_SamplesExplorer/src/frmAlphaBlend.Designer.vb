Imports Infragistics.Win

Namespace SamplesExplorer
Partial Public Class frmAlphaBlend
	Inherits System.Windows.Forms.Form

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

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	Friend WithEvents UltraGrid1 As UltraWinGrid.UltraGrid
	Friend WithEvents tbrAlphaLevel As System.Windows.Forms.TrackBar
	Friend WithEvents tbrCellAlphaLevel As System.Windows.Forms.TrackBar
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblDescriptionParagraph2 As System.Windows.Forms.Label
	Friend WithEvents btnTitle As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlphaBlend))
        Me.tbrCellAlphaLevel = New System.Windows.Forms.TrackBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbrAlphaLevel = New System.Windows.Forms.TrackBar()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.btnTitle = New System.Windows.Forms.Button()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblDescriptionParagraph2 = New System.Windows.Forms.Label()
        CType(Me.tbrCellAlphaLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbrAlphaLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbrCellAlphaLevel
        '
        resources.ApplyResources(Me.tbrCellAlphaLevel, "tbrCellAlphaLevel")
        Me.tbrCellAlphaLevel.Name = "tbrCellAlphaLevel"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'tbrAlphaLevel
        '
        resources.ApplyResources(Me.tbrAlphaLevel, "tbrAlphaLevel")
        Me.tbrAlphaLevel.Name = "tbrAlphaLevel"
        '
        'UltraGrid1
        '
        resources.ApplyResources(Me.UltraGrid1, "UltraGrid1")
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Name = "UltraGrid1"
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        '
        'lblDescription
        '
        resources.ApplyResources(Me.lblDescription, "lblDescription")
        Me.lblDescription.Name = "lblDescription"
        '
        'lblDescriptionParagraph2
        '
        resources.ApplyResources(Me.lblDescriptionParagraph2, "lblDescriptionParagraph2")
        Me.lblDescriptionParagraph2.Name = "lblDescriptionParagraph2"
        '
        'frmAlphaBlend
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.btnTitle)
        Me.Controls.Add(Me.lblDescriptionParagraph2)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbrCellAlphaLevel)
        Me.Controls.Add(Me.tbrAlphaLevel)
        Me.Controls.Add(Me.UltraGrid1)
        Me.Name = "frmAlphaBlend"
        CType(Me.tbrCellAlphaLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbrAlphaLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
End Namespace
