Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'This call is required by the Windows Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainDialog))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Cut")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Copy")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Paste")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Undo")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Cut")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton6 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Copy")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton7 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Paste")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AutoRepeatEditorButton1 As Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton = New Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton("First")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AutoRepeatEditorButton2 As Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton = New Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton("PreviousPage")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AutoRepeatEditorButton3 As Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton = New Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton("Previous")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AutoRepeatEditorButton4 As Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton = New Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton("Next")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AutoRepeatEditorButton5 As Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton = New Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton("NextPage")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AutoRepeatEditorButton6 As Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton = New Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton("Last")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AutoRepeatEditorButton7 As Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton = New Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton("Plus")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AutoRepeatEditorButton8 As Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton = New Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton("Minus")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateEditorButton1 As Infragistics.Win.UltraWinEditors.StateEditorButton = New Infragistics.Win.UltraWinEditors.StateEditorButton("UseFont")
        Dim fontNameEditorButton As Infragistics.Win.UltraWinEditors.SpinEditorButton = New Infragistics.Win.UltraWinEditors.SpinEditorButton
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateEditorButton2 As Infragistics.Win.UltraWinEditors.StateEditorButton = New Infragistics.Win.UltraWinEditors.StateEditorButton("NullValue")
        Dim DropDownEditorButton1 As Infragistics.Win.UltraWinEditors.DropDownEditorButton = New Infragistics.Win.UltraWinEditors.DropDownEditorButton("DropDownCalendar")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton8 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Delete")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim calcSpinEditorButton As Infragistics.Win.UltraWinEditors.SpinEditorButton = New Infragistics.Win.UltraWinEditors.SpinEditorButton
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton9 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim DropDownEditorButton2 As Infragistics.Win.UltraWinEditors.DropDownEditorButton = New Infragistics.Win.UltraWinEditors.DropDownEditorButton
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DropDownEditorButton3 As Infragistics.Win.UltraWinEditors.DropDownEditorButton = New Infragistics.Win.UltraWinEditors.DropDownEditorButton("FolderTree")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraStatusPanel1 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim UltraStatusPanel2 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim UltraStatusPanel3 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim UltraStatusPanel4 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.ultraMonthViewMulti1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
        Me.ultraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.ultraCalculator1 = New Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculator
        Me.ultraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblEditorButtonExample1 = New Infragistics.Win.Misc.UltraLabel
        Me.lblEditorButtonDescription = New Infragistics.Win.Misc.UltraLabel
        Me.ultraMaskedEdit1 = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.ultraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblEditorButtonExample2 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ultraMaskedEdit2 = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.lblAutoRepeatExample2 = New Infragistics.Win.Misc.UltraLabel
        Me.lblAutoRepeatButtonDescription = New Infragistics.Win.Misc.UltraLabel
        Me.ultraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblAutoRepeatExample1 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblStateEditorDescription = New Infragistics.Win.Misc.UltraLabel
        Me.ultraFontNameEditor1 = New Infragistics.Win.UltraWinEditors.UltraFontNameEditor
        Me.lblStateEditorExample1 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraDateTimeEditor1 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.lblStateEditorExample2 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblSpinEditorDescription = New Infragistics.Win.Misc.UltraLabel
        Me.ultraCalculatorDropDown1 = New Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculatorDropDown
        Me.lblSpinEditorExample1 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblDropDownEditorDescription = New Infragistics.Win.Misc.UltraLabel
        Me.ultraCurrencyEditor1 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.lblUltraCurrencyEditorDesciption = New Infragistics.Win.Misc.UltraLabel
        Me.ultraTextEditor3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblTreeFolderDropDownDescription = New Infragistics.Win.Misc.UltraLabel
        Me.chkThemedEditors = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ultraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.ultraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.ultraStatusBar1 = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar
        Me.lblGeneralDescription = New Infragistics.Win.Misc.UltraLabel
        CType(Me.ultraMonthViewMulti1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCalculator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl9.SuspendLayout()
        CType(Me.ultraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl10.SuspendLayout()
        CType(Me.ultraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl11.SuspendLayout()
        CType(Me.ultraFontNameEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraDateTimeEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl12.SuspendLayout()
        CType(Me.ultraCalculatorDropDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl13.SuspendLayout()
        CType(Me.ultraCurrencyEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTextEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkThemedEditors, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabControl2.SuspendLayout()
        CType(Me.ultraStatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraStatusBar1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraMonthViewMulti1
        '
        Me.ultraMonthViewMulti1.AllowDragScroll = True
        Me.ultraMonthViewMulti1.AllowMonthSelection = False
        Me.ultraMonthViewMulti1.AllowWeekSelection = False
        Me.ultraMonthViewMulti1.BackColor = System.Drawing.SystemColors.Window
        Me.ultraMonthViewMulti1.BorderStyle = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.ultraMonthViewMulti1.CalendarInfo = Me.ultraCalendarInfo1
        resources.ApplyResources(Me.ultraMonthViewMulti1, "ultraMonthViewMulti1")
        Me.ultraMonthViewMulti1.MonthDimensions = New System.Drawing.Size(2, 1)
        Me.ultraMonthViewMulti1.Name = "ultraMonthViewMulti1"
        Appearance1.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ultraMonthViewMulti1.ScrollButtonAppearance = Appearance1
        Me.ultraMonthViewMulti1.WeekNumbersVisible = True
        '
        'ultraCalendarInfo1
        '
        Me.ultraCalendarInfo1.SelectTypeDay = Infragistics.Win.UltraWinSchedule.SelectType.Single
        '
        'ultraCalculator1
        '
        resources.ApplyResources(Me.ultraCalculator1, "ultraCalculator1")
        Me.ultraCalculator1.Name = "ultraCalculator1"
        '
        'ultraTabPageControl9
        '
        Me.ultraTabPageControl9.Controls.Add(Me.lblEditorButtonExample1)
        Me.ultraTabPageControl9.Controls.Add(Me.lblEditorButtonDescription)
        Me.ultraTabPageControl9.Controls.Add(Me.ultraMaskedEdit1)
        Me.ultraTabPageControl9.Controls.Add(Me.ultraTextEditor1)
        Me.ultraTabPageControl9.Controls.Add(Me.lblEditorButtonExample2)
        resources.ApplyResources(Me.ultraTabPageControl9, "ultraTabPageControl9")
        Me.ultraTabPageControl9.Name = "ultraTabPageControl9"
        '
        'lblEditorButtonExample1
        '
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.lblEditorButtonExample1.Appearance = Appearance2
        Me.lblEditorButtonExample1.BackColorInternal = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblEditorButtonExample1, "lblEditorButtonExample1")
        Me.lblEditorButtonExample1.Name = "lblEditorButtonExample1"
        '
        'lblEditorButtonDescription
        '
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.lblEditorButtonDescription.Appearance = Appearance3
        Me.lblEditorButtonDescription.BackColorInternal = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblEditorButtonDescription, "lblEditorButtonDescription")
        Me.lblEditorButtonDescription.Name = "lblEditorButtonDescription"
        '
        'ultraMaskedEdit1
        '
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton1.Appearance = Appearance4
        EditorButton1.Key = "Cut"
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton2.Appearance = Appearance5
        EditorButton2.Key = "Copy"
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton3.Appearance = Appearance6
        EditorButton3.Key = "Paste"
        Me.ultraMaskedEdit1.ButtonsRight.Add(EditorButton1)
        Me.ultraMaskedEdit1.ButtonsRight.Add(EditorButton2)
        Me.ultraMaskedEdit1.ButtonsRight.Add(EditorButton3)
        Me.ultraMaskedEdit1.ImageTransparentColor = System.Drawing.Color.Silver
        resources.ApplyResources(Me.ultraMaskedEdit1, "ultraMaskedEdit1")
        Me.ultraMaskedEdit1.Name = "ultraMaskedEdit1"
        Me.ultraMaskedEdit1.NonAutoSizeHeight = 20
        '
        'ultraTextEditor1
        '
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Right
        EditorButton4.Appearance = Appearance7
        EditorButton4.Key = "Undo"
        resources.ApplyResources(EditorButton4, "EditorButton4")
        EditorButton4.Width = 80
        Me.ultraTextEditor1.ButtonsLeft.Add(EditorButton4)
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton5.Appearance = Appearance8
        EditorButton5.Key = "Cut"
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton6.Appearance = Appearance9
        EditorButton6.Key = "Copy"
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton7.Appearance = Appearance10
        EditorButton7.Key = "Paste"
        Me.ultraTextEditor1.ButtonsRight.Add(EditorButton5)
        Me.ultraTextEditor1.ButtonsRight.Add(EditorButton6)
        Me.ultraTextEditor1.ButtonsRight.Add(EditorButton7)
        Me.ultraTextEditor1.ImageTransparentColor = System.Drawing.Color.Silver
        resources.ApplyResources(Me.ultraTextEditor1, "ultraTextEditor1")
        Me.ultraTextEditor1.Name = "ultraTextEditor1"
        '
        'lblEditorButtonExample2
        '
        resources.ApplyResources(Appearance11, "Appearance11")
        Me.lblEditorButtonExample2.Appearance = Appearance11
        Me.lblEditorButtonExample2.BackColorInternal = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblEditorButtonExample2, "lblEditorButtonExample2")
        Me.lblEditorButtonExample2.Name = "lblEditorButtonExample2"
        '
        'ultraTabPageControl10
        '
        Me.ultraTabPageControl10.Controls.Add(Me.ultraMaskedEdit2)
        Me.ultraTabPageControl10.Controls.Add(Me.lblAutoRepeatExample2)
        Me.ultraTabPageControl10.Controls.Add(Me.lblAutoRepeatButtonDescription)
        Me.ultraTabPageControl10.Controls.Add(Me.ultraNumericEditor1)
        Me.ultraTabPageControl10.Controls.Add(Me.lblAutoRepeatExample1)
        resources.ApplyResources(Me.ultraTabPageControl10, "ultraTabPageControl10")
        Me.ultraTabPageControl10.Name = "ultraTabPageControl10"
        '
        'ultraMaskedEdit2
        '
        resources.ApplyResources(Appearance12, "Appearance12")
        Me.ultraMaskedEdit2.Appearance = Appearance12
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        AutoRepeatEditorButton1.Appearance = Appearance13
        AutoRepeatEditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        AutoRepeatEditorButton1.Interval = 100
        AutoRepeatEditorButton1.Key = "First"
        resources.ApplyResources(AutoRepeatEditorButton1, "AutoRepeatEditorButton1")
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance14.ImageVAlign = Infragistics.Win.VAlign.Middle
        AutoRepeatEditorButton2.Appearance = Appearance14
        AutoRepeatEditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        AutoRepeatEditorButton2.Interval = 100
        AutoRepeatEditorButton2.Key = "PreviousPage"
        resources.ApplyResources(AutoRepeatEditorButton2, "AutoRepeatEditorButton2")
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        AutoRepeatEditorButton3.Appearance = Appearance15
        AutoRepeatEditorButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        AutoRepeatEditorButton3.Interval = 100
        AutoRepeatEditorButton3.Key = "Previous"
        resources.ApplyResources(AutoRepeatEditorButton3, "AutoRepeatEditorButton3")
        Me.ultraMaskedEdit2.ButtonsLeft.Add(AutoRepeatEditorButton1)
        Me.ultraMaskedEdit2.ButtonsLeft.Add(AutoRepeatEditorButton2)
        Me.ultraMaskedEdit2.ButtonsLeft.Add(AutoRepeatEditorButton3)
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Appearance16.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance16.ImageVAlign = Infragistics.Win.VAlign.Middle
        AutoRepeatEditorButton4.Appearance = Appearance16
        AutoRepeatEditorButton4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        AutoRepeatEditorButton4.Interval = 100
        AutoRepeatEditorButton4.Key = "Next"
        resources.ApplyResources(AutoRepeatEditorButton4, "AutoRepeatEditorButton4")
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        AutoRepeatEditorButton5.Appearance = Appearance17
        AutoRepeatEditorButton5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        AutoRepeatEditorButton5.Interval = 100
        AutoRepeatEditorButton5.Key = "NextPage"
        Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Middle
        AutoRepeatEditorButton6.Appearance = Appearance18
        AutoRepeatEditorButton6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        AutoRepeatEditorButton6.Interval = 100
        AutoRepeatEditorButton6.Key = "Last"
        Me.ultraMaskedEdit2.ButtonsRight.Add(AutoRepeatEditorButton4)
        Me.ultraMaskedEdit2.ButtonsRight.Add(AutoRepeatEditorButton5)
        Me.ultraMaskedEdit2.ButtonsRight.Add(AutoRepeatEditorButton6)
        Me.ultraMaskedEdit2.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Numeric
        Me.ultraMaskedEdit2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ultraMaskedEdit2.InputMask = "nnn /\ \5\0\0"
        resources.ApplyResources(Me.ultraMaskedEdit2, "ultraMaskedEdit2")
        Me.ultraMaskedEdit2.MaxValue = 500
        Me.ultraMaskedEdit2.MinValue = 0
        Me.ultraMaskedEdit2.Name = "ultraMaskedEdit2"
        Me.ultraMaskedEdit2.NonAutoSizeHeight = 20
        Me.ultraMaskedEdit2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ultraMaskedEdit2.ReadOnly = True
        Me.ultraMaskedEdit2.SelectedTextBackColor = System.Drawing.SystemColors.Window
        Me.ultraMaskedEdit2.SelectedTextForeColor = System.Drawing.SystemColors.WindowText
        '
        'lblAutoRepeatExample2
        '
        resources.ApplyResources(Appearance19, "Appearance19")
        Me.lblAutoRepeatExample2.Appearance = Appearance19
        Me.lblAutoRepeatExample2.BackColorInternal = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblAutoRepeatExample2, "lblAutoRepeatExample2")
        Me.lblAutoRepeatExample2.Name = "lblAutoRepeatExample2"
        '
        'lblAutoRepeatButtonDescription
        '
        resources.ApplyResources(Appearance20, "Appearance20")
        Me.lblAutoRepeatButtonDescription.Appearance = Appearance20
        Me.lblAutoRepeatButtonDescription.BackColorInternal = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblAutoRepeatButtonDescription, "lblAutoRepeatButtonDescription")
        Me.lblAutoRepeatButtonDescription.Name = "lblAutoRepeatButtonDescription"
        '
        'ultraNumericEditor1
        '
        Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        AutoRepeatEditorButton7.Appearance = Appearance21
        AutoRepeatEditorButton7.Interval = 100
        AutoRepeatEditorButton7.Key = "Plus"
        Appearance22.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        AutoRepeatEditorButton8.Appearance = Appearance22
        AutoRepeatEditorButton8.Interval = 100
        AutoRepeatEditorButton8.Key = "Minus"
        Me.ultraNumericEditor1.ButtonsRight.Add(AutoRepeatEditorButton7)
        Me.ultraNumericEditor1.ButtonsRight.Add(AutoRepeatEditorButton8)
        Me.ultraNumericEditor1.FormatString = ""
        Me.ultraNumericEditor1.ImageTransparentColor = System.Drawing.Color.White
        resources.ApplyResources(Me.ultraNumericEditor1, "ultraNumericEditor1")
        Me.ultraNumericEditor1.Name = "ultraNumericEditor1"
        '
        'lblAutoRepeatExample1
        '
        resources.ApplyResources(Appearance23, "Appearance23")
        Me.lblAutoRepeatExample1.Appearance = Appearance23
        Me.lblAutoRepeatExample1.BackColorInternal = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblAutoRepeatExample1, "lblAutoRepeatExample1")
        Me.lblAutoRepeatExample1.Name = "lblAutoRepeatExample1"
        '
        'ultraTabPageControl11
        '
        Me.ultraTabPageControl11.Controls.Add(Me.lblStateEditorDescription)
        Me.ultraTabPageControl11.Controls.Add(Me.ultraFontNameEditor1)
        Me.ultraTabPageControl11.Controls.Add(Me.lblStateEditorExample1)
        Me.ultraTabPageControl11.Controls.Add(Me.ultraDateTimeEditor1)
        Me.ultraTabPageControl11.Controls.Add(Me.lblStateEditorExample2)
        Me.ultraTabPageControl11.Controls.Add(Me.ultraMonthViewMulti1)
        resources.ApplyResources(Me.ultraTabPageControl11, "ultraTabPageControl11")
        Me.ultraTabPageControl11.Name = "ultraTabPageControl11"
        '
        'lblStateEditorDescription
        '
        resources.ApplyResources(Appearance24, "Appearance24")
        Me.lblStateEditorDescription.Appearance = Appearance24
        Me.lblStateEditorDescription.BackColorInternal = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblStateEditorDescription, "lblStateEditorDescription")
        Me.lblStateEditorDescription.Name = "lblStateEditorDescription"
        '
        'ultraFontNameEditor1
        '
        StateEditorButton1.CheckState = System.Windows.Forms.CheckState.Checked
        StateEditorButton1.Key = "UseFont"
        StateEditorButton1.Tag = "StateEditorButton - Determines whether the items in the dropdown appear in the ite" & _
            "m's Font."
        Me.ultraFontNameEditor1.ButtonsLeft.Add(StateEditorButton1)
        Me.ultraFontNameEditor1.ButtonsRight.Add(fontNameEditorButton)
        resources.ApplyResources(Me.ultraFontNameEditor1, "ultraFontNameEditor1")
        Me.ultraFontNameEditor1.Name = "ultraFontNameEditor1"
        '
        'lblStateEditorExample1
        '
        resources.ApplyResources(Appearance25, "Appearance25")
        Me.lblStateEditorExample1.Appearance = Appearance25
        Me.lblStateEditorExample1.BackColorInternal = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblStateEditorExample1, "lblStateEditorExample1")
        Me.lblStateEditorExample1.Name = "lblStateEditorExample1"
        '
        'ultraDateTimeEditor1
        '
        StateEditorButton2.Key = "NullValue"
        resources.ApplyResources(StateEditorButton2, "StateEditorButton2")
        Me.ultraDateTimeEditor1.ButtonsLeft.Add(StateEditorButton2)
        DropDownEditorButton1.Control = Me.ultraMonthViewMulti1
        DropDownEditorButton1.Key = "DropDownCalendar"
        Me.ultraDateTimeEditor1.ButtonsRight.Add(DropDownEditorButton1)
        Me.ultraDateTimeEditor1.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        resources.ApplyResources(Me.ultraDateTimeEditor1, "ultraDateTimeEditor1")
        Me.ultraDateTimeEditor1.Name = "ultraDateTimeEditor1"
        '
        'lblStateEditorExample2
        '
        resources.ApplyResources(Appearance26, "Appearance26")
        Me.lblStateEditorExample2.Appearance = Appearance26
        Me.lblStateEditorExample2.BackColorInternal = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblStateEditorExample2, "lblStateEditorExample2")
        Me.lblStateEditorExample2.Name = "lblStateEditorExample2"
        '
        'ultraTabPageControl12
        '
        Me.ultraTabPageControl12.Controls.Add(Me.lblSpinEditorDescription)
        Me.ultraTabPageControl12.Controls.Add(Me.ultraCalculatorDropDown1)
        Me.ultraTabPageControl12.Controls.Add(Me.lblSpinEditorExample1)
        resources.ApplyResources(Me.ultraTabPageControl12, "ultraTabPageControl12")
        Me.ultraTabPageControl12.Name = "ultraTabPageControl12"
        '
        'lblSpinEditorDescription
        '
        resources.ApplyResources(Appearance27, "Appearance27")
        Me.lblSpinEditorDescription.Appearance = Appearance27
        Me.lblSpinEditorDescription.BackColorInternal = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblSpinEditorDescription, "lblSpinEditorDescription")
        Me.lblSpinEditorDescription.Name = "lblSpinEditorDescription"
        '
        'ultraCalculatorDropDown1
        '
        Appearance28.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        EditorButton8.Appearance = Appearance28
        EditorButton8.Key = "Delete"
        Me.ultraCalculatorDropDown1.ButtonsLeft.Add(EditorButton8)
        Me.ultraCalculatorDropDown1.ButtonsRight.Add(calcSpinEditorButton)
        Me.ultraCalculatorDropDown1.ImageTransparentColor = System.Drawing.Color.Silver
        resources.ApplyResources(Me.ultraCalculatorDropDown1, "ultraCalculatorDropDown1")
        Me.ultraCalculatorDropDown1.Name = "ultraCalculatorDropDown1"
        '
        'lblSpinEditorExample1
        '
        resources.ApplyResources(Appearance29, "Appearance29")
        Me.lblSpinEditorExample1.Appearance = Appearance29
        Me.lblSpinEditorExample1.BackColorInternal = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblSpinEditorExample1, "lblSpinEditorExample1")
        Me.lblSpinEditorExample1.Name = "lblSpinEditorExample1"
        '
        'ultraTabPageControl13
        '
        Me.ultraTabPageControl13.Controls.Add(Me.lblDropDownEditorDescription)
        Me.ultraTabPageControl13.Controls.Add(Me.ultraCurrencyEditor1)
        Me.ultraTabPageControl13.Controls.Add(Me.ultraCalculator1)
        Me.ultraTabPageControl13.Controls.Add(Me.lblUltraCurrencyEditorDesciption)
        Me.ultraTabPageControl13.Controls.Add(Me.ultraTextEditor3)
        Me.ultraTabPageControl13.Controls.Add(Me.lblTreeFolderDropDownDescription)
        resources.ApplyResources(Me.ultraTabPageControl13, "ultraTabPageControl13")
        Me.ultraTabPageControl13.Name = "ultraTabPageControl13"
        '
        'lblDropDownEditorDescription
        '
        resources.ApplyResources(Appearance30, "Appearance30")
        Me.lblDropDownEditorDescription.Appearance = Appearance30
        Me.lblDropDownEditorDescription.BackColorInternal = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblDropDownEditorDescription, "lblDropDownEditorDescription")
        Me.lblDropDownEditorDescription.Name = "lblDropDownEditorDescription"
        '
        'ultraCurrencyEditor1
        '
        resources.ApplyResources(EditorButton9, "EditorButton9")
        Me.ultraCurrencyEditor1.ButtonsLeft.Add(EditorButton9)
        DropDownEditorButton2.Control = Me.ultraCalculator1
        Me.ultraCurrencyEditor1.ButtonsRight.Add(DropDownEditorButton2)
        resources.ApplyResources(Me.ultraCurrencyEditor1, "ultraCurrencyEditor1")
        Me.ultraCurrencyEditor1.Name = "ultraCurrencyEditor1"
        '
        'lblUltraCurrencyEditorDesciption
        '
        resources.ApplyResources(Appearance31, "Appearance31")
        Me.lblUltraCurrencyEditorDesciption.Appearance = Appearance31
        Me.lblUltraCurrencyEditorDesciption.BackColorInternal = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblUltraCurrencyEditorDesciption, "lblUltraCurrencyEditorDesciption")
        Me.lblUltraCurrencyEditorDesciption.Name = "lblUltraCurrencyEditorDesciption"
        '
        'ultraTextEditor3
        '
        DropDownEditorButton3.Key = "FolderTree"
        Me.ultraTextEditor3.ButtonsRight.Add(DropDownEditorButton3)
        resources.ApplyResources(Me.ultraTextEditor3, "ultraTextEditor3")
        Me.ultraTextEditor3.Name = "ultraTextEditor3"
        '
        'lblTreeFolderDropDownDescription
        '
        resources.ApplyResources(Appearance32, "Appearance32")
        Me.lblTreeFolderDropDownDescription.Appearance = Appearance32
        Me.lblTreeFolderDropDownDescription.BackColorInternal = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblTreeFolderDropDownDescription, "lblTreeFolderDropDownDescription")
        Me.lblTreeFolderDropDownDescription.Name = "lblTreeFolderDropDownDescription"
        '
        'chkThemedEditors
        '
        Me.chkThemedEditors.Checked = True
        Me.chkThemedEditors.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chkThemedEditors, "chkThemedEditors")
        Me.chkThemedEditors.Name = "chkThemedEditors"
        Me.chkThemedEditors.UseMnemonics = True
        '
        'imageList1
        '
        Me.imageList1.ImageStream = CType(resources.GetObject("imageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList1.TransparentColor = System.Drawing.Color.Lime
        Me.imageList1.Images.SetKeyName(0, "")
        Me.imageList1.Images.SetKeyName(1, "")
        Me.imageList1.Images.SetKeyName(2, "")
        Me.imageList1.Images.SetKeyName(3, "")
        Me.imageList1.Images.SetKeyName(4, "")
        '
        'ultraTabControl2
        '
        Me.ultraTabControl2.Controls.Add(Me.ultraTabSharedControlsPage2)
        Me.ultraTabControl2.Controls.Add(Me.ultraTabPageControl9)
        Me.ultraTabControl2.Controls.Add(Me.ultraTabPageControl10)
        Me.ultraTabControl2.Controls.Add(Me.ultraTabPageControl11)
        Me.ultraTabControl2.Controls.Add(Me.ultraTabPageControl12)
        Me.ultraTabControl2.Controls.Add(Me.ultraTabPageControl13)
        resources.ApplyResources(Me.ultraTabControl2, "ultraTabControl2")
        Me.ultraTabControl2.Name = "ultraTabControl2"
        Me.ultraTabControl2.SharedControlsPage = Me.ultraTabSharedControlsPage2
        UltraTab1.TabPage = Me.ultraTabPageControl9
        resources.ApplyResources(UltraTab1, "UltraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.TabPage = Me.ultraTabPageControl10
        resources.ApplyResources(UltraTab2, "UltraTab2")
        UltraTab2.ForceApplyResources = ""
        UltraTab3.TabPage = Me.ultraTabPageControl11
        resources.ApplyResources(UltraTab3, "UltraTab3")
        UltraTab3.ForceApplyResources = ""
        UltraTab4.TabPage = Me.ultraTabPageControl12
        resources.ApplyResources(UltraTab4, "UltraTab4")
        UltraTab4.ForceApplyResources = ""
        UltraTab5.TabPage = Me.ultraTabPageControl13
        resources.ApplyResources(UltraTab5, "UltraTab5")
        UltraTab5.ForceApplyResources = ""
        Me.ultraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        '
        'ultraTabSharedControlsPage2
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage2, "ultraTabSharedControlsPage2")
        Me.ultraTabSharedControlsPage2.Name = "ultraTabSharedControlsPage2"
        '
        'ultraStatusBar1
        '
        Me.ultraStatusBar1.Controls.Add(Me.chkThemedEditors)
        resources.ApplyResources(Me.ultraStatusBar1, "ultraStatusBar1")
        Me.ultraStatusBar1.Name = "ultraStatusBar1"
        UltraStatusPanel1.Key = "ButtonType"
        UltraStatusPanel1.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        UltraStatusPanel2.Control = Me.chkThemedEditors
        UltraStatusPanel2.Key = "ThemedEditors"
        UltraStatusPanel2.Padding = New System.Drawing.Size(1, 1)
        UltraStatusPanel2.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.Control
        UltraStatusPanel2.Width = 180
        UltraStatusPanel3.KeyStateInfo.DisplayStyle = Infragistics.Win.UltraWinStatusBar.KeyStateDisplayStyle.None
        UltraStatusPanel3.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        UltraStatusPanel3.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.Date
        UltraStatusPanel4.Key = "Time"
        UltraStatusPanel4.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        UltraStatusPanel4.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.Time
        Me.ultraStatusBar1.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel1, UltraStatusPanel2, UltraStatusPanel3, UltraStatusPanel4})
        '
        'lblGeneralDescription
        '
        resources.ApplyResources(Appearance33, "Appearance33")
        Me.lblGeneralDescription.Appearance = Appearance33
        resources.ApplyResources(Me.lblGeneralDescription, "lblGeneralDescription")
        Me.lblGeneralDescription.Name = "lblGeneralDescription"
        '
        'MainDialog
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.lblGeneralDescription)
        Me.Controls.Add(Me.ultraTabControl2)
        Me.Controls.Add(Me.ultraStatusBar1)
        Me.Name = "MainDialog"
        CType(Me.ultraMonthViewMulti1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCalculator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl9.ResumeLayout(False)
        Me.ultraTabPageControl9.PerformLayout()
        CType(Me.ultraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl10.ResumeLayout(False)
        Me.ultraTabPageControl10.PerformLayout()
        CType(Me.ultraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl11.ResumeLayout(False)
        Me.ultraTabPageControl11.PerformLayout()
        CType(Me.ultraFontNameEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraDateTimeEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl12.ResumeLayout(False)
        Me.ultraTabPageControl12.PerformLayout()
        CType(Me.ultraCalculatorDropDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl13.ResumeLayout(False)
        Me.ultraTabPageControl13.PerformLayout()
        CType(Me.ultraCurrencyEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTextEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkThemedEditors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabControl2.ResumeLayout(False)
        CType(Me.ultraStatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraStatusBar1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

    Private components As System.ComponentModel.IContainer
    Friend WithEvents ultraCalendarInfo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents imageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ultraTabControl2 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents ultraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents ultraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblEditorButtonExample1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblEditorButtonDescription As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraMaskedEdit1 As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents ultraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblEditorButtonExample2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraMaskedEdit2 As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents lblAutoRepeatExample2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblAutoRepeatButtonDescription As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraNumericEditor1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblAutoRepeatExample1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblStateEditorDescription As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraFontNameEditor1 As Infragistics.Win.UltraWinEditors.UltraFontNameEditor
    Friend WithEvents lblStateEditorExample1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraDateTimeEditor1 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblStateEditorExample2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraMonthViewMulti1 As Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
    Friend WithEvents ultraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblSpinEditorDescription As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraCalculatorDropDown1 As Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculatorDropDown
    Friend WithEvents lblSpinEditorExample1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraTabPageControl13 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblDropDownEditorDescription As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraCurrencyEditor1 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents ultraCalculator1 As Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculator
    Friend WithEvents lblUltraCurrencyEditorDesciption As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraTextEditor3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblTreeFolderDropDownDescription As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraStatusBar1 As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents chkThemedEditors As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblGeneralDescription As Infragistics.Win.Misc.UltraLabel
End Class
