Namespace SamplesExplorer
Partial Public Class frmAddSummaryColumn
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
	Friend WithEvents lblColumnName As System.Windows.Forms.Label
	Friend WithEvents cmdOK As System.Windows.Forms.Button
	Friend WithEvents cmdCancel As System.Windows.Forms.Button
	Friend WithEvents lblSummaryType As System.Windows.Forms.Label
	Friend WithEvents cboSummaryType As System.Windows.Forms.ComboBox
	Friend WithEvents cboSummaryPosition As System.Windows.Forms.ComboBox
	Friend WithEvents lblSummaryPosition As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddSummaryColumn))
        Me.lblColumnName = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.lblSummaryType = New System.Windows.Forms.Label()
        Me.cboSummaryType = New System.Windows.Forms.ComboBox()
        Me.cboSummaryPosition = New System.Windows.Forms.ComboBox()
        Me.lblSummaryPosition = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblColumnName
        '
        resources.ApplyResources(Me.lblColumnName, "lblColumnName")
        Me.lblColumnName.Name = "lblColumnName"
        '
        'cmdOK
        '
        resources.ApplyResources(Me.cmdOK, "cmdOK")
        Me.cmdOK.Name = "cmdOK"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.cmdCancel, "cmdCancel")
        Me.cmdCancel.Name = "cmdCancel"
        '
        'lblSummaryType
        '
        resources.ApplyResources(Me.lblSummaryType, "lblSummaryType")
        Me.lblSummaryType.Name = "lblSummaryType"
        '
        'cboSummaryType
        '
        resources.ApplyResources(Me.cboSummaryType, "cboSummaryType")
        Me.cboSummaryType.Name = "cboSummaryType"
        '
        'cboSummaryPosition
        '
        resources.ApplyResources(Me.cboSummaryPosition, "cboSummaryPosition")
        Me.cboSummaryPosition.Name = "cboSummaryPosition"
        '
        'lblSummaryPosition
        '
        resources.ApplyResources(Me.lblSummaryPosition, "lblSummaryPosition")
        Me.lblSummaryPosition.Name = "lblSummaryPosition"
        '
        'frmAddSummaryColumn
        '
        Me.AcceptButton = Me.cmdOK
        resources.ApplyResources(Me, "$this")
        Me.CancelButton = Me.cmdCancel
        Me.Controls.Add(Me.cboSummaryPosition)
        Me.Controls.Add(Me.lblSummaryPosition)
        Me.Controls.Add(Me.cboSummaryType)
        Me.Controls.Add(Me.lblSummaryType)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lblColumnName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmAddSummaryColumn"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
End Namespace
