Partial Class frmUltraToolTipsBasicFeatures
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents grpTooltipBehavior As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents uneAutoPopDelay As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblAutoPopDelay As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents uneInitialDelay As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblInitialDelay As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblToolTip2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpToolTipContents As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblImage As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTitle As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lbCustomImage As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblText As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cboImage As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtCustomImage As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblTitle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtText As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblToolTip As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ultraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents ultraToolTipManager2 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents grpToolTipAppearance As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblHatchStyle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cboHatchStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblGradientStyle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cboGradientStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblBackColor2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ucpBackColor2 As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents lblBackColor As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ucpBackColor As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents lblToolTipBorderColor As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ucpToolTipBorderColor As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents lblForeColor As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ucpForeColor As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents ucpTitleForeColor As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents lblTitleForeColor As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblOffice2007ColorScheme As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cboOffice2007ColorScheme As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblDisplayStyle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cboDisplayStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblToolTipTextStyle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cboToolTipTextStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents fteFormattedToolTipText As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents lblToolTipTextFormatted As Infragistics.Win.Misc.UltraLabel

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUltraToolTipsBasicFeatures))
        Dim UltraToolTipInfo15 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo16 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("This determines the display style of the tooltip.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo17 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("AutoPopDelay determines how much time (in milliseconds) before the tooltip au" & _
                "tomatically times out and disappears.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo18 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo(resources.GetString("uneInitialDelay.UltraToolTip"), Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo14 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[False])
        Dim UltraToolTipInfo9 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("This is the formatted tooltip text. It will take precedence over the ToolTip Text" & _
                " unless TextStyle is set to Raw.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo10 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("This is the tooltip title. The title appears above the text and will be in bold" & _
                " by default. The phrase ""What does Me do?"" above is the title of Me tooltip.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo11 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("This determines the image that will be displayed in the tooltip title. You can ch" & _
                "oose a predefined image, or choose custom and choose any image file you like.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim UltraToolTipInfo12 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("If the ToolTipImage property is set to Custom (or Default) you can click the ell" & _
                "ipsis button and choose a file to display in the tooltip title.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo13 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("This is the text of the tooltip.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("This text will appear in the tooltip.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo(resources.GetString("cboHatchStyle.UltraToolTip"), Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Choosing a Gradient Style will make the tooltip background display with a gradien" & _
                "t. Be sure to set both BackColor and BackColor2 for Me to work.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("This is a second BackColor for the tooltip. It will be used only if either Gradie" & _
                "ntStyle or HatchStyle are set.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Choose a BackColor for the tooltip.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo6 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Determines the color of the tooltip border.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo7 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Choose the color of the tooltip text. The title will use the same color, unless y" & _
                "ou choose a color from the ""Title ForeColor"" box below.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo8 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("This determines the color of the title text. By default, the title text will be th" & _
                "e same as the ForeColor above. But you can make it a different color.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Me.grpTooltipBehavior = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblToolTipTextStyle = New Infragistics.Win.Misc.UltraLabel
        Me.cboToolTipTextStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblOffice2007ColorScheme = New Infragistics.Win.Misc.UltraLabel
        Me.cboOffice2007ColorScheme = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblDisplayStyle = New Infragistics.Win.Misc.UltraLabel
        Me.cboDisplayStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.uneAutoPopDelay = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblAutoPopDelay = New Infragistics.Win.Misc.UltraLabel
        Me.uneInitialDelay = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblInitialDelay = New Infragistics.Win.Misc.UltraLabel
        Me.lblToolTip2 = New Infragistics.Win.Misc.UltraLabel
        Me.grpToolTipContents = New Infragistics.Win.Misc.UltraGroupBox
        Me.fteFormattedToolTipText = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.lblToolTipTextFormatted = New Infragistics.Win.Misc.UltraLabel
        Me.lblImage = New Infragistics.Win.Misc.UltraLabel
        Me.txtTitle = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lbCustomImage = New Infragistics.Win.Misc.UltraLabel
        Me.lblText = New Infragistics.Win.Misc.UltraLabel
        Me.cboImage = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtCustomImage = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblTitle = New Infragistics.Win.Misc.UltraLabel
        Me.txtText = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblToolTip = New Infragistics.Win.Misc.UltraLabel
        Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ultraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.ultraToolTipManager2 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.cboHatchStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboGradientStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ucpBackColor2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.ucpBackColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.ucpToolTipBorderColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.ucpForeColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.ucpTitleForeColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.grpToolTipAppearance = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblHatchStyle = New Infragistics.Win.Misc.UltraLabel
        Me.lblGradientStyle = New Infragistics.Win.Misc.UltraLabel
        Me.lblBackColor2 = New Infragistics.Win.Misc.UltraLabel
        Me.lblBackColor = New Infragistics.Win.Misc.UltraLabel
        Me.lblToolTipBorderColor = New Infragistics.Win.Misc.UltraLabel
        Me.lblForeColor = New Infragistics.Win.Misc.UltraLabel
        Me.lblTitleForeColor = New Infragistics.Win.Misc.UltraLabel
        CType(Me.grpTooltipBehavior, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTooltipBehavior.SuspendLayout()
        CType(Me.cboToolTipTextStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOffice2007ColorScheme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDisplayStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uneAutoPopDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uneInitialDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpToolTipContents, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpToolTipContents.SuspendLayout()
        CType(Me.txtTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboHatchStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGradientStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpBackColor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpBackColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpToolTipBorderColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpForeColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpTitleForeColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpToolTipAppearance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpToolTipAppearance.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpTooltipBehavior
        '
        Me.grpTooltipBehavior.Controls.Add(Me.lblToolTipTextStyle)
        Me.grpTooltipBehavior.Controls.Add(Me.cboToolTipTextStyle)
        Me.grpTooltipBehavior.Controls.Add(Me.lblOffice2007ColorScheme)
        Me.grpTooltipBehavior.Controls.Add(Me.cboOffice2007ColorScheme)
        Me.grpTooltipBehavior.Controls.Add(Me.lblDisplayStyle)
        Me.grpTooltipBehavior.Controls.Add(Me.cboDisplayStyle)
        Me.grpTooltipBehavior.Controls.Add(Me.uneAutoPopDelay)
        Me.grpTooltipBehavior.Controls.Add(Me.lblAutoPopDelay)
        Me.grpTooltipBehavior.Controls.Add(Me.uneInitialDelay)
        Me.grpTooltipBehavior.Controls.Add(Me.lblInitialDelay)
        resources.ApplyResources(Me.grpTooltipBehavior, "grpTooltipBehavior")
        Me.grpTooltipBehavior.Name = "grpTooltipBehavior"
        '
        'lblToolTipTextStyle
        '
        resources.ApplyResources(Me.lblToolTipTextStyle, "lblToolTipTextStyle")
        Me.lblToolTipTextStyle.Name = "lblToolTipTextStyle"
        '
        'cboToolTipTextStyle
        '
        Me.cboToolTipTextStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cboToolTipTextStyle, "cboToolTipTextStyle")
        Me.cboToolTipTextStyle.Name = "cboToolTipTextStyle"
        resources.ApplyResources(UltraToolTipInfo15, "UltraToolTipInfo15")
        Me.ultraToolTipManager2.SetUltraToolTip(Me.cboToolTipTextStyle, UltraToolTipInfo15)
        '
        'lblOffice2007ColorScheme
        '
        resources.ApplyResources(Me.lblOffice2007ColorScheme, "lblOffice2007ColorScheme")
        Me.lblOffice2007ColorScheme.Name = "lblOffice2007ColorScheme"
        '
        'cboOffice2007ColorScheme
        '
        Me.cboOffice2007ColorScheme.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cboOffice2007ColorScheme, "cboOffice2007ColorScheme")
        Me.cboOffice2007ColorScheme.Name = "cboOffice2007ColorScheme"
        '
        'lblDisplayStyle
        '
        resources.ApplyResources(Me.lblDisplayStyle, "lblDisplayStyle")
        Me.lblDisplayStyle.Name = "lblDisplayStyle"
        '
        'cboDisplayStyle
        '
        Me.cboDisplayStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cboDisplayStyle, "cboDisplayStyle")
        Me.cboDisplayStyle.Name = "cboDisplayStyle"
        resources.ApplyResources(UltraToolTipInfo16, "UltraToolTipInfo16")
        Me.ultraToolTipManager2.SetUltraToolTip(Me.cboDisplayStyle, UltraToolTipInfo16)
        '
        'uneAutoPopDelay
        '
        resources.ApplyResources(Me.uneAutoPopDelay, "uneAutoPopDelay")
        Me.uneAutoPopDelay.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.uneAutoPopDelay.MaskInput = "nnnn"
        Me.uneAutoPopDelay.MaxValue = 9999
        Me.uneAutoPopDelay.MinValue = 0
        Me.uneAutoPopDelay.Name = "uneAutoPopDelay"
        Me.uneAutoPopDelay.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.uneAutoPopDelay.SpinWrap = True
        resources.ApplyResources(UltraToolTipInfo17, "UltraToolTipInfo17")
        Me.ultraToolTipManager2.SetUltraToolTip(Me.uneAutoPopDelay, UltraToolTipInfo17)
        Me.uneAutoPopDelay.Value = 5000
        '
        'lblAutoPopDelay
        '
        resources.ApplyResources(Me.lblAutoPopDelay, "lblAutoPopDelay")
        Me.lblAutoPopDelay.Name = "lblAutoPopDelay"
        '
        'uneInitialDelay
        '
        resources.ApplyResources(Me.uneInitialDelay, "uneInitialDelay")
        Me.uneInitialDelay.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.uneInitialDelay.MaskInput = "nnnn"
        Me.uneInitialDelay.MaxValue = 9999
        Me.uneInitialDelay.MinValue = 0
        Me.uneInitialDelay.Name = "uneInitialDelay"
        Me.uneInitialDelay.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.uneInitialDelay.SpinWrap = True
        resources.ApplyResources(UltraToolTipInfo18, "UltraToolTipInfo18")
        Me.ultraToolTipManager2.SetUltraToolTip(Me.uneInitialDelay, UltraToolTipInfo18)
        Me.uneInitialDelay.Value = 500
        '
        'lblInitialDelay
        '
        resources.ApplyResources(Me.lblInitialDelay, "lblInitialDelay")
        Me.lblInitialDelay.Name = "lblInitialDelay"
        '
        'lblToolTip2
        '
        resources.ApplyResources(Me.lblToolTip2, "lblToolTip2")
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.lblToolTip2.Appearance = Appearance2
        Me.lblToolTip2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.lblToolTip2.Name = "lblToolTip2"
        UltraToolTipInfo14.Enabled = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraToolTipManager1.SetUltraToolTip(Me.lblToolTip2, UltraToolTipInfo14)
        '
        'grpToolTipContents
        '
        Me.grpToolTipContents.Controls.Add(Me.fteFormattedToolTipText)
        Me.grpToolTipContents.Controls.Add(Me.lblToolTipTextFormatted)
        Me.grpToolTipContents.Controls.Add(Me.lblImage)
        Me.grpToolTipContents.Controls.Add(Me.txtTitle)
        Me.grpToolTipContents.Controls.Add(Me.lbCustomImage)
        Me.grpToolTipContents.Controls.Add(Me.lblText)
        Me.grpToolTipContents.Controls.Add(Me.cboImage)
        Me.grpToolTipContents.Controls.Add(Me.txtCustomImage)
        Me.grpToolTipContents.Controls.Add(Me.lblTitle)
        Me.grpToolTipContents.Controls.Add(Me.txtText)
        resources.ApplyResources(Me.grpToolTipContents, "grpToolTipContents")
        Me.grpToolTipContents.Name = "grpToolTipContents"
        '
        'fteFormattedToolTipText
        '
        resources.ApplyResources(Me.fteFormattedToolTipText, "fteFormattedToolTipText")
        Me.fteFormattedToolTipText.Name = "fteFormattedToolTipText"
        resources.ApplyResources(UltraToolTipInfo9, "UltraToolTipInfo9")
        Me.ultraToolTipManager2.SetUltraToolTip(Me.fteFormattedToolTipText, UltraToolTipInfo9)
        '
        'lblToolTipTextFormatted
        '
        resources.ApplyResources(Me.lblToolTipTextFormatted, "lblToolTipTextFormatted")
        Me.lblToolTipTextFormatted.Name = "lblToolTipTextFormatted"
        '
        'lblImage
        '
        resources.ApplyResources(Me.lblImage, "lblImage")
        Me.lblImage.Name = "lblImage"
        '
        'txtTitle
        '
        resources.ApplyResources(Me.txtTitle, "txtTitle")
        Me.txtTitle.Name = "txtTitle"
        resources.ApplyResources(UltraToolTipInfo10, "UltraToolTipInfo10")
        Me.ultraToolTipManager2.SetUltraToolTip(Me.txtTitle, UltraToolTipInfo10)
        '
        'lbCustomImage
        '
        resources.ApplyResources(Me.lbCustomImage, "lbCustomImage")
        Me.lbCustomImage.Name = "lbCustomImage"
        '
        'lblText
        '
        resources.ApplyResources(Me.lblText, "lblText")
        Me.lblText.Name = "lblText"
        '
        'cboImage
        '
        resources.ApplyResources(Me.cboImage, "cboImage")
        Me.cboImage.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboImage.Name = "cboImage"
        resources.ApplyResources(UltraToolTipInfo11, "UltraToolTipInfo11")
        Me.ultraToolTipManager2.SetUltraToolTip(Me.cboImage, UltraToolTipInfo11)
        '
        'txtCustomImage
        '
        resources.ApplyResources(Me.txtCustomImage, "txtCustomImage")
        resources.ApplyResources(EditorButton1, "editorButton1")
        Me.txtCustomImage.ButtonsRight.Add(EditorButton1)
        Me.txtCustomImage.Name = "txtCustomImage"
        Me.txtCustomImage.ReadOnly = True
        resources.ApplyResources(UltraToolTipInfo12, "UltraToolTipInfo12")
        Me.ultraToolTipManager2.SetUltraToolTip(Me.txtCustomImage, UltraToolTipInfo12)
        '
        'lblTitle
        '
        resources.ApplyResources(Me.lblTitle, "lblTitle")
        Me.lblTitle.Name = "lblTitle"
        '
        'txtText
        '
        resources.ApplyResources(Me.txtText, "txtText")
        Me.txtText.Name = "txtText"
        resources.ApplyResources(UltraToolTipInfo13, "UltraToolTipInfo13")
        Me.ultraToolTipManager2.SetUltraToolTip(Me.txtText, UltraToolTipInfo13)
        '
        'lblToolTip
        '
        resources.ApplyResources(Me.lblToolTip, "lblToolTip")
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.lblToolTip.Appearance = Appearance1
        Me.lblToolTip.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.lblToolTip.Name = "lblToolTip"
        resources.ApplyResources(UltraToolTipInfo1, "UltraToolTipInfo1")
        Me.ultraToolTipManager1.SetUltraToolTip(Me.lblToolTip, UltraToolTipInfo1)
        '
        'openFileDialog1
        '
        Me.openFileDialog1.DefaultExt = "bmp"
        resources.ApplyResources(Me.openFileDialog1, "openFileDialog1")
        '
        'ultraToolTipManager1
        '
        Me.ultraToolTipManager1.ContainingControl = Me
        '
        'ultraToolTipManager2
        '
        Me.ultraToolTipManager2.AutoPopDelay = 20000
        Me.ultraToolTipManager2.ContainingControl = Me
        Me.ultraToolTipManager2.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        resources.ApplyResources(Me.ultraToolTipManager2, "ultraToolTipManager2")
        '
        'cboHatchStyle
        '
        resources.ApplyResources(Me.cboHatchStyle, "cboHatchStyle")
        Me.cboHatchStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboHatchStyle.Name = "cboHatchStyle"
        resources.ApplyResources(UltraToolTipInfo2, "UltraToolTipInfo2")
        Me.ultraToolTipManager2.SetUltraToolTip(Me.cboHatchStyle, UltraToolTipInfo2)
        '
        'cboGradientStyle
        '
        resources.ApplyResources(Me.cboGradientStyle, "cboGradientStyle")
        Me.cboGradientStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboGradientStyle.Name = "cboGradientStyle"
        resources.ApplyResources(UltraToolTipInfo3, "UltraToolTipInfo3")
        Me.ultraToolTipManager2.SetUltraToolTip(Me.cboGradientStyle, UltraToolTipInfo3)
        '
        'ucpBackColor2
        '
        resources.ApplyResources(Me.ucpBackColor2, "ucpBackColor2")
        Me.ucpBackColor2.DefaultColor = System.Drawing.Color.Transparent
        Me.ucpBackColor2.Name = "ucpBackColor2"
        resources.ApplyResources(UltraToolTipInfo4, "UltraToolTipInfo4")
        Me.ultraToolTipManager2.SetUltraToolTip(Me.ucpBackColor2, UltraToolTipInfo4)
        '
        'ucpBackColor
        '
        resources.ApplyResources(Me.ucpBackColor, "ucpBackColor")
        Me.ucpBackColor.DefaultColor = System.Drawing.SystemColors.Info
        Me.ucpBackColor.Name = "ucpBackColor"
        resources.ApplyResources(UltraToolTipInfo5, "UltraToolTipInfo5")
        Me.ultraToolTipManager2.SetUltraToolTip(Me.ucpBackColor, UltraToolTipInfo5)
        '
        'ucpToolTipBorderColor
        '
        resources.ApplyResources(Me.ucpToolTipBorderColor, "ucpToolTipBorderColor")
        Me.ucpToolTipBorderColor.DefaultColor = System.Drawing.SystemColors.WindowFrame
        Me.ucpToolTipBorderColor.Name = "ucpToolTipBorderColor"
        resources.ApplyResources(UltraToolTipInfo6, "UltraToolTipInfo6")
        Me.ultraToolTipManager2.SetUltraToolTip(Me.ucpToolTipBorderColor, UltraToolTipInfo6)
        '
        'ucpForeColor
        '
        resources.ApplyResources(Me.ucpForeColor, "ucpForeColor")
        Me.ucpForeColor.DefaultColor = System.Drawing.SystemColors.InfoText
        Me.ucpForeColor.Name = "ucpForeColor"
        resources.ApplyResources(UltraToolTipInfo7, "UltraToolTipInfo7")
        Me.ultraToolTipManager2.SetUltraToolTip(Me.ucpForeColor, UltraToolTipInfo7)
        '
        'ucpTitleForeColor
        '
        resources.ApplyResources(Me.ucpTitleForeColor, "ucpTitleForeColor")
        Me.ucpTitleForeColor.DefaultColor = System.Drawing.SystemColors.InfoText
        Me.ucpTitleForeColor.Name = "ucpTitleForeColor"
        resources.ApplyResources(UltraToolTipInfo8, "UltraToolTipInfo8")
        Me.ultraToolTipManager2.SetUltraToolTip(Me.ucpTitleForeColor, UltraToolTipInfo8)
        '
        'grpToolTipAppearance
        '
        Me.grpToolTipAppearance.Controls.Add(Me.lblHatchStyle)
        Me.grpToolTipAppearance.Controls.Add(Me.cboHatchStyle)
        Me.grpToolTipAppearance.Controls.Add(Me.lblGradientStyle)
        Me.grpToolTipAppearance.Controls.Add(Me.cboGradientStyle)
        Me.grpToolTipAppearance.Controls.Add(Me.lblBackColor2)
        Me.grpToolTipAppearance.Controls.Add(Me.ucpBackColor2)
        Me.grpToolTipAppearance.Controls.Add(Me.lblBackColor)
        Me.grpToolTipAppearance.Controls.Add(Me.ucpBackColor)
        Me.grpToolTipAppearance.Controls.Add(Me.lblToolTipBorderColor)
        Me.grpToolTipAppearance.Controls.Add(Me.ucpToolTipBorderColor)
        Me.grpToolTipAppearance.Controls.Add(Me.lblForeColor)
        Me.grpToolTipAppearance.Controls.Add(Me.ucpForeColor)
        Me.grpToolTipAppearance.Controls.Add(Me.ucpTitleForeColor)
        Me.grpToolTipAppearance.Controls.Add(Me.lblTitleForeColor)
        resources.ApplyResources(Me.grpToolTipAppearance, "grpToolTipAppearance")
        Me.grpToolTipAppearance.Name = "grpToolTipAppearance"
        '
        'lblHatchStyle
        '
        resources.ApplyResources(Me.lblHatchStyle, "lblHatchStyle")
        Me.lblHatchStyle.Name = "lblHatchStyle"
        '
        'lblGradientStyle
        '
        resources.ApplyResources(Me.lblGradientStyle, "lblGradientStyle")
        Me.lblGradientStyle.Name = "lblGradientStyle"
        '
        'lblBackColor2
        '
        resources.ApplyResources(Me.lblBackColor2, "lblBackColor2")
        Me.lblBackColor2.Name = "lblBackColor2"
        '
        'lblBackColor
        '
        resources.ApplyResources(Me.lblBackColor, "lblBackColor")
        Me.lblBackColor.Name = "lblBackColor"
        '
        'lblToolTipBorderColor
        '
        resources.ApplyResources(Me.lblToolTipBorderColor, "lblToolTipBorderColor")
        Me.lblToolTipBorderColor.Name = "lblToolTipBorderColor"
        '
        'lblForeColor
        '
        resources.ApplyResources(Me.lblForeColor, "lblForeColor")
        Me.lblForeColor.Name = "lblForeColor"
        '
        'lblTitleForeColor
        '
        resources.ApplyResources(Me.lblTitleForeColor, "lblTitleForeColor")
        Me.lblTitleForeColor.Name = "lblTitleForeColor"
        '
        'frmUltraToolTipsBasicFeatures
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.lblToolTip)
        Me.Controls.Add(Me.grpToolTipAppearance)
        Me.Controls.Add(Me.grpTooltipBehavior)
        Me.Controls.Add(Me.grpToolTipContents)
        Me.Controls.Add(Me.lblToolTip2)
        Me.Name = "frmUltraToolTipsBasicFeatures"
        CType(Me.grpTooltipBehavior, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTooltipBehavior.ResumeLayout(False)
        Me.grpTooltipBehavior.PerformLayout()
        CType(Me.cboToolTipTextStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOffice2007ColorScheme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDisplayStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uneAutoPopDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uneInitialDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpToolTipContents, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpToolTipContents.ResumeLayout(False)
        Me.grpToolTipContents.PerformLayout()
        CType(Me.txtTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboHatchStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGradientStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpBackColor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpBackColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpToolTipBorderColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpForeColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpTitleForeColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpToolTipAppearance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpToolTipAppearance.ResumeLayout(False)
        Me.grpToolTipAppearance.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
