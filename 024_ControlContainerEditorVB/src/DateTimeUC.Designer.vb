<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateTimeUC
  Inherits System.Windows.Forms.UserControl

  'UserControl overrides dispose to clean up the component list.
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DateTimeUC))
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Me.umeTime = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Me.dteDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel
    Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel
    CType(Me.dteDate, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'umeTime
    '
    resources.ApplyResources(Me.umeTime, "umeTime")
    Me.umeTime.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Time
    Me.umeTime.Name = "umeTime"
    Me.umeTime.NonAutoSizeHeight = 20
    '
    'dteDate
    '
    resources.ApplyResources(Me.dteDate, "dteDate")
    Me.dteDate.Name = "dteDate"
    '
    'ultraLabel2
    '
    resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
    resources.ApplyResources(Appearance1, "Appearance1")
    Me.ultraLabel2.Appearance = Appearance1
    Me.ultraLabel2.Name = "ultraLabel2"
    '
    'ultraLabel1
    '
    resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
    resources.ApplyResources(Appearance2, "Appearance2")
    Me.ultraLabel1.Appearance = Appearance2
    Me.ultraLabel1.Name = "ultraLabel1"
    '
    'DateTimeUC
    '
    resources.ApplyResources(Me, "$this")
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.umeTime)
    Me.Controls.Add(Me.dteDate)
    Me.Controls.Add(Me.ultraLabel2)
    Me.Controls.Add(Me.ultraLabel1)
    Me.Name = "DateTimeUC"
    CType(Me.dteDate, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Private WithEvents umeTime As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
  Private WithEvents dteDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
  Private WithEvents ultraLabel2 As Infragistics.Win.Misc.UltraLabel
  Private WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
End Class
