<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GradeEditorUC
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GradeEditorUC))
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Me.uneSpring = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Me.ultraLabel3 = New Infragistics.Win.Misc.UltraLabel
    Me.uneWinter = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel
    Me.uneFall = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel
    CType(Me.uneSpring, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.uneWinter, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.uneFall, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'uneSpring
    '
    resources.ApplyResources(Me.uneSpring, "uneSpring")
    Me.uneSpring.MaskInput = "nnn.nn"
    Me.uneSpring.MaxValue = 100
    Me.uneSpring.MinValue = 0
    Me.uneSpring.Name = "uneSpring"
    Me.uneSpring.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
    Me.uneSpring.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
    '
    'ultraLabel3
    '
    resources.ApplyResources(Me.ultraLabel3, "ultraLabel3")
    resources.ApplyResources(Appearance1, "Appearance1")
    Me.ultraLabel3.Appearance = Appearance1
    Me.ultraLabel3.Name = "ultraLabel3"
    '
    'uneWinter
    '
    resources.ApplyResources(Me.uneWinter, "uneWinter")
    Me.uneWinter.MaskInput = "nnn.nn"
    Me.uneWinter.MaxValue = 100
    Me.uneWinter.MinValue = 0
    Me.uneWinter.Name = "uneWinter"
    Me.uneWinter.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
    Me.uneWinter.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
    '
    'ultraLabel2
    '
    resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
    resources.ApplyResources(Appearance2, "Appearance2")
    Me.ultraLabel2.Appearance = Appearance2
    Me.ultraLabel2.Name = "ultraLabel2"
    '
    'uneFall
    '
    resources.ApplyResources(Me.uneFall, "uneFall")
    Me.uneFall.MaskInput = "nnn.nn"
    Me.uneFall.MaxValue = 100
    Me.uneFall.MinValue = 0
    Me.uneFall.Name = "uneFall"
    Me.uneFall.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
    Me.uneFall.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
    '
    'ultraLabel1
    '
    resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
    resources.ApplyResources(Appearance3, "Appearance3")
    Me.ultraLabel1.Appearance = Appearance3
    Me.ultraLabel1.Name = "ultraLabel1"
    '
    'GradeEditorUC
    '
    resources.ApplyResources(Me, "$this")
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.uneSpring)
    Me.Controls.Add(Me.ultraLabel3)
    Me.Controls.Add(Me.uneWinter)
    Me.Controls.Add(Me.ultraLabel2)
    Me.Controls.Add(Me.uneFall)
    Me.Controls.Add(Me.ultraLabel1)
    Me.Name = "GradeEditorUC"
    CType(Me.uneSpring, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.uneWinter, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.uneFall, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Private WithEvents uneSpring As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Private WithEvents ultraLabel3 As Infragistics.Win.Misc.UltraLabel
  Private WithEvents uneWinter As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Private WithEvents ultraLabel2 As Infragistics.Win.Misc.UltraLabel
  Private WithEvents uneFall As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Private WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
End Class
