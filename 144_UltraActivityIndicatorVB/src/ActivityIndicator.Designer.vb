<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ActivityIndicator
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ActivityIndicator))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraActivityIndicator1 = New Infragistics.Win.UltraActivityIndicator.UltraActivityIndicator()
        Me.pgActivityIndicatorAppearances = New System.Windows.Forms.PropertyGrid()
        Me.numEditorAnimationSpeed = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.numEditorMarqueeWidth = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblAnimationEnabled = New Infragistics.Win.Misc.UltraLabel()
        Me.lblMarqueeWidth = New Infragistics.Win.Misc.UltraLabel()
        Me.lblAnimationStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.lblAnimationSpeed = New Infragistics.Win.Misc.UltraLabel()
        Me.lblBorderStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.lblAppearance = New Infragistics.Win.Misc.UltraLabel()
        Me.lblAnimationSpeedDesc = New Infragistics.Win.Misc.UltraLabel()
        Me.lblViewStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.chkAnimationEnabled = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.cmbMarqueeStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmbBorderStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmbViewStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmbAppearances = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel_TextInProgress = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTextEditor_TextInProgress = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel_TextNotInProgress = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTextEditor_TextNotInProgress = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.numEditorAnimationSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numEditorMarqueeWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAnimationEnabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMarqueeStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBorderStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbViewStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAppearances, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor_TextInProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor_TextNotInProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraPanel1
        '
        resources.ApplyResources(Me.UltraPanel1, "UltraPanel1")
        Appearance1.ImageBackground = CType(resources.GetObject("Appearance1.ImageBackground"), System.Drawing.Image)
        Appearance1.ImageBackgroundStretchMargins = New Infragistics.Win.ImageBackgroundStretchMargins(49, 0, 0, 0)
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.UltraPanel1.Appearance = Appearance1
        '
        'UltraPanel1.ClientArea
        '
        resources.ApplyResources(Me.UltraPanel1.ClientArea, "UltraPanel1.ClientArea")
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label1)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraLabel2)
        Me.UltraPanel1.Name = "UltraPanel1"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Transparent
        Me.Label1.Name = "Label1"
        '
        'UltraLabel2
        '
        resources.ApplyResources(Me.UltraLabel2, "UltraLabel2")
        Appearance2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.UltraLabel2.Appearance = Appearance2
        Me.UltraLabel2.Name = "UltraLabel2"
        '
        'UltraActivityIndicator1
        '
        resources.ApplyResources(Me.UltraActivityIndicator1, "UltraActivityIndicator1")
        Me.UltraActivityIndicator1.CausesValidation = True
        Me.UltraActivityIndicator1.Name = "UltraActivityIndicator1"
        Me.UltraActivityIndicator1.TabStop = True
        '
        'pgActivityIndicatorAppearances
        '
        resources.ApplyResources(Me.pgActivityIndicatorAppearances, "pgActivityIndicatorAppearances")
        Me.pgActivityIndicatorAppearances.BackColor = System.Drawing.Color.White
        Me.pgActivityIndicatorAppearances.HelpBackColor = System.Drawing.Color.White
        Me.pgActivityIndicatorAppearances.LineColor = System.Drawing.Color.SkyBlue
        Me.pgActivityIndicatorAppearances.Name = "pgActivityIndicatorAppearances"
        '
        'numEditorAnimationSpeed
        '
        resources.ApplyResources(Me.numEditorAnimationSpeed, "numEditorAnimationSpeed")
        Me.numEditorAnimationSpeed.Name = "numEditorAnimationSpeed"
        Me.numEditorAnimationSpeed.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        '
        'numEditorMarqueeWidth
        '
        resources.ApplyResources(Me.numEditorMarqueeWidth, "numEditorMarqueeWidth")
        Me.numEditorMarqueeWidth.Name = "numEditorMarqueeWidth"
        Me.numEditorMarqueeWidth.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        '
        'lblAnimationEnabled
        '
        resources.ApplyResources(Me.lblAnimationEnabled, "lblAnimationEnabled")
        Appearance3.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.lblAnimationEnabled.Appearance = Appearance3
        Me.lblAnimationEnabled.Name = "lblAnimationEnabled"
        '
        'lblMarqueeWidth
        '
        resources.ApplyResources(Me.lblMarqueeWidth, "lblMarqueeWidth")
        Appearance4.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.lblMarqueeWidth.Appearance = Appearance4
        Me.lblMarqueeWidth.Name = "lblMarqueeWidth"
        '
        'lblAnimationStyle
        '
        resources.ApplyResources(Me.lblAnimationStyle, "lblAnimationStyle")
        Appearance5.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.lblAnimationStyle.Appearance = Appearance5
        Me.lblAnimationStyle.Name = "lblAnimationStyle"
        '
        'lblAnimationSpeed
        '
        resources.ApplyResources(Me.lblAnimationSpeed, "lblAnimationSpeed")
        Appearance6.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.lblAnimationSpeed.Appearance = Appearance6
        Me.lblAnimationSpeed.Name = "lblAnimationSpeed"
        '
        'lblBorderStyle
        '
        resources.ApplyResources(Me.lblBorderStyle, "lblBorderStyle")
        Appearance7.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.lblBorderStyle.Appearance = Appearance7
        Me.lblBorderStyle.Name = "lblBorderStyle"
        '
        'lblAppearance
        '
        resources.ApplyResources(Me.lblAppearance, "lblAppearance")
        Appearance8.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance8, "Appearance8")
        Me.lblAppearance.Appearance = Appearance8
        Me.lblAppearance.Name = "lblAppearance"
        '
        'lblAnimationSpeedDesc
        '
        resources.ApplyResources(Me.lblAnimationSpeedDesc, "lblAnimationSpeedDesc")
        Appearance9.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance9, "Appearance9")
        Me.lblAnimationSpeedDesc.Appearance = Appearance9
        Me.lblAnimationSpeedDesc.Name = "lblAnimationSpeedDesc"
        '
        'lblViewStyle
        '
        resources.ApplyResources(Me.lblViewStyle, "lblViewStyle")
        Appearance10.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance10, "Appearance10")
        Me.lblViewStyle.Appearance = Appearance10
        Me.lblViewStyle.Name = "lblViewStyle"
        '
        'chkAnimationEnabled
        '
        resources.ApplyResources(Me.chkAnimationEnabled, "chkAnimationEnabled")
        Me.chkAnimationEnabled.BackColor = System.Drawing.Color.Transparent
        Me.chkAnimationEnabled.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkAnimationEnabled.Name = "chkAnimationEnabled"
        '
        'cmbMarqueeStyle
        '
        resources.ApplyResources(Me.cmbMarqueeStyle, "cmbMarqueeStyle")
        Me.cmbMarqueeStyle.Name = "cmbMarqueeStyle"
        '
        'cmbBorderStyle
        '
        resources.ApplyResources(Me.cmbBorderStyle, "cmbBorderStyle")
        Me.cmbBorderStyle.Name = "cmbBorderStyle"
        '
        'cmbViewStyle
        '
        resources.ApplyResources(Me.cmbViewStyle, "cmbViewStyle")
        Me.cmbViewStyle.Name = "cmbViewStyle"
        '
        'cmbAppearances
        '
        resources.ApplyResources(Me.cmbAppearances, "cmbAppearances")
        Me.cmbAppearances.Name = "cmbAppearances"
        '
        'UltraLabel1
        '
        resources.ApplyResources(Me.UltraLabel1, "UltraLabel1")
        Appearance11.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance11, "Appearance11")
        Me.UltraLabel1.Appearance = Appearance11
        Me.UltraLabel1.Name = "UltraLabel1"
        '
        'UltraLabel_TextInProgress
        '
        resources.ApplyResources(Me.UltraLabel_TextInProgress, "UltraLabel_TextInProgress")
        Appearance12.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance12, "Appearance12")
        Me.UltraLabel_TextInProgress.Appearance = Appearance12
        Me.UltraLabel_TextInProgress.Name = "UltraLabel_TextInProgress"
        '
        'UltraTextEditor_TextInProgress
        '
        resources.ApplyResources(Me.UltraTextEditor_TextInProgress, "UltraTextEditor_TextInProgress")
        Me.UltraTextEditor_TextInProgress.Name = "UltraTextEditor_TextInProgress"
        '
        'UltraLabel_TextNotInProgress
        '
        resources.ApplyResources(Me.UltraLabel_TextNotInProgress, "UltraLabel_TextNotInProgress")
        Appearance13.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance13, "Appearance13")
        Me.UltraLabel_TextNotInProgress.Appearance = Appearance13
        Me.UltraLabel_TextNotInProgress.Name = "UltraLabel_TextNotInProgress"
        '
        'UltraTextEditor_TextNotInProgress
        '
        resources.ApplyResources(Me.UltraTextEditor_TextNotInProgress, "UltraTextEditor_TextNotInProgress")
        Me.UltraTextEditor_TextNotInProgress.Name = "UltraTextEditor_TextNotInProgress"
        '
        'ActivityIndicator
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UltraTextEditor_TextNotInProgress)
        Me.Controls.Add(Me.UltraLabel_TextNotInProgress)
        Me.Controls.Add(Me.UltraTextEditor_TextInProgress)
        Me.Controls.Add(Me.UltraLabel_TextInProgress)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.cmbAppearances)
        Me.Controls.Add(Me.cmbViewStyle)
        Me.Controls.Add(Me.cmbBorderStyle)
        Me.Controls.Add(Me.cmbMarqueeStyle)
        Me.Controls.Add(Me.chkAnimationEnabled)
        Me.Controls.Add(Me.lblViewStyle)
        Me.Controls.Add(Me.lblAnimationSpeedDesc)
        Me.Controls.Add(Me.lblAppearance)
        Me.Controls.Add(Me.lblBorderStyle)
        Me.Controls.Add(Me.lblAnimationSpeed)
        Me.Controls.Add(Me.lblAnimationStyle)
        Me.Controls.Add(Me.lblMarqueeWidth)
        Me.Controls.Add(Me.lblAnimationEnabled)
        Me.Controls.Add(Me.numEditorMarqueeWidth)
        Me.Controls.Add(Me.numEditorAnimationSpeed)
        Me.Controls.Add(Me.pgActivityIndicatorAppearances)
        Me.Controls.Add(Me.UltraPanel1)
        Me.Controls.Add(Me.UltraActivityIndicator1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "ActivityIndicator"
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.PerformLayout()
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.numEditorAnimationSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numEditorMarqueeWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAnimationEnabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMarqueeStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBorderStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbViewStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAppearances, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor_TextInProgress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor_TextNotInProgress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraActivityIndicator1 As Infragistics.Win.UltraActivityIndicator.UltraActivityIndicator
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents pgActivityIndicatorAppearances As System.Windows.Forms.PropertyGrid
    Friend WithEvents numEditorAnimationSpeed As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents numEditorMarqueeWidth As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblAnimationEnabled As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblMarqueeWidth As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblAnimationStyle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblAnimationSpeed As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblBorderStyle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblAppearance As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblAnimationSpeedDesc As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblViewStyle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkAnimationEnabled As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbMarqueeStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cmbBorderStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cmbViewStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cmbAppearances As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel_TextInProgress As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTextEditor_TextInProgress As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel_TextNotInProgress As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTextEditor_TextNotInProgress As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
