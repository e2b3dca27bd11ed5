<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UltraTrackBarForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim appearance3 As New Infragistics.Win.Appearance()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(UltraTrackBarForm))
        Dim appearance2 As New Infragistics.Win.Appearance()
        Dim appearance4 As New Infragistics.Win.Appearance()
        Dim appearance5 As New Infragistics.Win.Appearance()
        Dim appearance1 As New Infragistics.Win.Appearance()
        Dim appearance6 As New Infragistics.Win.Appearance()
        Me.lblScale = New Infragistics.Win.Misc.UltraLabel()
        Me.utbScale = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblBrightness = New Infragistics.Win.Misc.UltraLabel()
        Me.lblSaturation = New Infragistics.Win.Misc.UltraLabel()
        Me.lblHue = New Infragistics.Win.Misc.UltraLabel()
        Me.utbBrightness = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.utbSaturation = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblRectHeight = New Infragistics.Win.Misc.UltraLabel()
        Me.lblRectWidth = New Infragistics.Win.Misc.UltraLabel()
        Me.utbHue = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.utbRectHeight = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.utbRectWidth = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        CType(Me.utbScale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbBrightness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbSaturation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbHue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbRectHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbRectWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'appearance3
        '
        resources.ApplyResources(appearance3, "appearance3")
        resources.ApplyResources(appearance3.FontData, "appearance3.FontData")
        appearance3.ForceApplyResources = "FontData|"
        Me.lblScale.Appearance = appearance3
        resources.ApplyResources(Me.lblScale, "lblScale")
        Me.lblScale.Name = "lblScale"
        '
        'utbScale
        '
        resources.ApplyResources(Me.utbScale, "utbScale")
        Me.utbScale.Name = "utbScale"
        '
        'ultraLabel1
        '
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'appearance2
        '
        resources.ApplyResources(appearance2, "appearance2")
        resources.ApplyResources(appearance2.FontData, "appearance2.FontData")
        appearance2.ForceApplyResources = "FontData|"
        Me.lblBrightness.Appearance = appearance2
        resources.ApplyResources(Me.lblBrightness, "lblBrightness")
        Me.lblBrightness.Name = "lblBrightness"
        '
        'appearance4
        '
        resources.ApplyResources(appearance4, "appearance4")
        resources.ApplyResources(appearance4.FontData, "appearance4.FontData")
        appearance4.ForceApplyResources = "FontData|"
        Me.lblSaturation.Appearance = appearance4
        resources.ApplyResources(Me.lblSaturation, "lblSaturation")
        Me.lblSaturation.Name = "lblSaturation"
        '
        'appearance5
        '
        resources.ApplyResources(appearance5, "appearance5")
        resources.ApplyResources(appearance5.FontData, "appearance5.FontData")
        appearance5.ForceApplyResources = "FontData|"
        Me.lblHue.Appearance = appearance5
        resources.ApplyResources(Me.lblHue, "lblHue")
        Me.lblHue.Name = "lblHue"
        '
        'utbBrightness
        '
        resources.ApplyResources(Me.utbBrightness, "utbBrightness")
        Me.utbBrightness.Name = "utbBrightness"
        Me.utbBrightness.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'utbSaturation
        '
        resources.ApplyResources(Me.utbSaturation, "utbSaturation")
        Me.utbSaturation.Name = "utbSaturation"
        Me.utbSaturation.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'appearance1
        '
        resources.ApplyResources(appearance1, "appearance1")
        resources.ApplyResources(appearance1.FontData, "appearance1.FontData")
        appearance1.ForceApplyResources = "FontData|"
        Me.lblRectHeight.Appearance = appearance1
        resources.ApplyResources(Me.lblRectHeight, "lblRectHeight")
        Me.lblRectHeight.Name = "lblRectHeight"
        '
        'appearance6
        '
        resources.ApplyResources(appearance6, "appearance6")
        resources.ApplyResources(appearance6.FontData, "appearance6.FontData")
        appearance6.ForceApplyResources = "FontData|"
        Me.lblRectWidth.Appearance = appearance6
        resources.ApplyResources(Me.lblRectWidth, "lblRectWidth")
        Me.lblRectWidth.Name = "lblRectWidth"
        '
        'utbHue
        '
        resources.ApplyResources(Me.utbHue, "utbHue")
        Me.utbHue.Name = "utbHue"
        Me.utbHue.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'utbRectHeight
        '
        resources.ApplyResources(Me.utbRectHeight, "utbRectHeight")
        Me.utbRectHeight.Name = "utbRectHeight"
        Me.utbRectHeight.Orientation = System.Windows.Forms.Orientation.Vertical
        '
        'pictureBox1
        '
        resources.ApplyResources(Me.pictureBox1, "pictureBox1")
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.TabStop = False
        '
        'utbRectWidth
        '
        resources.ApplyResources(Me.utbRectWidth, "utbRectWidth")
        Me.utbRectWidth.Name = "utbRectWidth"
        Me.utbRectWidth.TickmarkSettingsMinor.TrackOffset = 5
        '
        'UltraTrackBarForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblScale)
        Me.Controls.Add(Me.utbScale)
        Me.Controls.Add(Me.ultraLabel1)
        Me.Controls.Add(Me.lblBrightness)
        Me.Controls.Add(Me.lblSaturation)
        Me.Controls.Add(Me.lblHue)
        Me.Controls.Add(Me.utbBrightness)
        Me.Controls.Add(Me.utbSaturation)
        Me.Controls.Add(Me.lblRectHeight)
        Me.Controls.Add(Me.lblRectWidth)
        Me.Controls.Add(Me.utbHue)
        Me.Controls.Add(Me.utbRectHeight)
        Me.Controls.Add(Me.pictureBox1)
        Me.Controls.Add(Me.utbRectWidth)
        Me.Name = "UltraTrackBarForm"
        CType(Me.utbScale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbBrightness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbSaturation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbHue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbRectHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbRectWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents lblScale As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbScale As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblBrightness As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblSaturation As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblHue As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbBrightness As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents utbSaturation As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblRectHeight As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblRectWidth As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbHue As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents utbRectHeight As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents pictureBox1 As System.Windows.Forms.PictureBox
    Private WithEvents utbRectWidth As Infragistics.Win.UltraWinEditors.UltraTrackBar
End Class
