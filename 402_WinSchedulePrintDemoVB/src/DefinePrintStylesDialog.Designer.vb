Partial Class DefinePrintStylesDialog
	''' <summary> 
	''' Required designer variable.
	''' </summary>
	Private components As System.ComponentModel.IContainer = Nothing

	''' <summary> 
	''' Clean up any resources being used.
	''' </summary>
	''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso (components IsNot Nothing) Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	Friend WithEvents btnEdit As Infragistics.Win.Misc.UltraButton
	Friend WithEvents btnClose As Infragistics.Win.Misc.UltraButton
	Friend WithEvents imgListPreview As System.Windows.Forms.ImageList
	Friend WithEvents lblPrintStyles As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents trePrintStyles As Infragistics.Win.UltraWinTree.UltraTree
	Friend WithEvents btnReset As Infragistics.Win.Misc.UltraButton


#Region "Component Designer generated code"

	''' <summary> 
	''' Required method for Designer support - do not modify 
	''' the contents of this method with the code editor.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DefinePrintStylesDialog))
		Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
		Me.btnEdit = New Infragistics.Win.Misc.UltraButton()
		Me.btnClose = New Infragistics.Win.Misc.UltraButton()
		Me.imgListPreview = New System.Windows.Forms.ImageList(Me.components)
		Me.lblPrintStyles = New Infragistics.Win.Misc.UltraLabel()
		Me.trePrintStyles = New Infragistics.Win.UltraWinTree.UltraTree()
		Me.btnReset = New Infragistics.Win.Misc.UltraButton()
		CType(Me.trePrintStyles, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'btnEdit
		'
		Me.btnEdit.DialogResult = System.Windows.Forms.DialogResult.OK
		resources.ApplyResources(Me.btnEdit, "btnEdit")
		Me.btnEdit.Name = "btnEdit"
		'
		'btnClose
		'
		Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
		resources.ApplyResources(Me.btnClose, "btnClose")
		Me.btnClose.Name = "btnClose"
		'
		'imgListPreview
		'
		Me.imgListPreview.ImageStream = CType(resources.GetObject("imgListPreview.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.imgListPreview.TransparentColor = System.Drawing.Color.Magenta
		Me.imgListPreview.Images.SetKeyName(0, "")
		Me.imgListPreview.Images.SetKeyName(1, "")
		Me.imgListPreview.Images.SetKeyName(2, "")
		Me.imgListPreview.Images.SetKeyName(3, "")
		Me.imgListPreview.Images.SetKeyName(4, "")
		Me.imgListPreview.Images.SetKeyName(5, "")
		Me.imgListPreview.Images.SetKeyName(6, "")
		Me.imgListPreview.Images.SetKeyName(7, "")
		Me.imgListPreview.Images.SetKeyName(8, "")
		Me.imgListPreview.Images.SetKeyName(9, "")
		'
		'lblPrintStyles
		'
		resources.ApplyResources(Me.lblPrintStyles, "lblPrintStyles")
		Me.lblPrintStyles.Name = "lblPrintStyles"
		'
		'trePrintStyles
		'
		resources.ApplyResources(Me.trePrintStyles, "trePrintStyles")
		Me.trePrintStyles.FullRowSelect = True
		Me.trePrintStyles.HideSelection = False
		Me.trePrintStyles.ImageList = Me.imgListPreview
		Me.trePrintStyles.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.trePrintStyles.Name = "trePrintStyles"
		Override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.Single
		Me.trePrintStyles.Override = Override1
		Me.trePrintStyles.ShowLines = False
		Me.trePrintStyles.ShowRootLines = False
		'
		'btnReset
		'
		resources.ApplyResources(Me.btnReset, "btnReset")
		Me.btnReset.Name = "btnReset"
		'
		'DefinePrintStylesDialog
		'
		resources.ApplyResources(Me, "$this")
		Me.CancelButton = Me.btnClose
		Me.Controls.Add(Me.btnClose)
		Me.Controls.Add(Me.lblPrintStyles)
		Me.Controls.Add(Me.trePrintStyles)
		Me.Controls.Add(Me.btnReset)
		Me.Controls.Add(Me.btnEdit)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "DefinePrintStylesDialog"
		CType(Me.trePrintStyles, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub

#End Region
End Class
