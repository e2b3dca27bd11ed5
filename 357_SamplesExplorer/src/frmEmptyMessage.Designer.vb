Namespace SamplesExplorer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmptyMessage
   Inherits System.Windows.Forms.Form

   'Form overrides dispose to clean up the component list.
   <System.Diagnostics.DebuggerNonUserCode()> _
   Protected Overrides Sub Dispose(ByVal disposing As Boolean)
      Try
         If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
         End If
      Finally
         MyBase.Dispose(disposing)
      End Try
   End Sub

   'Required by the Windows Form Designer
   Private components As System.ComponentModel.IContainer

   'NOTE: The following procedure is required by the Windows Form Designer
   'It can be modified using the Windows Form Designer.  
   'Do not modify it using the code editor.
   <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmptyMessage))
      Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Me.chkDisplayImage = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
      Me.ultraLabel6 = New Infragistics.Win.Misc.UltraLabel
      Me.ultraLabel5 = New Infragistics.Win.Misc.UltraLabel
      Me.rdBtnNoDataSource = New System.Windows.Forms.RadioButton
      Me.rdBtnDisplayWithCriteria = New System.Windows.Forms.RadioButton
      Me.rdBtnDisplayAllRecords = New System.Windows.Forms.RadioButton
      Me.txtEmptyMessage = New Infragistics.Win.UltraWinEditors.UltraTextEditor
      Me.cmbEmptyMssgVisible = New Infragistics.Win.UltraWinEditors.UltraComboEditor
      Me.pgEmptyMssgAppearance = New System.Windows.Forms.PropertyGrid
      Me.ultraLabel4 = New Infragistics.Win.Misc.UltraLabel
      Me.ultraLabel3 = New Infragistics.Win.Misc.UltraLabel
      Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
      Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel
      Me.btnTitle = New System.Windows.Forms.Button
      CType(Me.chkDisplayImage, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtEmptyMessage, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.cmbEmptyMssgVisible, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'chkDisplayImage
      '
      resources.ApplyResources(Me.chkDisplayImage, "chkDisplayImage")
      Me.chkDisplayImage.Name = "chkDisplayImage"
      '
      'ultraLabel6
      '
      resources.ApplyResources(Me.ultraLabel6, "ultraLabel6")
      Me.ultraLabel6.Name = "ultraLabel6"
      '
      'ultraLabel5
      '
      resources.ApplyResources(Appearance1, "Appearance1")
      Me.ultraLabel5.Appearance = Appearance1
      resources.ApplyResources(Me.ultraLabel5, "ultraLabel5")
      Me.ultraLabel5.Name = "ultraLabel5"
      '
      'rdBtnNoDataSource
      '
      resources.ApplyResources(Me.rdBtnNoDataSource, "rdBtnNoDataSource")
      Me.rdBtnNoDataSource.Name = "rdBtnNoDataSource"
      Me.rdBtnNoDataSource.TabStop = True
      Me.rdBtnNoDataSource.UseVisualStyleBackColor = True
      '
      'rdBtnDisplayWithCriteria
      '
      resources.ApplyResources(Me.rdBtnDisplayWithCriteria, "rdBtnDisplayWithCriteria")
      Me.rdBtnDisplayWithCriteria.Name = "rdBtnDisplayWithCriteria"
      Me.rdBtnDisplayWithCriteria.TabStop = True
      Me.rdBtnDisplayWithCriteria.UseVisualStyleBackColor = True
      '
      'rdBtnDisplayAllRecords
      '
      resources.ApplyResources(Me.rdBtnDisplayAllRecords, "rdBtnDisplayAllRecords")
      Me.rdBtnDisplayAllRecords.Name = "rdBtnDisplayAllRecords"
      Me.rdBtnDisplayAllRecords.TabStop = True
      Me.rdBtnDisplayAllRecords.UseVisualStyleBackColor = True
      '
      'txtEmptyMessage
      '
      resources.ApplyResources(Me.txtEmptyMessage, "txtEmptyMessage")
      Me.txtEmptyMessage.Name = "txtEmptyMessage"
      '
      'cmbEmptyMssgVisible
      '
      resources.ApplyResources(Me.cmbEmptyMssgVisible, "cmbEmptyMssgVisible")
      Me.cmbEmptyMssgVisible.Name = "cmbEmptyMssgVisible"
      '
      'pgEmptyMssgAppearance
      '
      resources.ApplyResources(Me.pgEmptyMssgAppearance, "pgEmptyMssgAppearance")
      Me.pgEmptyMssgAppearance.Name = "pgEmptyMssgAppearance"
      '
      'ultraLabel4
      '
      resources.ApplyResources(Appearance2, "Appearance2")
      Me.ultraLabel4.Appearance = Appearance2
      resources.ApplyResources(Me.ultraLabel4, "ultraLabel4")
      Me.ultraLabel4.Name = "ultraLabel4"
      '
      'ultraLabel3
      '
      Appearance3.BackColor = System.Drawing.Color.Transparent
      resources.ApplyResources(Appearance3, "Appearance3")
      Me.ultraLabel3.Appearance = Appearance3
      resources.ApplyResources(Me.ultraLabel3, "ultraLabel3")
      Me.ultraLabel3.Name = "ultraLabel3"
      '
      'ultraGrid1
      '
      resources.ApplyResources(Me.ultraGrid1, "ultraGrid1")
      Me.ultraGrid1.Name = "ultraGrid1"
      '
      'ultraLabel2
      '
      Appearance4.BackColor = System.Drawing.Color.Transparent
      Me.ultraLabel2.Appearance = Appearance4
      resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
      Me.ultraLabel2.Name = "ultraLabel2"
      '
      'btnTitle
      '
      resources.ApplyResources(Me.btnTitle, "btnTitle")
      Me.btnTitle.Name = "btnTitle"
      Me.btnTitle.UseVisualStyleBackColor = True
      '
      'frmEmptyMessage
      '
      resources.ApplyResources(Me, "$this")
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.Controls.Add(Me.btnTitle)
      Me.Controls.Add(Me.chkDisplayImage)
      Me.Controls.Add(Me.ultraLabel6)
      Me.Controls.Add(Me.ultraLabel5)
      Me.Controls.Add(Me.rdBtnNoDataSource)
      Me.Controls.Add(Me.rdBtnDisplayWithCriteria)
      Me.Controls.Add(Me.rdBtnDisplayAllRecords)
      Me.Controls.Add(Me.txtEmptyMessage)
      Me.Controls.Add(Me.cmbEmptyMssgVisible)
      Me.Controls.Add(Me.pgEmptyMssgAppearance)
      Me.Controls.Add(Me.ultraLabel4)
      Me.Controls.Add(Me.ultraLabel3)
      Me.Controls.Add(Me.ultraGrid1)
      Me.Controls.Add(Me.ultraLabel2)
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
      Me.MaximizeBox = False
      Me.Name = "frmEmptyMessage"
      CType(Me.chkDisplayImage, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtEmptyMessage, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.cmbEmptyMssgVisible, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)
      Me.PerformLayout()

   End Sub
   Private WithEvents chkDisplayImage As Infragistics.Win.UltraWinEditors.UltraCheckEditor
   Private WithEvents ultraLabel6 As Infragistics.Win.Misc.UltraLabel
   Private WithEvents ultraLabel5 As Infragistics.Win.Misc.UltraLabel
   Private WithEvents rdBtnNoDataSource As System.Windows.Forms.RadioButton
   Private WithEvents rdBtnDisplayWithCriteria As System.Windows.Forms.RadioButton
   Private WithEvents rdBtnDisplayAllRecords As System.Windows.Forms.RadioButton
   Private WithEvents txtEmptyMessage As Infragistics.Win.UltraWinEditors.UltraTextEditor
   Private WithEvents cmbEmptyMssgVisible As Infragistics.Win.UltraWinEditors.UltraComboEditor
   Private WithEvents pgEmptyMssgAppearance As System.Windows.Forms.PropertyGrid
   Private WithEvents ultraLabel4 As Infragistics.Win.Misc.UltraLabel
   Private WithEvents ultraLabel3 As Infragistics.Win.Misc.UltraLabel
   Private WithEvents ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
   Private WithEvents ultraLabel2 As Infragistics.Win.Misc.UltraLabel
   Friend WithEvents btnTitle As System.Windows.Forms.Button
End Class
End Namespace
