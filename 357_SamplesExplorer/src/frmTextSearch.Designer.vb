Namespace SamplesExplorer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTextSearch
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents mnuContext As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuFind As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSortAsc As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSortDesc As System.Windows.Forms.MenuItem

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTextSearch))
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.chkEnableAlphaBlending = New System.Windows.Forms.CheckBox
		Me.lblDescription = New System.Windows.Forms.Label
		Me.btnTitle = New System.Windows.Forms.Button
		Me.gridSearch = New Infragistics.Win.UltraWinGrid.UltraGrid
		Me.mnuContext = New System.Windows.Forms.ContextMenu
		Me.mnuSortAsc = New System.Windows.Forms.MenuItem
		Me.mnuSortDesc = New System.Windows.Forms.MenuItem
		Me.mnuRemoveSort = New System.Windows.Forms.MenuItem
		Me.mnuFind = New System.Windows.Forms.MenuItem
		Me.Panel1.SuspendLayout()
		CType(Me.gridSearch, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.chkEnableAlphaBlending)
		Me.Panel1.Controls.Add(Me.lblDescription)
		Me.Panel1.Controls.Add(Me.btnTitle)
		resources.ApplyResources(Me.Panel1, "Panel1")
		Me.Panel1.Name = "Panel1"
		'
		'chkEnableAlphaBlending
		'
		resources.ApplyResources(Me.chkEnableAlphaBlending, "chkEnableAlphaBlending")
		Me.chkEnableAlphaBlending.Name = "chkEnableAlphaBlending"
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
		'gridSearch
		'
		resources.ApplyResources(Me.gridSearch, "gridSearch")
		Me.gridSearch.Name = "gridSearch"
		'
		'mnuContext
		'
		Me.mnuContext.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSortAsc, Me.mnuSortDesc, Me.mnuRemoveSort, Me.mnuFind})
		'
		'mnuSortAsc
		'
		Me.mnuSortAsc.Index = 0
		resources.ApplyResources(Me.mnuSortAsc, "mnuSortAsc")
		'
		'mnuSortDesc
		'
		Me.mnuSortDesc.Index = 1
		resources.ApplyResources(Me.mnuSortDesc, "mnuSortDesc")
		'
		'mnuRemoveSort
		'
		Me.mnuRemoveSort.Index = 2
		resources.ApplyResources(Me.mnuRemoveSort, "mnuRemoveSort")
		'
		'mnuFind
		'
		Me.mnuFind.Index = 3
		resources.ApplyResources(Me.mnuFind, "mnuFind")
		'
		'frmTextSearch
		'
		resources.ApplyResources(Me, "$this")
		Me.Controls.Add(Me.Panel1)
		Me.Controls.Add(Me.gridSearch)
		Me.Name = "frmTextSearch"
		Me.Panel1.ResumeLayout(False)
		CType(Me.gridSearch, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkEnableAlphaBlending As System.Windows.Forms.CheckBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents gridSearch As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents mnuRemoveSort As System.Windows.Forms.MenuItem
End Class
End Namespace
