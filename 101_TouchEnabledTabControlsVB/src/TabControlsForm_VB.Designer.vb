<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TabControlsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TabControlsForm))
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem25 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem24 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem23 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem26 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab13 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab14 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem22 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim UltraTab15 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab16 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab17 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab18 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab19 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab20 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab21 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab22 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab23 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab24 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab25 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab26 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTextEditor2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTextEditor3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTextEditor4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTextEditor5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTextEditor6 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTextEditor7 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTextEditor8 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTextEditor9 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTextEditor10 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTextEditor11 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl14 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTextEditor12 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.ultraLabel_Tab_Style = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditor_Tab_Style = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel_Tab_CloseButtons = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditor_Tab_CloseButtons = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel_Tab_ScrollButtons = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditor_Tab_ScrollButtons = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraCheckEditor_Tab_ShowListButton = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.ultraLabel_TabStrip_Style = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditor_TabStrip_Style = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel_TabStrip_CloseButtons = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditor_TabStrip_CloseButtons = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel_TabStrip_ScrollButtons = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditor_TabStrip_ScrollButtons = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraCheckEditor_TabStrip_ShowListButton = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraTabStripControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabStripControl()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ultraTextEditor_TabStrip = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ultraTextEditor13 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel3 = New Infragistics.Win.Misc.UltraPanel()
        Me.btnEnableTouch = New Infragistics.Win.Misc.UltraButton()
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel4 = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraLabel_SampleDescription = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabControl_Main = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTouchProvider1 = New Infragistics.Win.Touch.UltraTouchProvider(Me.components)
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.UltraTextEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.UltraTextEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.UltraTextEditor5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.UltraTextEditor6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl9.SuspendLayout()
        CType(Me.UltraTextEditor7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl10.SuspendLayout()
        CType(Me.UltraTextEditor8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl11.SuspendLayout()
        CType(Me.UltraTextEditor9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl12.SuspendLayout()
        CType(Me.UltraTextEditor10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl13.SuspendLayout()
        CType(Me.UltraTextEditor11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl14.SuspendLayout()
        CType(Me.UltraTextEditor12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.ultraComboEditor_Tab_Style, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditor_Tab_CloseButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditor_Tab_ScrollButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditor_Tab_ShowListButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.ultraComboEditor_TabStrip_Style, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditor_TabStrip_CloseButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditor_TabStrip_ScrollButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditor_TabStrip_ShowListButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabStripControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabStripControl1.SuspendLayout()
        Me.UltraTabSharedControlsPage3.SuspendLayout()
        CType(Me.ultraTextEditor_TabStrip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTextEditor13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.UltraPanel3.ClientArea.SuspendLayout()
        Me.UltraPanel3.SuspendLayout()
        Me.UltraPanel2.ClientArea.SuspendLayout()
        Me.UltraPanel2.SuspendLayout()
        Me.UltraPanel4.ClientArea.SuspendLayout()
        Me.UltraPanel4.SuspendLayout()
        CType(Me.UltraTabControl_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl_Main.SuspendLayout()
        CType(Me.UltraTouchProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraTextEditor1)
        resources.ApplyResources(Me.UltraTabPageControl3, "UltraTabPageControl3")
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        '
        'UltraTextEditor1
        '
        resources.ApplyResources(Me.UltraTextEditor1, "UltraTextEditor1")
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.UltraTextEditor2)
        resources.ApplyResources(Me.UltraTabPageControl4, "UltraTabPageControl4")
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        '
        'UltraTextEditor2
        '
        resources.ApplyResources(Me.UltraTextEditor2, "UltraTextEditor2")
        Me.UltraTextEditor2.Name = "UltraTextEditor2"
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.UltraTextEditor3)
        resources.ApplyResources(Me.UltraTabPageControl5, "UltraTabPageControl5")
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        '
        'UltraTextEditor3
        '
        resources.ApplyResources(Me.UltraTextEditor3, "UltraTextEditor3")
        Me.UltraTextEditor3.Name = "UltraTextEditor3"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.UltraTextEditor4)
        resources.ApplyResources(Me.UltraTabPageControl6, "UltraTabPageControl6")
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        '
        'UltraTextEditor4
        '
        resources.ApplyResources(Me.UltraTextEditor4, "UltraTextEditor4")
        Me.UltraTextEditor4.Name = "UltraTextEditor4"
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.UltraTextEditor5)
        resources.ApplyResources(Me.UltraTabPageControl7, "UltraTabPageControl7")
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        '
        'UltraTextEditor5
        '
        resources.ApplyResources(Me.UltraTextEditor5, "UltraTextEditor5")
        Me.UltraTextEditor5.Name = "UltraTextEditor5"
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.UltraTextEditor6)
        resources.ApplyResources(Me.UltraTabPageControl8, "UltraTabPageControl8")
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        '
        'UltraTextEditor6
        '
        resources.ApplyResources(Me.UltraTextEditor6, "UltraTextEditor6")
        Me.UltraTextEditor6.Name = "UltraTextEditor6"
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.UltraTextEditor7)
        resources.ApplyResources(Me.UltraTabPageControl9, "UltraTabPageControl9")
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        '
        'UltraTextEditor7
        '
        resources.ApplyResources(Me.UltraTextEditor7, "UltraTextEditor7")
        Me.UltraTextEditor7.Name = "UltraTextEditor7"
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.UltraTextEditor8)
        resources.ApplyResources(Me.UltraTabPageControl10, "UltraTabPageControl10")
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        '
        'UltraTextEditor8
        '
        resources.ApplyResources(Me.UltraTextEditor8, "UltraTextEditor8")
        Me.UltraTextEditor8.Name = "UltraTextEditor8"
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Controls.Add(Me.UltraTextEditor9)
        resources.ApplyResources(Me.UltraTabPageControl11, "UltraTabPageControl11")
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        '
        'UltraTextEditor9
        '
        resources.ApplyResources(Me.UltraTextEditor9, "UltraTextEditor9")
        Me.UltraTextEditor9.Name = "UltraTextEditor9"
        '
        'UltraTabPageControl12
        '
        Me.UltraTabPageControl12.Controls.Add(Me.UltraTextEditor10)
        resources.ApplyResources(Me.UltraTabPageControl12, "UltraTabPageControl12")
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        '
        'UltraTextEditor10
        '
        resources.ApplyResources(Me.UltraTextEditor10, "UltraTextEditor10")
        Me.UltraTextEditor10.Name = "UltraTextEditor10"
        '
        'UltraTabPageControl13
        '
        Me.UltraTabPageControl13.Controls.Add(Me.UltraTextEditor11)
        resources.ApplyResources(Me.UltraTabPageControl13, "UltraTabPageControl13")
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        '
        'UltraTextEditor11
        '
        resources.ApplyResources(Me.UltraTextEditor11, "UltraTextEditor11")
        Me.UltraTextEditor11.Name = "UltraTextEditor11"
        '
        'UltraTabPageControl14
        '
        Me.UltraTabPageControl14.Controls.Add(Me.UltraTextEditor12)
        resources.ApplyResources(Me.UltraTabPageControl14, "UltraTabPageControl14")
        Me.UltraTabPageControl14.Name = "UltraTabPageControl14"
        '
        'UltraTextEditor12
        '
        resources.ApplyResources(Me.UltraTextEditor12, "UltraTextEditor12")
        Me.UltraTextEditor12.Name = "UltraTextEditor12"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.SplitContainer3)
        resources.ApplyResources(Me.UltraTabPageControl1, "UltraTabPageControl1")
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        '
        'SplitContainer3
        '
        resources.ApplyResources(Me.SplitContainer3, "SplitContainer3")
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.ultraLabel_Tab_Style)
        Me.SplitContainer3.Panel1.Controls.Add(Me.ultraComboEditor_Tab_Style)
        Me.SplitContainer3.Panel1.Controls.Add(Me.ultraLabel_Tab_CloseButtons)
        Me.SplitContainer3.Panel1.Controls.Add(Me.ultraComboEditor_Tab_CloseButtons)
        Me.SplitContainer3.Panel1.Controls.Add(Me.ultraLabel_Tab_ScrollButtons)
        Me.SplitContainer3.Panel1.Controls.Add(Me.ultraComboEditor_Tab_ScrollButtons)
        Me.SplitContainer3.Panel1.Controls.Add(Me.ultraCheckEditor_Tab_ShowListButton)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.UltraTabControl1)
        '
        'ultraLabel_Tab_Style
        '
        resources.ApplyResources(Me.ultraLabel_Tab_Style, "ultraLabel_Tab_Style")
        Me.ultraLabel_Tab_Style.Name = "ultraLabel_Tab_Style"
        '
        'ultraComboEditor_Tab_Style
        '
        ValueListItem12.DataValue = "Default"
        resources.ApplyResources(ValueListItem12, "valueListItem12")
        ValueListItem12.ForceApplyResources = ""
        ValueListItem13.DataValue = "NotePage"
        resources.ApplyResources(ValueListItem13, "valueListItem13")
        ValueListItem13.ForceApplyResources = ""
        ValueListItem14.DataValue = "NotePageFlat"
        resources.ApplyResources(ValueListItem14, "valueListItem14")
        ValueListItem14.ForceApplyResources = ""
        Me.ultraComboEditor_Tab_Style.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem12, ValueListItem13, ValueListItem14})
        resources.ApplyResources(Me.ultraComboEditor_Tab_Style, "ultraComboEditor_Tab_Style")
        Me.ultraComboEditor_Tab_Style.Name = "ultraComboEditor_Tab_Style"
        '
        'ultraLabel_Tab_CloseButtons
        '
        resources.ApplyResources(Me.ultraLabel_Tab_CloseButtons, "ultraLabel_Tab_CloseButtons")
        Me.ultraLabel_Tab_CloseButtons.Name = "ultraLabel_Tab_CloseButtons"
        '
        'ultraComboEditor_Tab_CloseButtons
        '
        ValueListItem15.DataValue = "Default"
        resources.ApplyResources(ValueListItem15, "valueListItem15")
        ValueListItem15.ForceApplyResources = ""
        ValueListItem17.DataValue = "None"
        resources.ApplyResources(ValueListItem17, "valueListItem17")
        ValueListItem17.ForceApplyResources = ""
        ValueListItem16.DataValue = "HeaderArea"
        resources.ApplyResources(ValueListItem16, "valueListItem16")
        ValueListItem16.ForceApplyResources = ""
        ValueListItem18.DataValue = "Tab"
        resources.ApplyResources(ValueListItem18, "valueListItem18")
        ValueListItem18.ForceApplyResources = ""
        Me.ultraComboEditor_Tab_CloseButtons.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem15, ValueListItem17, ValueListItem16, ValueListItem18})
        resources.ApplyResources(Me.ultraComboEditor_Tab_CloseButtons, "ultraComboEditor_Tab_CloseButtons")
        Me.ultraComboEditor_Tab_CloseButtons.Name = "ultraComboEditor_Tab_CloseButtons"
        '
        'ultraLabel_Tab_ScrollButtons
        '
        resources.ApplyResources(Me.ultraLabel_Tab_ScrollButtons, "ultraLabel_Tab_ScrollButtons")
        Me.ultraLabel_Tab_ScrollButtons.Name = "ultraLabel_Tab_ScrollButtons"
        '
        'ultraComboEditor_Tab_ScrollButtons
        '
        Me.ultraComboEditor_Tab_ScrollButtons.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        ValueListItem19.DataValue = "Default"
        resources.ApplyResources(ValueListItem19, "valueListItem19")
        ValueListItem19.ForceApplyResources = ""
        ValueListItem25.DataValue = "None"
        resources.ApplyResources(ValueListItem25, "valueListItem25")
        ValueListItem25.ForceApplyResources = ""
        ValueListItem24.DataValue = "NextPrevious"
        resources.ApplyResources(ValueListItem24, "valueListItem24")
        ValueListItem24.ForceApplyResources = ""
        ValueListItem23.DataValue = "NextPagePreviousPage"
        resources.ApplyResources(ValueListItem23, "valueListItem23")
        ValueListItem23.ForceApplyResources = ""
        ValueListItem20.DataValue = "FirstLast"
        resources.ApplyResources(ValueListItem20, "valueListItem20")
        ValueListItem20.ForceApplyResources = ""
        ValueListItem26.DataValue = "Thumb"
        resources.ApplyResources(ValueListItem26, "valueListItem26")
        ValueListItem26.ForceApplyResources = ""
        Me.ultraComboEditor_Tab_ScrollButtons.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem19, ValueListItem25, ValueListItem24, ValueListItem23, ValueListItem20, ValueListItem26})
        resources.ApplyResources(Me.ultraComboEditor_Tab_ScrollButtons, "ultraComboEditor_Tab_ScrollButtons")
        Me.ultraComboEditor_Tab_ScrollButtons.Name = "ultraComboEditor_Tab_ScrollButtons"
        '
        'ultraCheckEditor_Tab_ShowListButton
        '
        resources.ApplyResources(Me.ultraCheckEditor_Tab_ShowListButton, "ultraCheckEditor_Tab_ShowListButton")
        Me.ultraCheckEditor_Tab_ShowListButton.Name = "ultraCheckEditor_Tab_ShowListButton"
        '
        'UltraTabControl1
        '
        resources.ApplyResources(Me.UltraTabControl1, "UltraTabControl1")
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl8)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl9)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl10)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl11)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl12)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl13)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl14)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage2
        UltraTab3.TabPage = Me.UltraTabPageControl3
        resources.ApplyResources(UltraTab3, "UltraTab3")
        UltraTab3.ForceApplyResources = ""
        UltraTab4.TabPage = Me.UltraTabPageControl4
        resources.ApplyResources(UltraTab4, "UltraTab4")
        UltraTab4.ForceApplyResources = ""
        UltraTab5.TabPage = Me.UltraTabPageControl5
        resources.ApplyResources(UltraTab5, "UltraTab5")
        UltraTab5.ForceApplyResources = ""
        UltraTab6.TabPage = Me.UltraTabPageControl6
        resources.ApplyResources(UltraTab6, "UltraTab6")
        UltraTab6.ForceApplyResources = ""
        UltraTab7.TabPage = Me.UltraTabPageControl7
        resources.ApplyResources(UltraTab7, "UltraTab7")
        UltraTab7.ForceApplyResources = ""
        UltraTab8.TabPage = Me.UltraTabPageControl8
        resources.ApplyResources(UltraTab8, "UltraTab8")
        UltraTab8.ForceApplyResources = ""
        UltraTab9.TabPage = Me.UltraTabPageControl9
        resources.ApplyResources(UltraTab9, "UltraTab9")
        UltraTab9.ForceApplyResources = ""
        UltraTab10.TabPage = Me.UltraTabPageControl10
        resources.ApplyResources(UltraTab10, "UltraTab10")
        UltraTab10.ForceApplyResources = ""
        UltraTab11.TabPage = Me.UltraTabPageControl11
        resources.ApplyResources(UltraTab11, "UltraTab11")
        UltraTab11.ForceApplyResources = ""
        UltraTab12.TabPage = Me.UltraTabPageControl12
        resources.ApplyResources(UltraTab12, "UltraTab12")
        UltraTab12.ForceApplyResources = ""
        UltraTab13.TabPage = Me.UltraTabPageControl13
        resources.ApplyResources(UltraTab13, "UltraTab13")
        UltraTab13.ForceApplyResources = ""
        UltraTab14.TabPage = Me.UltraTabPageControl14
        resources.ApplyResources(UltraTab14, "UltraTab14")
        UltraTab14.ForceApplyResources = ""
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7, UltraTab8, UltraTab9, UltraTab10, UltraTab11, UltraTab12, UltraTab13, UltraTab14})
        '
        'UltraTabSharedControlsPage2
        '
        resources.ApplyResources(Me.UltraTabSharedControlsPage2, "UltraTabSharedControlsPage2")
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.SplitContainer4)
        resources.ApplyResources(Me.UltraTabPageControl2, "UltraTabPageControl2")
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        '
        'SplitContainer4
        '
        resources.ApplyResources(Me.SplitContainer4, "SplitContainer4")
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.ultraLabel_TabStrip_Style)
        Me.SplitContainer4.Panel1.Controls.Add(Me.ultraComboEditor_TabStrip_Style)
        Me.SplitContainer4.Panel1.Controls.Add(Me.ultraLabel_TabStrip_CloseButtons)
        Me.SplitContainer4.Panel1.Controls.Add(Me.ultraComboEditor_TabStrip_CloseButtons)
        Me.SplitContainer4.Panel1.Controls.Add(Me.ultraLabel_TabStrip_ScrollButtons)
        Me.SplitContainer4.Panel1.Controls.Add(Me.ultraComboEditor_TabStrip_ScrollButtons)
        Me.SplitContainer4.Panel1.Controls.Add(Me.ultraCheckEditor_TabStrip_ShowListButton)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.UltraTabStripControl1)
        '
        'ultraLabel_TabStrip_Style
        '
        resources.ApplyResources(Me.ultraLabel_TabStrip_Style, "ultraLabel_TabStrip_Style")
        Me.ultraLabel_TabStrip_Style.Name = "ultraLabel_TabStrip_Style"
        '
        'ultraComboEditor_TabStrip_Style
        '
        ValueListItem11.DataValue = "Default"
        resources.ApplyResources(ValueListItem11, "valueListItem11")
        ValueListItem11.ForceApplyResources = ""
        ValueListItem21.DataValue = "NotePage"
        resources.ApplyResources(ValueListItem21, "valueListItem21")
        ValueListItem21.ForceApplyResources = ""
        ValueListItem22.DataValue = "NotePageFlat"
        resources.ApplyResources(ValueListItem22, "valueListItem22")
        ValueListItem22.ForceApplyResources = ""
        Me.ultraComboEditor_TabStrip_Style.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem11, ValueListItem21, ValueListItem22})
        resources.ApplyResources(Me.ultraComboEditor_TabStrip_Style, "ultraComboEditor_TabStrip_Style")
        Me.ultraComboEditor_TabStrip_Style.Name = "ultraComboEditor_TabStrip_Style"
        '
        'ultraLabel_TabStrip_CloseButtons
        '
        resources.ApplyResources(Me.ultraLabel_TabStrip_CloseButtons, "ultraLabel_TabStrip_CloseButtons")
        Me.ultraLabel_TabStrip_CloseButtons.Name = "ultraLabel_TabStrip_CloseButtons"
        '
        'ultraComboEditor_TabStrip_CloseButtons
        '
        ValueListItem7.DataValue = "Default"
        resources.ApplyResources(ValueListItem7, "valueListItem7")
        ValueListItem7.ForceApplyResources = ""
        ValueListItem9.DataValue = "None"
        resources.ApplyResources(ValueListItem9, "valueListItem9")
        ValueListItem9.ForceApplyResources = ""
        ValueListItem8.DataValue = "HeaderArea"
        resources.ApplyResources(ValueListItem8, "valueListItem8")
        ValueListItem8.ForceApplyResources = ""
        ValueListItem10.DataValue = "Tab"
        resources.ApplyResources(ValueListItem10, "valueListItem10")
        ValueListItem10.ForceApplyResources = ""
        Me.ultraComboEditor_TabStrip_CloseButtons.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem7, ValueListItem9, ValueListItem8, ValueListItem10})
        resources.ApplyResources(Me.ultraComboEditor_TabStrip_CloseButtons, "ultraComboEditor_TabStrip_CloseButtons")
        Me.ultraComboEditor_TabStrip_CloseButtons.Name = "ultraComboEditor_TabStrip_CloseButtons"
        '
        'ultraLabel_TabStrip_ScrollButtons
        '
        resources.ApplyResources(Me.ultraLabel_TabStrip_ScrollButtons, "ultraLabel_TabStrip_ScrollButtons")
        Me.ultraLabel_TabStrip_ScrollButtons.Name = "ultraLabel_TabStrip_ScrollButtons"
        '
        'ultraComboEditor_TabStrip_ScrollButtons
        '
        Me.ultraComboEditor_TabStrip_ScrollButtons.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        ValueListItem1.DataValue = "Default"
        resources.ApplyResources(ValueListItem1, "valueListItem1")
        ValueListItem1.ForceApplyResources = ""
        ValueListItem5.DataValue = "None"
        resources.ApplyResources(ValueListItem5, "valueListItem5")
        ValueListItem5.ForceApplyResources = ""
        ValueListItem4.DataValue = "NextPrevious"
        resources.ApplyResources(ValueListItem4, "valueListItem4")
        ValueListItem4.ForceApplyResources = ""
        ValueListItem3.DataValue = "NextPagePreviousPage"
        resources.ApplyResources(ValueListItem3, "valueListItem3")
        ValueListItem3.ForceApplyResources = ""
        ValueListItem2.DataValue = "FirstLast"
        resources.ApplyResources(ValueListItem2, "valueListItem2")
        ValueListItem2.ForceApplyResources = ""
        ValueListItem6.DataValue = "Thumb"
        resources.ApplyResources(ValueListItem6, "valueListItem6")
        ValueListItem6.ForceApplyResources = ""
        Me.ultraComboEditor_TabStrip_ScrollButtons.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem5, ValueListItem4, ValueListItem3, ValueListItem2, ValueListItem6})
        resources.ApplyResources(Me.ultraComboEditor_TabStrip_ScrollButtons, "ultraComboEditor_TabStrip_ScrollButtons")
        Me.ultraComboEditor_TabStrip_ScrollButtons.Name = "ultraComboEditor_TabStrip_ScrollButtons"
        '
        'ultraCheckEditor_TabStrip_ShowListButton
        '
        resources.ApplyResources(Me.ultraCheckEditor_TabStrip_ShowListButton, "ultraCheckEditor_TabStrip_ShowListButton")
        Me.ultraCheckEditor_TabStrip_ShowListButton.Name = "ultraCheckEditor_TabStrip_ShowListButton"
        '
        'UltraTabStripControl1
        '
        resources.ApplyResources(Me.UltraTabStripControl1, "UltraTabStripControl1")
        Me.UltraTabStripControl1.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UltraTabStripControl1.Name = "UltraTabStripControl1"
        Me.UltraTabStripControl1.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.ultraTextEditor_TabStrip, Me.ultraTextEditor13})
        Me.UltraTabStripControl1.SharedControlsPage = Me.UltraTabSharedControlsPage3
        resources.ApplyResources(UltraTab15, "UltraTab15")
        UltraTab15.ForceApplyResources = ""
        resources.ApplyResources(UltraTab16, "UltraTab16")
        UltraTab16.ForceApplyResources = ""
        resources.ApplyResources(UltraTab17, "UltraTab17")
        UltraTab17.ForceApplyResources = ""
        resources.ApplyResources(UltraTab18, "UltraTab18")
        UltraTab18.ForceApplyResources = ""
        resources.ApplyResources(UltraTab19, "UltraTab19")
        UltraTab19.ForceApplyResources = ""
        resources.ApplyResources(UltraTab20, "UltraTab20")
        UltraTab20.ForceApplyResources = ""
        resources.ApplyResources(UltraTab21, "UltraTab21")
        UltraTab21.ForceApplyResources = ""
        resources.ApplyResources(UltraTab22, "UltraTab22")
        UltraTab22.ForceApplyResources = ""
        resources.ApplyResources(UltraTab23, "UltraTab23")
        UltraTab23.ForceApplyResources = ""
        resources.ApplyResources(UltraTab24, "UltraTab24")
        UltraTab24.ForceApplyResources = ""
        resources.ApplyResources(UltraTab25, "UltraTab25")
        UltraTab25.ForceApplyResources = ""
        resources.ApplyResources(UltraTab26, "UltraTab26")
        UltraTab26.ForceApplyResources = ""
        Me.UltraTabStripControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab15, UltraTab16, UltraTab17, UltraTab18, UltraTab19, UltraTab20, UltraTab21, UltraTab22, UltraTab23, UltraTab24, UltraTab25, UltraTab26})
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Controls.Add(Me.ultraTextEditor_TabStrip)
        Me.UltraTabSharedControlsPage3.Controls.Add(Me.ultraTextEditor13)
        resources.ApplyResources(Me.UltraTabSharedControlsPage3, "UltraTabSharedControlsPage3")
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        '
        'Appearance1
        '
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.ultraTextEditor_TabStrip.Appearance = Appearance1
        resources.ApplyResources(Me.ultraTextEditor_TabStrip, "ultraTextEditor_TabStrip")
        Me.ultraTextEditor_TabStrip.Name = "ultraTextEditor_TabStrip"
        Me.ultraTextEditor_TabStrip.Nullable = False
        resources.ApplyResources(Me.ultraTextEditor13, "ultraTextEditor13")
        Me.ultraTextEditor13.Name = "ultraTextEditor13"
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraTabControl_Main)
        '
        'SplitContainer2
        '
        resources.ApplyResources(Me.SplitContainer2, "SplitContainer2")
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.UltraPanel1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.UltraPanel2)
        '
        'UltraPanel1
        '
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraPanel3)
        resources.ApplyResources(Me.UltraPanel1, "UltraPanel1")
        Me.UltraPanel1.Name = "UltraPanel1"
        '
        'UltraPanel3
        '
        '
        'UltraPanel3.ClientArea
        '
        Me.UltraPanel3.ClientArea.Controls.Add(Me.btnEnableTouch)
        resources.ApplyResources(Me.UltraPanel3, "UltraPanel3")
        Me.UltraPanel3.Name = "UltraPanel3"
        '
        'btnEnableTouch
        '
        resources.ApplyResources(Me.btnEnableTouch, "btnEnableTouch")
        Me.btnEnableTouch.Name = "btnEnableTouch"
        '
        'UltraPanel2
        '
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraPanel4)
        resources.ApplyResources(Me.UltraPanel2, "UltraPanel2")
        Me.UltraPanel2.Name = "UltraPanel2"
        '
        'UltraPanel4
        '
        '
        'UltraPanel4.ClientArea
        '
        Me.UltraPanel4.ClientArea.Controls.Add(Me.ultraLabel_SampleDescription)
        resources.ApplyResources(Me.UltraPanel4, "UltraPanel4")
        Me.UltraPanel4.Name = "UltraPanel4"
        '
        'ultraLabel_SampleDescription
        '
        resources.ApplyResources(Me.ultraLabel_SampleDescription, "ultraLabel_SampleDescription")
        Me.ultraLabel_SampleDescription.Name = "ultraLabel_SampleDescription"
        '
        'UltraTabControl_Main
        '
        Me.UltraTabControl_Main.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl_Main.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl_Main.Controls.Add(Me.UltraTabPageControl2)
        resources.ApplyResources(Me.UltraTabControl_Main, "UltraTabControl_Main")
        Me.UltraTabControl_Main.Name = "UltraTabControl_Main"
        Me.UltraTabControl_Main.SharedControlsPage = Me.UltraTabSharedControlsPage1
        UltraTab1.TabPage = Me.UltraTabPageControl1
        resources.ApplyResources(UltraTab1, "UltraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.TabPage = Me.UltraTabPageControl2
        resources.ApplyResources(UltraTab2, "UltraTab2")
        UltraTab2.ForceApplyResources = ""
        Me.UltraTabControl_Main.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'UltraTabSharedControlsPage1
        '
        resources.ApplyResources(Me.UltraTabSharedControlsPage1, "UltraTabSharedControlsPage1")
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        '
        'UltraTouchProvider1
        '
        Me.UltraTouchProvider1.ContainingControl = Me
        '
        'TabControlsForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "TabControlsForm"
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.UltraTextEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.UltraTextEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl7.PerformLayout()
        CType(Me.UltraTextEditor5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        CType(Me.UltraTextEditor6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.UltraTabPageControl9.PerformLayout()
        CType(Me.UltraTextEditor7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.UltraTabPageControl10.PerformLayout()
        CType(Me.UltraTextEditor8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.UltraTabPageControl11.PerformLayout()
        CType(Me.UltraTextEditor9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl12.ResumeLayout(False)
        Me.UltraTabPageControl12.PerformLayout()
        CType(Me.UltraTextEditor10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl13.ResumeLayout(False)
        Me.UltraTabPageControl13.PerformLayout()
        CType(Me.UltraTextEditor11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl14.ResumeLayout(False)
        Me.UltraTabPageControl14.PerformLayout()
        CType(Me.UltraTextEditor12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.ultraComboEditor_Tab_Style, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditor_Tab_CloseButtons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditor_Tab_ScrollButtons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditor_Tab_ShowListButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.ultraComboEditor_TabStrip_Style, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditor_TabStrip_CloseButtons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditor_TabStrip_ScrollButtons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditor_TabStrip_ShowListButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabStripControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabStripControl1.ResumeLayout(False)
        Me.UltraTabSharedControlsPage3.ResumeLayout(False)
        Me.UltraTabSharedControlsPage3.PerformLayout()
        CType(Me.ultraTextEditor_TabStrip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTextEditor13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        Me.UltraPanel3.ClientArea.ResumeLayout(False)
        Me.UltraPanel3.ResumeLayout(False)
        Me.UltraPanel2.ClientArea.ResumeLayout(False)
        Me.UltraPanel2.ResumeLayout(False)
        Me.UltraPanel4.ClientArea.ResumeLayout(False)
        Me.UltraPanel4.ResumeLayout(False)
        CType(Me.UltraTabControl_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl_Main.ResumeLayout(False)
        CType(Me.UltraTouchProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents UltraTabControl_Main As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraPanel2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl13 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl14 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents UltraTouchProvider1 As Infragistics.Win.Touch.UltraTouchProvider
    Friend WithEvents UltraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor5 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor6 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor7 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor8 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor9 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor10 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor11 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor12 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTabStripControl1 As Infragistics.Win.UltraWinTabControl.UltraTabStripControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Private WithEvents ultraTextEditor_TabStrip As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private WithEvents ultraTextEditor13 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private WithEvents ultraLabel_SampleDescription As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraLabel_Tab_Style As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraComboEditor_Tab_Style As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents ultraLabel_Tab_CloseButtons As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraComboEditor_Tab_CloseButtons As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents ultraLabel_Tab_ScrollButtons As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraComboEditor_Tab_ScrollButtons As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents ultraCheckEditor_Tab_ShowListButton As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents ultraLabel_TabStrip_Style As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraComboEditor_TabStrip_Style As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents ultraLabel_TabStrip_CloseButtons As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraComboEditor_TabStrip_CloseButtons As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents ultraLabel_TabStrip_ScrollButtons As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraComboEditor_TabStrip_ScrollButtons As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents ultraCheckEditor_TabStrip_ShowListButton As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraPanel3 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraPanel4 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents btnEnableTouch As Infragistics.Win.Misc.UltraButton

End Class
