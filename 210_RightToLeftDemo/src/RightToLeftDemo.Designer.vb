<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RightToLeftDemo
    Inherits System.Windows.Forms.Form

    'Form override dispose to clean up the component list.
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RightToLeftDemo))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem261 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraGroupBox22 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraFormattedTextEditor1 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor()
        Me.ultraGroupBox21 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraFormattedLinkLabel1 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel()
        Me.ultraGroupBox20 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ultraGroupBox19 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ultraGroupBox18 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraFontNameEditor1 = New Infragistics.Win.UltraWinEditors.UltraFontNameEditor()
        Me.ultraGroupBox17 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraDateTimeEditor1 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.ultraGroupBox16 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraCurrencyEditor1 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.ultraGroupBox15 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraComboEditor1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraGroupBox14 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraCalculatorDropDown1 = New Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculatorDropDown()
        Me.ultraGroupBox13 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraTimeSpanEditor1 = New Infragistics.Win.UltraWinEditors.UltraTimeSpanEditor()
        Me.ultraGroupBox11 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraColorPicker1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.ultraGroupBox9 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraOptionSet1 = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.ultraGroupBox8 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraTrackBar1 = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.ultraGroupBox7 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraCheckEditor1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraTrackBar2 = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.ultraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraCalendarCombo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.ultraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraScrollBar1 = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.ultraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.ultraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraButton1 = New Infragistics.Win.Misc.UltraButton()
        Me.ultraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.hoverPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.btnInherit = New Infragistics.Win.Misc.UltraButton()
        Me.btnRight = New Infragistics.Win.Misc.UltraButton()
        Me.btnLeft = New Infragistics.Win.Misc.UltraButton()
        Me.gbxRtl = New Infragistics.Win.Misc.UltraGroupBox()
        Me.osRtl = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.ClientArea.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        CType(Me.ultraGroupBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox22.SuspendLayout()
        CType(Me.ultraGroupBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox21.SuspendLayout()
        CType(Me.ultraGroupBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox20.SuspendLayout()
        CType(Me.ultraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox19.SuspendLayout()
        CType(Me.ultraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox18.SuspendLayout()
        CType(Me.ultraFontNameEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox17.SuspendLayout()
        CType(Me.ultraDateTimeEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox16.SuspendLayout()
        CType(Me.ultraCurrencyEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox15.SuspendLayout()
        CType(Me.ultraComboEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox14.SuspendLayout()
        CType(Me.ultraCalculatorDropDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox13.SuspendLayout()
        CType(Me.ultraTimeSpanEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox11.SuspendLayout()
        CType(Me.ultraColorPicker1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox9.SuspendLayout()
        CType(Me.ultraOptionSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox8.SuspendLayout()
        CType(Me.ultraTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox7.SuspendLayout()
        CType(Me.ultraCheckEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox6.SuspendLayout()
        CType(Me.ultraTrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox5.SuspendLayout()
        CType(Me.ultraCalendarCombo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox4.SuspendLayout()
        CType(Me.ultraScrollBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox3.SuspendLayout()
        CType(Me.ultraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox2.SuspendLayout()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox1.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        Me.hoverPanel.ClientArea.SuspendLayout()
        Me.hoverPanel.SuspendLayout()
        CType(Me.gbxRtl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxRtl.SuspendLayout()
        CType(Me.osRtl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelCenter)
        Me.MainPanel.ClientArea.Controls.Add(Me.SplitterRight)
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelRight)
        Me.MainPanel.ClientArea.Controls.Add(Me.SplitterTop)
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelTop)
        resources.ApplyResources(Me.MainPanel, "MainPanel")
        Me.MainPanel.Name = "MainPanel"
        '
        'PanelCenter
        '
        Me.PanelCenter.AutoScroll = True
        '
        'PanelCenter.ClientArea
        '
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGroupBox22)
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGroupBox21)
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGroupBox20)
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGroupBox19)
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGroupBox18)
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGroupBox17)
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGroupBox16)
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGroupBox15)
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGroupBox14)
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGroupBox13)
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGroupBox11)
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGroupBox9)
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGroupBox8)
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGroupBox7)
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGroupBox6)
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGroupBox5)
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGroupBox4)
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGroupBox3)
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGroupBox2)
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGroupBox1)
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        '
        'ultraGroupBox22
        '
        Me.ultraGroupBox22.Controls.Add(Me.ultraFormattedTextEditor1)
        Me.ultraGroupBox22.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraGroupBox22, "ultraGroupBox22")
        Me.ultraGroupBox22.Name = "ultraGroupBox22"
        '
        'ultraFormattedTextEditor1
        '
        Appearance1.BorderColor = System.Drawing.Color.Gray
        Me.ultraFormattedTextEditor1.Appearance = Appearance1
        Me.ultraFormattedTextEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        resources.ApplyResources(EditorButton1, "EditorButton1")
        Me.ultraFormattedTextEditor1.ButtonsRight.Add(EditorButton1)
        resources.ApplyResources(Me.ultraFormattedTextEditor1, "ultraFormattedTextEditor1")
        Me.ultraFormattedTextEditor1.Name = "ultraFormattedTextEditor1"
        Me.ultraFormattedTextEditor1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ultraGroupBox21
        '
        Me.ultraGroupBox21.Controls.Add(Me.ultraFormattedLinkLabel1)
        Me.ultraGroupBox21.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraGroupBox21, "ultraGroupBox21")
        Me.ultraGroupBox21.Name = "ultraGroupBox21"
        '
        'ultraFormattedLinkLabel1
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BorderColor = System.Drawing.Color.Gray
        Me.ultraFormattedLinkLabel1.Appearance = Appearance2
        Me.ultraFormattedLinkLabel1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        resources.ApplyResources(EditorButton2, "EditorButton2")
        Me.ultraFormattedLinkLabel1.ButtonsRight.Add(EditorButton2)
        resources.ApplyResources(Me.ultraFormattedLinkLabel1, "ultraFormattedLinkLabel1")
        Appearance3.ForeColor = System.Drawing.Color.Blue
        Me.ultraFormattedLinkLabel1.LinkAppearance = Appearance3
        Me.ultraFormattedLinkLabel1.Name = "ultraFormattedLinkLabel1"
        Me.ultraFormattedLinkLabel1.TabStop = True
        Me.ultraFormattedLinkLabel1.TreatValueAs = Infragistics.Win.FormattedLinkLabel.TreatValueAs.FormattedText
        Me.ultraFormattedLinkLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ultraGroupBox20
        '
        Me.ultraGroupBox20.Controls.Add(Me.ultraTextEditor1)
        Me.ultraGroupBox20.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraGroupBox20, "ultraGroupBox20")
        Me.ultraGroupBox20.Name = "ultraGroupBox20"
        '
        'ultraTextEditor1
        '
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Me.ultraTextEditor1.Appearance = Appearance4
        resources.ApplyResources(Me.ultraTextEditor1, "ultraTextEditor1")
        Me.ultraTextEditor1.Name = "ultraTextEditor1"
        '
        'ultraGroupBox19
        '
        Me.ultraGroupBox19.Controls.Add(Me.ultraNumericEditor1)
        Me.ultraGroupBox19.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraGroupBox19, "ultraGroupBox19")
        Me.ultraGroupBox19.Name = "ultraGroupBox19"
        '
        'ultraNumericEditor1
        '
        resources.ApplyResources(Me.ultraNumericEditor1, "ultraNumericEditor1")
        Me.ultraNumericEditor1.Name = "ultraNumericEditor1"
        Me.ultraNumericEditor1.NullText = "100"
        Me.ultraNumericEditor1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ultraNumericEditor1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.ultraNumericEditor1.Value = 100
        '
        'ultraGroupBox18
        '
        Me.ultraGroupBox18.Controls.Add(Me.ultraFontNameEditor1)
        Me.ultraGroupBox18.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraGroupBox18, "ultraGroupBox18")
        Me.ultraGroupBox18.Name = "ultraGroupBox18"
        '
        'ultraFontNameEditor1
        '
        resources.ApplyResources(Me.ultraFontNameEditor1, "ultraFontNameEditor1")
        Me.ultraFontNameEditor1.Name = "ultraFontNameEditor1"
        '
        'ultraGroupBox17
        '
        Me.ultraGroupBox17.Controls.Add(Me.ultraDateTimeEditor1)
        Me.ultraGroupBox17.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraGroupBox17, "ultraGroupBox17")
        Me.ultraGroupBox17.Name = "ultraGroupBox17"
        '
        'ultraDateTimeEditor1
        '
        Me.ultraDateTimeEditor1.DateTime = New Date(2014, 3, 7, 0, 0, 0, 0)
        resources.ApplyResources(Me.ultraDateTimeEditor1, "ultraDateTimeEditor1")
        Me.ultraDateTimeEditor1.Name = "ultraDateTimeEditor1"
        Me.ultraDateTimeEditor1.Value = New Date(2014, 3, 7, 0, 0, 0, 0)
        '
        'ultraGroupBox16
        '
        Me.ultraGroupBox16.Controls.Add(Me.ultraCurrencyEditor1)
        Me.ultraGroupBox16.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraGroupBox16, "ultraGroupBox16")
        Me.ultraGroupBox16.Name = "ultraGroupBox16"
        '
        'ultraCurrencyEditor1
        '
        resources.ApplyResources(Me.ultraCurrencyEditor1, "ultraCurrencyEditor1")
        Me.ultraCurrencyEditor1.Name = "ultraCurrencyEditor1"
        Me.ultraCurrencyEditor1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.ultraCurrencyEditor1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'ultraGroupBox15
        '
        Me.ultraGroupBox15.Controls.Add(Me.ultraComboEditor1)
        Me.ultraGroupBox15.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraGroupBox15, "ultraGroupBox15")
        Me.ultraGroupBox15.Name = "ultraGroupBox15"
        '
        'ultraComboEditor1
        '
        ValueListItem1.DataValue = "ComboEditor - item1"
        resources.ApplyResources(ValueListItem1, "valueListItem1")
        ValueListItem1.ForceApplyResources = ""
        ValueListItem2.DataValue = "ComboEditor - item2"
        resources.ApplyResources(ValueListItem2, "valueListItem2")
        ValueListItem2.ForceApplyResources = ""
        ValueListItem3.DataValue = "ComboEditor - item3"
        resources.ApplyResources(ValueListItem3, "valueListItem3")
        ValueListItem3.ForceApplyResources = ""
        Me.ultraComboEditor1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        resources.ApplyResources(Me.ultraComboEditor1, "ultraComboEditor1")
        Me.ultraComboEditor1.Name = "ultraComboEditor1"
        '
        'ultraGroupBox14
        '
        Me.ultraGroupBox14.Controls.Add(Me.ultraCalculatorDropDown1)
        Me.ultraGroupBox14.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraGroupBox14, "ultraGroupBox14")
        Me.ultraGroupBox14.Name = "ultraGroupBox14"
        '
        'ultraCalculatorDropDown1
        '
        resources.ApplyResources(Me.ultraCalculatorDropDown1, "ultraCalculatorDropDown1")
        Me.ultraCalculatorDropDown1.Name = "ultraCalculatorDropDown1"
        '
        'ultraGroupBox13
        '
        Me.ultraGroupBox13.Controls.Add(Me.ultraTimeSpanEditor1)
        Me.ultraGroupBox13.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraGroupBox13, "ultraGroupBox13")
        Me.ultraGroupBox13.Name = "ultraGroupBox13"
        '
        'ultraTimeSpanEditor1
        '
        resources.ApplyResources(Me.ultraTimeSpanEditor1, "ultraTimeSpanEditor1")
        Me.ultraTimeSpanEditor1.Name = "ultraTimeSpanEditor1"
        Me.ultraTimeSpanEditor1.TimeSpan = System.TimeSpan.Parse("00:01:00")
        '
        'ultraGroupBox11
        '
        Me.ultraGroupBox11.Controls.Add(Me.ultraColorPicker1)
        Me.ultraGroupBox11.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraGroupBox11, "ultraGroupBox11")
        Me.ultraGroupBox11.Name = "ultraGroupBox11"
        '
        'ultraColorPicker1
        '
        Me.ultraColorPicker1.Color = System.Drawing.Color.BlueViolet
        resources.ApplyResources(Me.ultraColorPicker1, "ultraColorPicker1")
        Me.ultraColorPicker1.Name = "ultraColorPicker1"
        '
        'ultraGroupBox9
        '
        Me.ultraGroupBox9.Controls.Add(Me.ultraOptionSet1)
        Me.ultraGroupBox9.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraGroupBox9, "ultraGroupBox9")
        Me.ultraGroupBox9.Name = "ultraGroupBox9"
        '
        'ultraOptionSet1
        '
        Me.ultraOptionSet1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        ValueListItem261.DataValue = "Options Set"
        resources.ApplyResources(ValueListItem261, "valueListItem261")
        ValueListItem261.ForceApplyResources = ""
        Me.ultraOptionSet1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem261})
        resources.ApplyResources(Me.ultraOptionSet1, "ultraOptionSet1")
        Me.ultraOptionSet1.Name = "ultraOptionSet1"
        Me.ultraOptionSet1.TextIndentation = 3
        '
        'ultraGroupBox8
        '
        Me.ultraGroupBox8.Controls.Add(Me.ultraTrackBar1)
        Me.ultraGroupBox8.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraGroupBox8, "ultraGroupBox8")
        Me.ultraGroupBox8.Name = "ultraGroupBox8"
        '
        'ultraTrackBar1
        '
        resources.ApplyResources(Me.ultraTrackBar1, "ultraTrackBar1")
        Me.ultraTrackBar1.Name = "ultraTrackBar1"
        Me.ultraTrackBar1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.ultraTrackBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ultraGroupBox7
        '
        Me.ultraGroupBox7.Controls.Add(Me.ultraCheckEditor1)
        Me.ultraGroupBox7.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraGroupBox7, "ultraGroupBox7")
        Me.ultraGroupBox7.Name = "ultraGroupBox7"
        '
        'ultraCheckEditor1
        '
        Me.ultraCheckEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Default]
        resources.ApplyResources(Me.ultraCheckEditor1, "ultraCheckEditor1")
        Me.ultraCheckEditor1.Name = "ultraCheckEditor1"
        '
        'ultraGroupBox6
        '
        Me.ultraGroupBox6.Controls.Add(Me.ultraTrackBar2)
        Me.ultraGroupBox6.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraGroupBox6, "ultraGroupBox6")
        Me.ultraGroupBox6.Name = "ultraGroupBox6"
        '
        'ultraTrackBar2
        '
        resources.ApplyResources(Me.ultraTrackBar2, "ultraTrackBar2")
        Me.ultraTrackBar2.Name = "ultraTrackBar2"
        Me.ultraTrackBar2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ultraGroupBox5
        '
        Me.ultraGroupBox5.Controls.Add(Me.ultraCalendarCombo1)
        Me.ultraGroupBox5.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraGroupBox5, "ultraGroupBox5")
        Me.ultraGroupBox5.Name = "ultraGroupBox5"
        '
        'ultraCalendarCombo1
        '
        Me.ultraCalendarCombo1.DateButtons.Add(DateButton1)
        resources.ApplyResources(Me.ultraCalendarCombo1, "ultraCalendarCombo1")
        Me.ultraCalendarCombo1.Name = "ultraCalendarCombo1"
        Me.ultraCalendarCombo1.NonAutoSizeHeight = 21
        Me.ultraCalendarCombo1.Value = New Date(2014, 3, 7, 0, 0, 0, 0)
        '
        'ultraGroupBox4
        '
        Me.ultraGroupBox4.Controls.Add(Me.ultraScrollBar1)
        Me.ultraGroupBox4.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraGroupBox4, "ultraGroupBox4")
        Me.ultraGroupBox4.Name = "ultraGroupBox4"
        '
        'ultraScrollBar1
        '
        resources.ApplyResources(Me.ultraScrollBar1, "ultraScrollBar1")
        Me.ultraScrollBar1.Name = "ultraScrollBar1"
        Me.ultraScrollBar1.NonAutoSize = New System.Drawing.Size(80, 17)
        '
        'ultraGroupBox3
        '
        Me.ultraGroupBox3.Controls.Add(Me.ultraProgressBar1)
        Me.ultraGroupBox3.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraGroupBox3, "ultraGroupBox3")
        Me.ultraGroupBox3.Name = "ultraGroupBox3"
        '
        'ultraProgressBar1
        '
        resources.ApplyResources(Me.ultraProgressBar1, "ultraProgressBar1")
        Me.ultraProgressBar1.Name = "ultraProgressBar1"
        Me.ultraProgressBar1.Value = 20
        '
        'ultraGroupBox2
        '
        Me.ultraGroupBox2.Controls.Add(Me.ultraButton1)
        Me.ultraGroupBox2.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraGroupBox2, "ultraGroupBox2")
        Me.ultraGroupBox2.Name = "ultraGroupBox2"
        '
        'ultraButton1
        '
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.ultraButton1.Appearance = Appearance5
        Me.ultraButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        resources.ApplyResources(Me.ultraButton1, "ultraButton1")
        Me.ultraButton1.Name = "ultraButton1"
        Me.ultraButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ultraGroupBox1
        '
        Me.ultraGroupBox1.Controls.Add(Me.ultraLabel1)
        Me.ultraGroupBox1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraGroupBox1, "ultraGroupBox1")
        Me.ultraGroupBox1.Name = "ultraGroupBox1"
        '
        'ultraLabel1
        '
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.ultraLabel1.Appearance = Appearance6
        Me.ultraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.InnerBorderPadding = New System.Drawing.Size(3, 0)
        Me.ultraLabel1.Name = "ultraLabel1"
        Me.ultraLabel1.UseAppStyling = False
        '
        'SplitterRight
        '
        Me.SplitterRight.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterRight, "SplitterRight")
        Me.SplitterRight.Name = "SplitterRight"
        Me.SplitterRight.RestoreExtent = 225
        '
        'PanelRight
        '
        Me.PanelRight.AutoScroll = True
        '
        'PanelRight.ClientArea
        '
        Me.PanelRight.ClientArea.Controls.Add(Me.hoverPanel)
        Me.PanelRight.ClientArea.Controls.Add(Me.gbxRtl)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'hoverPanel
        '
        '
        'hoverPanel.ClientArea
        '
        Me.hoverPanel.ClientArea.Controls.Add(Me.btnInherit)
        Me.hoverPanel.ClientArea.Controls.Add(Me.btnRight)
        Me.hoverPanel.ClientArea.Controls.Add(Me.btnLeft)
        resources.ApplyResources(Me.hoverPanel, "hoverPanel")
        Me.hoverPanel.Name = "hoverPanel"
        '
        'btnInherit
        '
        Me.btnInherit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        resources.ApplyResources(Me.btnInherit, "btnInherit")
        Me.btnInherit.Name = "btnInherit"
        Me.btnInherit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnRight
        '
        Me.btnRight.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        resources.ApplyResources(Me.btnRight, "btnRight")
        Me.btnRight.Name = "btnRight"
        Me.btnRight.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnLeft
        '
        Me.btnLeft.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        resources.ApplyResources(Me.btnLeft, "btnLeft")
        Me.btnLeft.Name = "btnLeft"
        Me.btnLeft.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'gbxRtl
        '
        Me.gbxRtl.Controls.Add(Me.osRtl)
        resources.ApplyResources(Me.gbxRtl, "gbxRtl")
        Me.gbxRtl.Name = "gbxRtl"
        '
        'osRtl
        '
        Me.osRtl.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.osRtl.CheckedIndex = 2
        ValueListItem4.DataValue = "Yes"
        resources.ApplyResources(ValueListItem4, "valueListItem4")
        ValueListItem4.ForceApplyResources = ""
        ValueListItem5.DataValue = "No"
        resources.ApplyResources(ValueListItem5, "valueListItem5")
        ValueListItem5.ForceApplyResources = ""
        ValueListItem6.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem6.DataValue = "Inherit"
        resources.ApplyResources(ValueListItem6, "valueListItem6")
        ValueListItem6.ForceApplyResources = ""
        Me.osRtl.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem4, ValueListItem5, ValueListItem6})
        Me.osRtl.ItemSpacingVertical = 5
        resources.ApplyResources(Me.osRtl, "osRtl")
        Me.osRtl.Name = "osRtl"
        '
        'SplitterTop
        '
        Me.SplitterTop.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterTop, "SplitterTop")
        Me.SplitterTop.Name = "SplitterTop"
        Me.SplitterTop.RestoreExtent = 80
        '
        'PanelTop
        '
        Me.PanelTop.ClientArea.Controls.Add(Me.sampleInfo)
        resources.ApplyResources(Me.PanelTop, "PanelTop")
        Me.PanelTop.Name = "PanelTop"
        '
        'sampleInfo
        '
        Me.sampleInfo.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.sampleInfo, "sampleInfo")
        Me.sampleInfo.Name = "sampleInfo"
        Me.sampleInfo.SampleCodeCSharp = ""
        Me.sampleInfo.SampleCodeVBasic = ""
        Me.sampleInfo.SampleDescription = "TODO: set sample description in code-behind"
        Me.sampleInfo.SampleTitle = "Code Sample Viewer"
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.CaptionWithUIElements
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_Form1_UltraFormManager_Dock_Area_Left
        '
        Me._Form1_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._Form1_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 9
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Left, "_Form1_UltraFormManager_Dock_Area_Left")
        Me._Form1_UltraFormManager_Dock_Area_Left.Name = "_Form1_UltraFormManager_Dock_Area_Left"
        '
        '_Form1_UltraFormManager_Dock_Area_Right
        '
        Me._Form1_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._Form1_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 9
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Right, "_Form1_UltraFormManager_Dock_Area_Right")
        Me._Form1_UltraFormManager_Dock_Area_Right.Name = "_Form1_UltraFormManager_Dock_Area_Right"
        '
        '_Form1_UltraFormManager_Dock_Area_Top
        '
        Me._Form1_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._Form1_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Top, "_Form1_UltraFormManager_Dock_Area_Top")
        Me._Form1_UltraFormManager_Dock_Area_Top.Name = "_Form1_UltraFormManager_Dock_Area_Top"
        '
        '_Form1_UltraFormManager_Dock_Area_Bottom
        '
        Me._Form1_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._Form1_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 9
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Bottom, "_Form1_UltraFormManager_Dock_Area_Bottom")
        Me._Form1_UltraFormManager_Dock_Area_Bottom.Name = "_Form1_UltraFormManager_Dock_Area_Bottom"
        '
        'RightToLeftDemo
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Bottom)
        Me.Name = "RightToLeftDemo"
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelCenter.ClientArea.ResumeLayout(False)
        Me.PanelCenter.ResumeLayout(False)
        CType(Me.ultraGroupBox22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox22.ResumeLayout(False)
        CType(Me.ultraGroupBox21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox21.ResumeLayout(False)
        CType(Me.ultraGroupBox20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox20.ResumeLayout(False)
        Me.ultraGroupBox20.PerformLayout()
        CType(Me.ultraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox19.ResumeLayout(False)
        Me.ultraGroupBox19.PerformLayout()
        CType(Me.ultraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox18.ResumeLayout(False)
        Me.ultraGroupBox18.PerformLayout()
        CType(Me.ultraFontNameEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox17.ResumeLayout(False)
        Me.ultraGroupBox17.PerformLayout()
        CType(Me.ultraDateTimeEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox16.ResumeLayout(False)
        Me.ultraGroupBox16.PerformLayout()
        CType(Me.ultraCurrencyEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox15.ResumeLayout(False)
        Me.ultraGroupBox15.PerformLayout()
        CType(Me.ultraComboEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox14.ResumeLayout(False)
        Me.ultraGroupBox14.PerformLayout()
        CType(Me.ultraCalculatorDropDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox13.ResumeLayout(False)
        Me.ultraGroupBox13.PerformLayout()
        CType(Me.ultraTimeSpanEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox11.ResumeLayout(False)
        Me.ultraGroupBox11.PerformLayout()
        CType(Me.ultraColorPicker1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox9.ResumeLayout(False)
        CType(Me.ultraOptionSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox8.ResumeLayout(False)
        Me.ultraGroupBox8.PerformLayout()
        CType(Me.ultraTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox7.ResumeLayout(False)
        CType(Me.ultraCheckEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox6.ResumeLayout(False)
        Me.ultraGroupBox6.PerformLayout()
        CType(Me.ultraTrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox5.ResumeLayout(False)
        Me.ultraGroupBox5.PerformLayout()
        CType(Me.ultraCalendarCombo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox4.ResumeLayout(False)
        CType(Me.ultraScrollBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox3.ResumeLayout(False)
        CType(Me.ultraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox2.ResumeLayout(False)
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox1.ResumeLayout(False)
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        Me.hoverPanel.ClientArea.ResumeLayout(False)
        Me.hoverPanel.ResumeLayout(False)
        CType(Me.gbxRtl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxRtl.ResumeLayout(False)
        CType(Me.osRtl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents SplitterTop As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
    Private WithEvents gbxRtl As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents osRtl As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
    Private WithEvents ultraGroupBox22 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraFormattedTextEditor1 As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Private WithEvents ultraGroupBox21 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraFormattedLinkLabel1 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Private WithEvents ultraGroupBox20 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private WithEvents ultraGroupBox19 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraNumericEditor1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents ultraGroupBox18 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraFontNameEditor1 As Infragistics.Win.UltraWinEditors.UltraFontNameEditor
    Private WithEvents ultraGroupBox17 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraDateTimeEditor1 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Private WithEvents ultraGroupBox16 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraCurrencyEditor1 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Private WithEvents ultraGroupBox15 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraComboEditor1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents ultraGroupBox14 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraCalculatorDropDown1 As Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculatorDropDown
    Private WithEvents ultraGroupBox13 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraTimeSpanEditor1 As Infragistics.Win.UltraWinEditors.UltraTimeSpanEditor
    Private WithEvents ultraGroupBox11 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraColorPicker1 As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents ultraGroupBox9 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraOptionSet1 As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Private WithEvents ultraGroupBox8 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraTrackBar1 As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents ultraGroupBox7 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraCheckEditor1 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents ultraGroupBox6 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraTrackBar2 As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents ultraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraCalendarCombo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Private WithEvents ultraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraScrollBar1 As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Private WithEvents ultraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Private WithEvents ultraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraButton1 As Infragistics.Win.Misc.UltraButton
    Private WithEvents ultraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents hoverPanel As Infragistics.Win.Misc.UltraPanel
    Private WithEvents btnInherit As Infragistics.Win.Misc.UltraButton
    Private WithEvents btnRight As Infragistics.Win.Misc.UltraButton
    Private WithEvents btnLeft As Infragistics.Win.Misc.UltraButton
    Friend WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
End Class
