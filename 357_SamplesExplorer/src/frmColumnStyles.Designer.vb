Namespace SamplesExplorer
Partial Class frmColumnStyles
    Inherits System.Windows.Forms.Form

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
	<System.Diagnostics.DebuggerStepThrough()> _ 
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmColumnStyles))
		Me.lblButtonDisplayed = New System.Windows.Forms.Label()
		Me.uddStateList = New Infragistics.Win.UltraWinGrid.UltraDropDown()
		Me.lblColumnStyle = New System.Windows.Forms.Label()
		Me.cboColumnStyle = New System.Windows.Forms.ComboBox()
		Me.lblDescription = New System.Windows.Forms.Label()
		Me.btnTitle = New System.Windows.Forms.Button()
		Me.chkAutoEdit = New System.Windows.Forms.CheckBox()
		Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
		Me.cboButtonWhenToDisplay = New System.Windows.Forms.ComboBox()
		Me.chkAutoFillToColumn = New System.Windows.Forms.CheckBox()
		CType(Me.uddStateList, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'lblButtonDisplayed
		'
		resources.ApplyResources(Me.lblButtonDisplayed, "lblButtonDisplayed")
		Me.lblButtonDisplayed.Name = "lblButtonDisplayed"
		'
		'uddStateList
		'
		resources.ApplyResources(Me.uddStateList, "uddStateList")
		Me.uddStateList.Name = "uddStateList"
		'
		'lblColumnStyle
		'
		resources.ApplyResources(Me.lblColumnStyle, "lblColumnStyle")
		Me.lblColumnStyle.Name = "lblColumnStyle"
		'
		'cboColumnStyle
		'
		Me.cboColumnStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboColumnStyle.DropDownWidth = 176
		resources.ApplyResources(Me.cboColumnStyle, "cboColumnStyle")
		Me.cboColumnStyle.Name = "cboColumnStyle"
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
		'chkAutoEdit
		'
		resources.ApplyResources(Me.chkAutoEdit, "chkAutoEdit")
		Me.chkAutoEdit.Name = "chkAutoEdit"
		'
		'UltraGrid1
		'
		resources.ApplyResources(Me.UltraGrid1, "UltraGrid1")
		Me.UltraGrid1.Name = "UltraGrid1"
		'
		'cboButtonWhenToDisplay
		'
		Me.cboButtonWhenToDisplay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboButtonWhenToDisplay.DropDownWidth = 176
		resources.ApplyResources(Me.cboButtonWhenToDisplay, "cboButtonWhenToDisplay")
		Me.cboButtonWhenToDisplay.Name = "cboButtonWhenToDisplay"
		'
		'chkAutoFillToColumn
		'
		resources.ApplyResources(Me.chkAutoFillToColumn, "chkAutoFillToColumn")
		Me.chkAutoFillToColumn.Name = "chkAutoFillToColumn"
		'
		'frmColumnStyles
		'
		resources.ApplyResources(Me, "$this")
		Me.Controls.Add(Me.chkAutoFillToColumn)
		Me.Controls.Add(Me.uddStateList)
		Me.Controls.Add(Me.lblColumnStyle)
		Me.Controls.Add(Me.lblButtonDisplayed)
		Me.Controls.Add(Me.btnTitle)
		Me.Controls.Add(Me.chkAutoEdit)
		Me.Controls.Add(Me.cboButtonWhenToDisplay)
		Me.Controls.Add(Me.cboColumnStyle)
		Me.Controls.Add(Me.lblDescription)
		Me.Controls.Add(Me.UltraGrid1)
		Me.Name = "frmColumnStyles"
		Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.[Show]
		CType(Me.uddStateList, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
    Friend WithEvents cboColumnStyle As System.Windows.Forms.ComboBox
    Friend WithEvents chkAutoEdit As System.Windows.Forms.CheckBox
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents lblButtonDisplayed As System.Windows.Forms.Label
    Friend WithEvents lblColumnStyle As System.Windows.Forms.Label
    Friend WithEvents cboButtonWhenToDisplay As System.Windows.Forms.ComboBox
    Friend WithEvents uddStateList As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lblDescription As System.Windows.Forms.Label
	Friend WithEvents chkAutoFillToColumn As System.Windows.Forms.CheckBox
End Class
End Namespace
