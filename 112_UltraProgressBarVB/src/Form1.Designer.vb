Partial Class Form1
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents labelStyle As System.Windows.Forms.Label
    Friend WithEvents labelValue As System.Windows.Forms.Label
    Friend WithEvents labelSampleLabels As System.Windows.Forms.Label
    Friend WithEvents comboBoxStyle As System.Windows.Forms.ComboBox
    Friend WithEvents groupBoxAutoRun As System.Windows.Forms.GroupBox
    Friend WithEvents numericUpDownSpeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents numericUpDownStep As System.Windows.Forms.NumericUpDown
    Friend WithEvents labelStep As System.Windows.Forms.Label
    Friend WithEvents labelSpeed As System.Windows.Forms.Label
    Friend WithEvents checkBoxAutoRun As System.Windows.Forms.CheckBox
    Friend WithEvents comboBoxFormats As System.Windows.Forms.ComboBox
    Friend WithEvents checkBoxLabel As System.Windows.Forms.CheckBox
    Friend WithEvents trackBarValue As System.Windows.Forms.TrackBar
    Friend WithEvents groupBoxFormats As System.Windows.Forms.GroupBox
    Friend WithEvents checkBoxBackgroundImage As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxGradient As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxThemes As System.Windows.Forms.CheckBox
    Friend WithEvents ultraProgressBarVertical As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents ultraProgressBarHorizontal As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents timerAutoRun As System.Windows.Forms.Timer

#Region "Windows Form Designer generated code"
    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.labelStyle = New System.Windows.Forms.Label
        Me.labelValue = New System.Windows.Forms.Label
        Me.labelSampleLabels = New System.Windows.Forms.Label
        Me.comboBoxStyle = New System.Windows.Forms.ComboBox
        Me.groupBoxAutoRun = New System.Windows.Forms.GroupBox
        Me.numericUpDownSpeed = New System.Windows.Forms.NumericUpDown
        Me.numericUpDownStep = New System.Windows.Forms.NumericUpDown
        Me.labelStep = New System.Windows.Forms.Label
        Me.labelSpeed = New System.Windows.Forms.Label
        Me.checkBoxAutoRun = New System.Windows.Forms.CheckBox
        Me.comboBoxFormats = New System.Windows.Forms.ComboBox
        Me.checkBoxLabel = New System.Windows.Forms.CheckBox
        Me.trackBarValue = New System.Windows.Forms.TrackBar
        Me.groupBoxFormats = New System.Windows.Forms.GroupBox
        Me.checkBoxBackgroundImage = New System.Windows.Forms.CheckBox
        Me.checkBoxGradient = New System.Windows.Forms.CheckBox
        Me.checkBoxThemes = New System.Windows.Forms.CheckBox
        Me.ultraProgressBarVertical = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.ultraProgressBarHorizontal = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.timerAutoRun = New System.Windows.Forms.Timer(Me.components)
        Me.groupBoxAutoRun.SuspendLayout()
        CType(Me.numericUpDownSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numericUpDownStep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trackBarValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBoxFormats.SuspendLayout()
        Me.SuspendLayout()
        '
        'labelStyle
        '
        resources.ApplyResources(Me.labelStyle, "labelStyle")
        Me.labelStyle.Name = "labelStyle"
        '
        'labelValue
        '
        resources.ApplyResources(Me.labelValue, "labelValue")
        Me.labelValue.Name = "labelValue"
        '
        'labelSampleLabels
        '
        resources.ApplyResources(Me.labelSampleLabels, "labelSampleLabels")
        Me.labelSampleLabels.Name = "labelSampleLabels"
        '
        'comboBoxStyle
        '
        resources.ApplyResources(Me.comboBoxStyle, "comboBoxStyle")
        Me.comboBoxStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboBoxStyle.Name = "comboBoxStyle"
        '
        'groupBoxAutoRun
        '
        resources.ApplyResources(Me.groupBoxAutoRun, "groupBoxAutoRun")
        Me.groupBoxAutoRun.Controls.Add(Me.numericUpDownSpeed)
        Me.groupBoxAutoRun.Controls.Add(Me.numericUpDownStep)
        Me.groupBoxAutoRun.Controls.Add(Me.labelStep)
        Me.groupBoxAutoRun.Controls.Add(Me.labelSpeed)
        Me.groupBoxAutoRun.Controls.Add(Me.checkBoxAutoRun)
        Me.groupBoxAutoRun.Name = "groupBoxAutoRun"
        Me.groupBoxAutoRun.TabStop = False
        '
        'numericUpDownSpeed
        '
        resources.ApplyResources(Me.numericUpDownSpeed, "numericUpDownSpeed")
        Me.numericUpDownSpeed.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numericUpDownSpeed.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numericUpDownSpeed.Name = "numericUpDownSpeed"
        Me.numericUpDownSpeed.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'numericUpDownStep
        '
        resources.ApplyResources(Me.numericUpDownStep, "numericUpDownStep")
        Me.numericUpDownStep.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numericUpDownStep.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.numericUpDownStep.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numericUpDownStep.Name = "numericUpDownStep"
        Me.numericUpDownStep.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'labelStep
        '
        resources.ApplyResources(Me.labelStep, "labelStep")
        Me.labelStep.Name = "labelStep"
        '
        'labelSpeed
        '
        resources.ApplyResources(Me.labelSpeed, "labelSpeed")
        Me.labelSpeed.Name = "labelSpeed"
        '
        'checkBoxAutoRun
        '
        resources.ApplyResources(Me.checkBoxAutoRun, "checkBoxAutoRun")
        Me.checkBoxAutoRun.Name = "checkBoxAutoRun"
        '
        'comboBoxFormats
        '
        resources.ApplyResources(Me.comboBoxFormats, "comboBoxFormats")
        Me.comboBoxFormats.Items.AddRange(New Object() {resources.GetString("comboBoxFormats.Items"), resources.GetString("comboBoxFormats.Items1"), resources.GetString("comboBoxFormats.Items2"), resources.GetString("comboBoxFormats.Items3"), resources.GetString("comboBoxFormats.Items4"), resources.GetString("comboBoxFormats.Items5"), resources.GetString("comboBoxFormats.Items6")})
        Me.comboBoxFormats.Name = "comboBoxFormats"
        '
        'checkBoxLabel
        '
        resources.ApplyResources(Me.checkBoxLabel, "checkBoxLabel")
        Me.checkBoxLabel.Checked = True
        Me.checkBoxLabel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkBoxLabel.Name = "checkBoxLabel"
        '
        'trackBarValue
        '
        resources.ApplyResources(Me.trackBarValue, "trackBarValue")
        Me.trackBarValue.Name = "trackBarValue"
        Me.trackBarValue.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'groupBoxFormats
        '
        resources.ApplyResources(Me.groupBoxFormats, "groupBoxFormats")
        Me.groupBoxFormats.Controls.Add(Me.checkBoxBackgroundImage)
        Me.groupBoxFormats.Controls.Add(Me.checkBoxGradient)
        Me.groupBoxFormats.Name = "groupBoxFormats"
        Me.groupBoxFormats.TabStop = False
        '
        'checkBoxBackgroundImage
        '
        resources.ApplyResources(Me.checkBoxBackgroundImage, "checkBoxBackgroundImage")
        Me.checkBoxBackgroundImage.Name = "checkBoxBackgroundImage"
        '
        'checkBoxGradient
        '
        resources.ApplyResources(Me.checkBoxGradient, "checkBoxGradient")
        Me.checkBoxGradient.Name = "checkBoxGradient"
        '
        'checkBoxThemes
        '
        resources.ApplyResources(Me.checkBoxThemes, "checkBoxThemes")
        Me.checkBoxThemes.Name = "checkBoxThemes"
        '
        'ultraProgressBarVertical
        '
        resources.ApplyResources(Me.ultraProgressBarVertical, "ultraProgressBarVertical")
        Me.ultraProgressBarVertical.Name = "ultraProgressBarVertical"
        Me.ultraProgressBarVertical.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.ultraProgressBarVertical.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ultraProgressBarHorizontal
        '
        resources.ApplyResources(Me.ultraProgressBarHorizontal, "ultraProgressBarHorizontal")
        Me.ultraProgressBarHorizontal.Name = "ultraProgressBarHorizontal"
        Me.ultraProgressBarHorizontal.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'timerAutoRun
        '
        Me.timerAutoRun.Interval = 10
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.labelStyle)
        Me.Controls.Add(Me.labelValue)
        Me.Controls.Add(Me.labelSampleLabels)
        Me.Controls.Add(Me.comboBoxStyle)
        Me.Controls.Add(Me.groupBoxAutoRun)
        Me.Controls.Add(Me.comboBoxFormats)
        Me.Controls.Add(Me.checkBoxLabel)
        Me.Controls.Add(Me.trackBarValue)
        Me.Controls.Add(Me.groupBoxFormats)
        Me.Controls.Add(Me.checkBoxThemes)
        Me.Controls.Add(Me.ultraProgressBarVertical)
        Me.Controls.Add(Me.ultraProgressBarHorizontal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Form1"
        Me.groupBoxAutoRun.ResumeLayout(False)
        Me.groupBoxAutoRun.PerformLayout()
        CType(Me.numericUpDownSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numericUpDownStep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trackBarValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBoxFormats.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
