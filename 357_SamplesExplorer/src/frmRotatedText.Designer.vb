Namespace SamplesExplorer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRotatedText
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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkEnableAlphaBlending As System.Windows.Forms.CheckBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents gridRotatedHeaders As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents optHorizontal As System.Windows.Forms.RadioButton
    Friend WithEvents optVertical As System.Windows.Forms.RadioButton
    Friend WithEvents optDiagonal1 As System.Windows.Forms.RadioButton
    Friend WithEvents optDiagonal2 As System.Windows.Forms.RadioButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRotatedText))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.optDiagonal2 = New System.Windows.Forms.RadioButton
        Me.optDiagonal1 = New System.Windows.Forms.RadioButton
        Me.optVertical = New System.Windows.Forms.RadioButton
        Me.optHorizontal = New System.Windows.Forms.RadioButton
        Me.chkEnableAlphaBlending = New System.Windows.Forms.CheckBox
        Me.lblDescription = New System.Windows.Forms.Label
        Me.btnTitle = New System.Windows.Forms.Button
        Me.gridRotatedHeaders = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel1.SuspendLayout()
        CType(Me.gridRotatedHeaders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.optDiagonal2)
        Me.Panel1.Controls.Add(Me.optDiagonal1)
        Me.Panel1.Controls.Add(Me.optVertical)
        Me.Panel1.Controls.Add(Me.optHorizontal)
        Me.Panel1.Controls.Add(Me.chkEnableAlphaBlending)
        Me.Panel1.Controls.Add(Me.lblDescription)
        Me.Panel1.Controls.Add(Me.btnTitle)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'optDiagonal2
        '
        resources.ApplyResources(Me.optDiagonal2, "optDiagonal2")
        Me.optDiagonal2.Name = "optDiagonal2"
        '
        'optDiagonal1
        '
        resources.ApplyResources(Me.optDiagonal1, "optDiagonal1")
        Me.optDiagonal1.Name = "optDiagonal1"
        '
        'optVertical
        '
        resources.ApplyResources(Me.optVertical, "optVertical")
        Me.optVertical.Name = "optVertical"
        '
        'optHorizontal
        '
        resources.ApplyResources(Me.optHorizontal, "optHorizontal")
        Me.optHorizontal.Name = "optHorizontal"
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
        'gridRotatedHeaders
        '
        resources.ApplyResources(Me.gridRotatedHeaders, "gridRotatedHeaders")
        Me.gridRotatedHeaders.Name = "gridRotatedHeaders"
        Me.gridRotatedHeaders.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frmRotatedText
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.gridRotatedHeaders)
        Me.Name = "frmRotatedText"
        Me.Panel1.ResumeLayout(False)
        CType(Me.gridRotatedHeaders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
