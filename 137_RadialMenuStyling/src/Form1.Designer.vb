<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim RadialMenuTool19 As Infragistics.Win.UltraWinRadialMenu.RadialMenuTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuTool()
        Dim RadialMenuTool28 As Infragistics.Win.UltraWinRadialMenu.RadialMenuTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Color")
        Dim RadialMenuColorTool1 As Infragistics.Win.UltraWinRadialMenu.RadialMenuColorTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorTool("Fill", System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer)))
        Dim RadialMenuColorWellTool1 As Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer)))
        Dim RadialMenuColorWellTool2 As Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer)))
        Dim RadialMenuColorWellTool3 As Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(164, Byte), Integer)))
        Dim RadialMenuColorWellTool4 As Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(206, Byte), Integer)))
        Dim RadialMenuColorWellTool5 As Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer)))
        Dim RadialMenuColorWellTool6 As Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.White)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim RadialMenuColorTool2 As Infragistics.Win.UltraWinRadialMenu.RadialMenuColorTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorTool("Font", System.Drawing.Color.Black)
        Dim RadialMenuColorWellTool7 As Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(30, Byte), Integer)))
        Dim RadialMenuColorWellTool8 As Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)))
        Dim RadialMenuColorWellTool9 As Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Green)
        Dim RadialMenuColorWellTool10 As Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(96, Byte), Integer)))
        Dim RadialMenuColorWellTool11 As Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Black)
        Dim RadialMenuColorWellTool12 As Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Black)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim RadialMenuColorTool3 As Infragistics.Win.UltraWinRadialMenu.RadialMenuColorTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorTool("Highlight", System.Drawing.Color.Yellow)
        Dim RadialMenuColorWellTool13 As Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Yellow)
        Dim RadialMenuColorWellTool14 As Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Yellow)
        Dim RadialMenuColorWellTool15 As Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Red)
        Dim RadialMenuColorWellTool16 As Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Lime)
        Dim RadialMenuColorWellTool17 As Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Aqua)
        Dim RadialMenuColorWellTool18 As Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.White)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim RadialMenuTool29 As Infragistics.Win.UltraWinRadialMenu.RadialMenuTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Copy")
        Dim RadialMenuTool30 As Infragistics.Win.UltraWinRadialMenu.RadialMenuTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Cut")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim RadialMenuTool31 As Infragistics.Win.UltraWinRadialMenu.RadialMenuTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Copy")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim RadialMenuTool32 As Infragistics.Win.UltraWinRadialMenu.RadialMenuTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Paste")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim RadialMenuListTool1 As Infragistics.Win.UltraWinRadialMenu.RadialMenuListTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuListTool("List")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim RadialMenuNumericTool1 As Infragistics.Win.UltraWinRadialMenu.RadialMenuNumericTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuNumericTool("Font Size")
        Dim RadialMenuNumericGaugeTool1 As Infragistics.Win.UltraWinRadialMenu.RadialMenuNumericGaugeTool = New Infragistics.Win.UltraWinRadialMenu.RadialMenuNumericGaugeTool()
        Dim NumericGaugeToolTickmark1 As Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark = New Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(9)
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.lblSampleDescription = New System.Windows.Forms.Label()
        Me.btnLaunchAppStylist = New Infragistics.Win.Misc.UltraButton()
        Me.btnReset = New Infragistics.Win.Misc.UltraButton()
        Me.ultraComboSelectATheme = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraComboSelectAnElement = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblSelectATheme = New System.Windows.Forms.Label()
        Me.lblSelectAnElement = New System.Windows.Forms.Label()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.PropertyGrid1 = New System.Windows.Forms.PropertyGrid()
        Me.UltraRadialMenu1 = New Infragistics.Win.UltraWinRadialMenu.UltraRadialMenu(Me.components)
        Me.AppStylistRuntime1 = New Infragistics.Win.AppStyling.Runtime.AppStylistRuntime(Me.components)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.ultraComboSelectATheme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboSelectAnElement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.UltraRadialMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer3)
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.SplitContainer2, "SplitContainer2")
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.lblSampleDescription)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.btnLaunchAppStylist)
        Me.SplitContainer2.Panel2.Controls.Add(Me.btnReset)
        Me.SplitContainer2.Panel2.Controls.Add(Me.ultraComboSelectATheme)
        Me.SplitContainer2.Panel2.Controls.Add(Me.ultraComboSelectAnElement)
        Me.SplitContainer2.Panel2.Controls.Add(Me.lblSelectATheme)
        Me.SplitContainer2.Panel2.Controls.Add(Me.lblSelectAnElement)
        '
        'lblSampleDescription
        '
        resources.ApplyResources(Me.lblSampleDescription, "lblSampleDescription")
        Me.lblSampleDescription.Name = "lblSampleDescription"
        '
        'btnLaunchAppStylist
        '
        resources.ApplyResources(Me.btnLaunchAppStylist, "btnLaunchAppStylist")
        Me.btnLaunchAppStylist.Name = "btnLaunchAppStylist"
        '
        'btnReset
        '
        resources.ApplyResources(Me.btnReset, "btnReset")
        Me.btnReset.Name = "btnReset"
        '
        'ultraComboSelectATheme
        '
        resources.ApplyResources(Me.ultraComboSelectATheme, "ultraComboSelectATheme")
        Me.ultraComboSelectATheme.Name = "ultraComboSelectATheme"
        '
        'ultraComboSelectAnElement
        '
        resources.ApplyResources(Me.ultraComboSelectAnElement, "ultraComboSelectAnElement")
        Me.ultraComboSelectAnElement.Name = "ultraComboSelectAnElement"
        '
        'lblSelectATheme
        '
        resources.ApplyResources(Me.lblSelectATheme, "lblSelectATheme")
        Me.lblSelectATheme.Name = "lblSelectATheme"
        '
        'lblSelectAnElement
        '
        resources.ApplyResources(Me.lblSelectAnElement, "lblSelectAnElement")
        Me.lblSelectAnElement.Name = "lblSelectAnElement"
        '
        'SplitContainer3
        '
        Me.SplitContainer3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.SplitContainer3, "SplitContainer3")
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.BackColor = System.Drawing.Color.White
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.PropertyGrid1)
        '
        'PropertyGrid1
        '
        resources.ApplyResources(Me.PropertyGrid1, "PropertyGrid1")
        Me.PropertyGrid1.Name = "PropertyGrid1"
        '
        'UltraRadialMenu1
        '
        RadialMenuTool28.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.SpecifiedTool
        RadialMenuTool28.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.CenterButtonPoint
        RadialMenuTool28.Key = "Color"
        RadialMenuTool28.LastToggledChildToolIndex = 1
        RadialMenuTool28.Text = "Font"
        RadialMenuColorTool1.Checkable = True
        RadialMenuColorTool1.ChildToolDisplayStyle = Infragistics.Win.UltraWinRadialMenu.ChildToolDisplayStyle.FlyOut
        RadialMenuColorTool1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        RadialMenuColorTool1.Key = "Fill"
        RadialMenuColorTool1.LastToggledChildToolIndex = 0
        RadialMenuColorTool1.Text = "Fill"
        RadialMenuColorWellTool1.Checked = True
        RadialMenuColorWellTool1.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.Triggerable
        RadialMenuColorWellTool1.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.CenterButtonPoint
        RadialMenuColorWellTool1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        RadialMenuColorWellTool1.LastToggledChildToolIndex = 0
        RadialMenuColorWellTool2.Checked = True
        RadialMenuColorWellTool2.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        RadialMenuColorWellTool1.Tools.Add(RadialMenuColorWellTool2)
        RadialMenuColorWellTool1.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Yellow))
        RadialMenuColorWellTool1.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(37, Byte), Integer))))
        RadialMenuColorWellTool1.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(39, Byte), Integer))))
        RadialMenuColorWellTool1.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(35, Byte), Integer))))
        RadialMenuColorWellTool1.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(30, Byte), Integer))))
        RadialMenuColorWellTool1.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))))
        RadialMenuColorWellTool1.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(95, Byte), Integer))))
        RadialMenuColorWellTool3.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.Triggerable
        RadialMenuColorWellTool3.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.CenterButtonPoint
        RadialMenuColorWellTool3.Color = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(164, Byte), Integer))
        RadialMenuColorWellTool3.LastToggledChildToolIndex = 0
        RadialMenuColorWellTool3.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(164, Byte), Integer))))
        RadialMenuColorWellTool3.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(205, Byte), Integer))))
        RadialMenuColorWellTool3.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(141, Byte), Integer))))
        RadialMenuColorWellTool3.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Fuchsia))
        RadialMenuColorWellTool3.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(3, Byte), Integer), CType(CType(49, Byte), Integer))))
        RadialMenuColorWellTool3.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Maroon))
        RadialMenuColorWellTool3.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        RadialMenuColorWellTool3.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Red))
        RadialMenuColorWellTool4.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.Triggerable
        RadialMenuColorWellTool4.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.CenterButtonPoint
        RadialMenuColorWellTool4.Color = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(206, Byte), Integer))
        RadialMenuColorWellTool4.LastToggledChildToolIndex = 0
        RadialMenuColorWellTool4.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(206, Byte), Integer))))
        RadialMenuColorWellTool4.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Lime))
        RadialMenuColorWellTool4.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(30, Byte), Integer))))
        RadialMenuColorWellTool4.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(45, Byte), Integer))))
        RadialMenuColorWellTool4.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(45, Byte), Integer))))
        RadialMenuColorWellTool4.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Green))
        RadialMenuColorWellTool4.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(80, Byte), Integer))))
        RadialMenuColorWellTool4.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(80, Byte), Integer))))
        RadialMenuColorWellTool5.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.Triggerable
        RadialMenuColorWellTool5.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.CenterButtonPoint
        RadialMenuColorWellTool5.Color = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer))
        RadialMenuColorWellTool5.LastToggledChildToolIndex = 0
        RadialMenuColorWellTool5.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer))))
        RadialMenuColorWellTool5.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(160, Byte), Integer))))
        RadialMenuColorWellTool5.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Purple))
        RadialMenuColorWellTool5.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(96, Byte), Integer))))
        RadialMenuColorWellTool5.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Blue))
        RadialMenuColorWellTool5.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(192, Byte), Integer))))
        RadialMenuColorWellTool5.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(240, Byte), Integer))))
        RadialMenuColorWellTool5.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Aqua))
        RadialMenuColorWellTool6.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.Triggerable
        RadialMenuColorWellTool6.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.CenterButtonPoint
        RadialMenuColorWellTool6.Color = System.Drawing.Color.White
        RadialMenuColorWellTool6.LastToggledChildToolIndex = 0
        RadialMenuColorWellTool6.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.White))
        RadialMenuColorWellTool6.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Black))
        RadialMenuColorWellTool6.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))))
        RadialMenuColorWellTool6.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))))
        RadialMenuColorWellTool6.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))))
        RadialMenuColorWellTool6.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))))
        RadialMenuColorWellTool6.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))))
        RadialMenuColorWellTool6.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))))
        RadialMenuColorTool1.Tools.Add(RadialMenuColorWellTool1)
        RadialMenuColorTool1.Tools.Add(RadialMenuColorWellTool3)
        RadialMenuColorTool1.Tools.Add(RadialMenuColorWellTool4)
        RadialMenuColorTool1.Tools.Add(RadialMenuColorWellTool5)
        RadialMenuColorTool1.Tools.Add(RadialMenuColorWellTool6)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        RadialMenuColorTool1.ToolSettings.Appearance = Appearance1
        RadialMenuColorTool1.ToolSettings.ColorToolReplaceableColor = System.Drawing.Color.Yellow
        RadialMenuColorTool2.Checkable = True
        RadialMenuColorTool2.Checked = True
        RadialMenuColorTool2.ChildToolDisplayStyle = Infragistics.Win.UltraWinRadialMenu.ChildToolDisplayStyle.FlyOut
        RadialMenuColorTool2.Color = System.Drawing.Color.Black
        RadialMenuColorTool2.Key = "Font"
        RadialMenuColorTool2.LastToggledChildToolIndex = 4
        RadialMenuColorTool2.Text = "Font"
        RadialMenuColorWellTool7.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.Triggerable
        RadialMenuColorWellTool7.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.CenterButtonPoint
        RadialMenuColorWellTool7.Color = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(30, Byte), Integer))
        RadialMenuColorWellTool7.LastToggledChildToolIndex = 0
        RadialMenuColorWellTool7.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(30, Byte), Integer))))
        RadialMenuColorWellTool7.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))))
        RadialMenuColorWellTool7.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(95, Byte), Integer))))
        RadialMenuColorWellTool7.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))))
        RadialMenuColorWellTool7.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Yellow))
        RadialMenuColorWellTool7.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(37, Byte), Integer))))
        RadialMenuColorWellTool7.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(39, Byte), Integer))))
        RadialMenuColorWellTool7.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(35, Byte), Integer))))
        RadialMenuColorWellTool8.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.Triggerable
        RadialMenuColorWellTool8.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.CenterButtonPoint
        RadialMenuColorWellTool8.Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        RadialMenuColorWellTool8.LastToggledChildToolIndex = 0
        RadialMenuColorWellTool8.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        RadialMenuColorWellTool8.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Red))
        RadialMenuColorWellTool8.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(164, Byte), Integer))))
        RadialMenuColorWellTool8.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(206, Byte), Integer))))
        RadialMenuColorWellTool8.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(141, Byte), Integer))))
        RadialMenuColorWellTool8.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Fuchsia))
        RadialMenuColorWellTool8.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(3, Byte), Integer), CType(CType(49, Byte), Integer))))
        RadialMenuColorWellTool8.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Maroon))
        RadialMenuColorWellTool9.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.Triggerable
        RadialMenuColorWellTool9.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.CenterButtonPoint
        RadialMenuColorWellTool9.Color = System.Drawing.Color.Green
        RadialMenuColorWellTool9.LastToggledChildToolIndex = 0
        RadialMenuColorWellTool9.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Green))
        RadialMenuColorWellTool9.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(80, Byte), Integer))))
        RadialMenuColorWellTool9.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(80, Byte), Integer))))
        RadialMenuColorWellTool9.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(206, Byte), Integer))))
        RadialMenuColorWellTool9.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Lime))
        RadialMenuColorWellTool9.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(30, Byte), Integer))))
        RadialMenuColorWellTool9.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(45, Byte), Integer))))
        RadialMenuColorWellTool9.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(45, Byte), Integer))))
        RadialMenuColorWellTool10.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.Triggerable
        RadialMenuColorWellTool10.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.CenterButtonPoint
        RadialMenuColorWellTool10.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(96, Byte), Integer))
        RadialMenuColorWellTool10.LastToggledChildToolIndex = 0
        RadialMenuColorWellTool10.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(96, Byte), Integer))))
        RadialMenuColorWellTool10.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Blue))
        RadialMenuColorWellTool10.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(192, Byte), Integer))))
        RadialMenuColorWellTool10.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(240, Byte), Integer))))
        RadialMenuColorWellTool10.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Aqua))
        RadialMenuColorWellTool10.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer))))
        RadialMenuColorWellTool10.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(160, Byte), Integer))))
        RadialMenuColorWellTool10.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Purple))
        RadialMenuColorWellTool11.Checked = True
        RadialMenuColorWellTool11.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.Triggerable
        RadialMenuColorWellTool11.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.CenterButtonPoint
        RadialMenuColorWellTool11.Color = System.Drawing.Color.Black
        RadialMenuColorWellTool11.LastToggledChildToolIndex = 0
        RadialMenuColorWellTool12.Checked = True
        RadialMenuColorWellTool12.Color = System.Drawing.Color.Black
        RadialMenuColorWellTool11.Tools.Add(RadialMenuColorWellTool12)
        RadialMenuColorWellTool11.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))))
        RadialMenuColorWellTool11.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))))
        RadialMenuColorWellTool11.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))))
        RadialMenuColorWellTool11.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))))
        RadialMenuColorWellTool11.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))))
        RadialMenuColorWellTool11.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))))
        RadialMenuColorWellTool11.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.White))
        RadialMenuColorTool2.Tools.Add(RadialMenuColorWellTool7)
        RadialMenuColorTool2.Tools.Add(RadialMenuColorWellTool8)
        RadialMenuColorTool2.Tools.Add(RadialMenuColorWellTool9)
        RadialMenuColorTool2.Tools.Add(RadialMenuColorWellTool10)
        RadialMenuColorTool2.Tools.Add(RadialMenuColorWellTool11)
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        RadialMenuColorTool2.ToolSettings.Appearance = Appearance2
        RadialMenuColorTool2.ToolSettings.ColorToolReplaceableColor = System.Drawing.Color.Yellow
        RadialMenuColorTool3.Checkable = True
        RadialMenuColorTool3.ChildToolDisplayStyle = Infragistics.Win.UltraWinRadialMenu.ChildToolDisplayStyle.FlyOut
        RadialMenuColorTool3.Color = System.Drawing.Color.Yellow
        RadialMenuColorTool3.Key = "Highlight"
        RadialMenuColorTool3.LastToggledChildToolIndex = 0
        RadialMenuColorTool3.Text = "Highlight"
        RadialMenuColorWellTool13.Checked = True
        RadialMenuColorWellTool13.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.Triggerable
        RadialMenuColorWellTool13.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.CenterButtonPoint
        RadialMenuColorWellTool13.Color = System.Drawing.Color.Yellow
        RadialMenuColorWellTool13.LastToggledChildToolIndex = 0
        RadialMenuColorWellTool14.Checked = True
        RadialMenuColorWellTool14.Color = System.Drawing.Color.Yellow
        RadialMenuColorWellTool13.Tools.Add(RadialMenuColorWellTool14)
        RadialMenuColorWellTool13.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(37, Byte), Integer))))
        RadialMenuColorWellTool13.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(39, Byte), Integer))))
        RadialMenuColorWellTool13.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(35, Byte), Integer))))
        RadialMenuColorWellTool13.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(30, Byte), Integer))))
        RadialMenuColorWellTool13.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))))
        RadialMenuColorWellTool13.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(95, Byte), Integer))))
        RadialMenuColorWellTool13.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))))
        RadialMenuColorWellTool15.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.Triggerable
        RadialMenuColorWellTool15.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.CenterButtonPoint
        RadialMenuColorWellTool15.Color = System.Drawing.Color.Red
        RadialMenuColorWellTool15.LastToggledChildToolIndex = 0
        RadialMenuColorWellTool15.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Red))
        RadialMenuColorWellTool15.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(164, Byte), Integer))))
        RadialMenuColorWellTool15.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(206, Byte), Integer))))
        RadialMenuColorWellTool15.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(141, Byte), Integer))))
        RadialMenuColorWellTool15.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Fuchsia))
        RadialMenuColorWellTool15.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(3, Byte), Integer), CType(CType(49, Byte), Integer))))
        RadialMenuColorWellTool15.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Maroon))
        RadialMenuColorWellTool15.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        RadialMenuColorWellTool16.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.Triggerable
        RadialMenuColorWellTool16.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.CenterButtonPoint
        RadialMenuColorWellTool16.Color = System.Drawing.Color.Lime
        RadialMenuColorWellTool16.LastToggledChildToolIndex = 0
        RadialMenuColorWellTool16.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Lime))
        RadialMenuColorWellTool16.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(30, Byte), Integer))))
        RadialMenuColorWellTool16.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(45, Byte), Integer))))
        RadialMenuColorWellTool16.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(45, Byte), Integer))))
        RadialMenuColorWellTool16.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Green))
        RadialMenuColorWellTool16.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(80, Byte), Integer))))
        RadialMenuColorWellTool16.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(80, Byte), Integer))))
        RadialMenuColorWellTool16.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(206, Byte), Integer))))
        RadialMenuColorWellTool17.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.Triggerable
        RadialMenuColorWellTool17.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.CenterButtonPoint
        RadialMenuColorWellTool17.Color = System.Drawing.Color.Aqua
        RadialMenuColorWellTool17.LastToggledChildToolIndex = 0
        RadialMenuColorWellTool17.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Aqua))
        RadialMenuColorWellTool17.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer))))
        RadialMenuColorWellTool17.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(160, Byte), Integer))))
        RadialMenuColorWellTool17.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Purple))
        RadialMenuColorWellTool17.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(96, Byte), Integer))))
        RadialMenuColorWellTool17.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Blue))
        RadialMenuColorWellTool17.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(192, Byte), Integer))))
        RadialMenuColorWellTool17.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(240, Byte), Integer))))
        RadialMenuColorWellTool18.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.Triggerable
        RadialMenuColorWellTool18.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.CenterButtonPoint
        RadialMenuColorWellTool18.Color = System.Drawing.Color.White
        RadialMenuColorWellTool18.LastToggledChildToolIndex = 0
        RadialMenuColorWellTool18.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.White))
        RadialMenuColorWellTool18.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Black))
        RadialMenuColorWellTool18.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))))
        RadialMenuColorWellTool18.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))))
        RadialMenuColorWellTool18.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))))
        RadialMenuColorWellTool18.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))))
        RadialMenuColorWellTool18.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))))
        RadialMenuColorWellTool18.Tools.Add(New Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))))
        RadialMenuColorTool3.Tools.Add(RadialMenuColorWellTool13)
        RadialMenuColorTool3.Tools.Add(RadialMenuColorWellTool15)
        RadialMenuColorTool3.Tools.Add(RadialMenuColorWellTool16)
        RadialMenuColorTool3.Tools.Add(RadialMenuColorWellTool17)
        RadialMenuColorTool3.Tools.Add(RadialMenuColorWellTool18)
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        RadialMenuColorTool3.ToolSettings.Appearance = Appearance3
        RadialMenuColorTool3.ToolSettings.ColorToolReplaceableColor = System.Drawing.Color.Yellow
        RadialMenuTool28.Tools.Add(RadialMenuColorTool1)
        RadialMenuTool28.Tools.Add(RadialMenuColorTool2)
        RadialMenuTool28.Tools.Add(RadialMenuColorTool3)
        RadialMenuTool28.ToolSettings.ColorToolReplaceableColor = System.Drawing.Color.Yellow
        RadialMenuTool28.UseAppearanceOfLastToggledChildTool = True
        RadialMenuTool28.UseToolTipTextOfLastToggledChildTool = True
        RadialMenuTool28.VisiblePosition = 0
        RadialMenuTool29.Key = "Copy"
        RadialMenuTool29.Text = "Copy"
        RadialMenuTool30.Key = "Cut"
        RadialMenuTool30.Text = "Cut"
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        RadialMenuTool30.ToolSettings.Appearance = Appearance4
        RadialMenuTool30.VisiblePosition = 7
        RadialMenuTool31.Key = "Copy"
        RadialMenuTool31.Text = "Copy"
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        RadialMenuTool31.ToolSettings.Appearance = Appearance5
        RadialMenuTool31.VisiblePosition = 0
        RadialMenuTool32.Key = "Paste"
        RadialMenuTool32.Text = "Paste"
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        RadialMenuTool32.ToolSettings.Appearance = Appearance6
        RadialMenuTool32.VisiblePosition = 1
        RadialMenuTool29.Tools.Add(RadialMenuTool30)
        RadialMenuTool29.Tools.Add(RadialMenuTool31)
        RadialMenuTool29.Tools.Add(RadialMenuTool32)
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        RadialMenuTool29.ToolSettings.Appearance = Appearance7
        RadialMenuTool29.VisiblePosition = 2
        RadialMenuListTool1.Key = "List"
        RadialMenuListTool1.Text = "List"
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        RadialMenuListTool1.ToolSettings.Appearance = Appearance8
        ValueList1.PreferredDropDownSize = New System.Drawing.Size(100, 100)
        ValueListItem1.DataValue = "200"
        resources.ApplyResources(ValueListItem1, "ValueListItem1")
        ValueListItem1.ForceApplyResources = ""
        ValueListItem2.DataValue = "300"
        resources.ApplyResources(ValueListItem2, "ValueListItem2")
        ValueListItem2.ForceApplyResources = ""
        ValueListItem3.DataValue = "500"
        resources.ApplyResources(ValueListItem3, "ValueListItem3")
        ValueListItem3.ForceApplyResources = ""
        ValueList1.ValueListItems.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        RadialMenuListTool1.ValueList = ValueList1
        RadialMenuListTool1.VisiblePosition = 4
        RadialMenuNumericTool1.Key = "Font Size"
        RadialMenuNumericTool1.Text = "Font Size"
        NumericGaugeToolTickmark1.ShowLabel = False
        NumericGaugeToolTickmark1.Value = 9
        RadialMenuNumericGaugeTool1.Tickmarks.Add(NumericGaugeToolTickmark1)
        RadialMenuNumericGaugeTool1.Tickmarks.Add(New Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(9))
        RadialMenuNumericGaugeTool1.Tickmarks.Add(New Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(11))
        RadialMenuNumericGaugeTool1.Tickmarks.Add(New Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(13))
        RadialMenuNumericGaugeTool1.Tickmarks.Add(New Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(16))
        RadialMenuNumericGaugeTool1.Tickmarks.Add(New Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(20))
        RadialMenuNumericGaugeTool1.Tickmarks.Add(New Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(26))
        RadialMenuNumericGaugeTool1.Tickmarks.Add(New Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(36))
        RadialMenuNumericGaugeTool1.Tickmarks.Add(New Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(72))
        RadialMenuNumericTool1.Tools.Add(RadialMenuNumericGaugeTool1)
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        RadialMenuNumericTool1.ToolSettings.Appearance = Appearance9
        RadialMenuNumericTool1.VisiblePosition = 6
        RadialMenuTool19.Tools.Add(RadialMenuTool28)
        RadialMenuTool19.Tools.Add(RadialMenuTool29)
        RadialMenuTool19.Tools.Add(RadialMenuListTool1)
        RadialMenuTool19.Tools.Add(RadialMenuNumericTool1)
        Me.UltraRadialMenu1.CenterTool = RadialMenuTool19
        Me.UltraRadialMenu1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UltraRadialMenu1.OwningControl = Me
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "Form1"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.ultraComboSelectATheme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboSelectAnElement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.UltraRadialMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents UltraRadialMenu1 As Infragistics.Win.UltraWinRadialMenu.UltraRadialMenu
    Friend WithEvents lblSampleDescription As System.Windows.Forms.Label
    Friend WithEvents btnLaunchAppStylist As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnReset As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraComboSelectATheme As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraComboSelectAnElement As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblSelectATheme As System.Windows.Forms.Label
    Friend WithEvents lblSelectAnElement As System.Windows.Forms.Label
    Friend WithEvents PropertyGrid1 As System.Windows.Forms.PropertyGrid
    Friend WithEvents AppStylistRuntime1 As Infragistics.Win.AppStyling.Runtime.AppStylistRuntime

End Class
