Imports Infragistics.Win.UltraWinSchedule.CalendarCombo
Imports Infragistics.Win

Partial Class FormSpinWrap
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents label10 As System.Windows.Forms.Label
    Friend WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents label7 As System.Windows.Forms.Label
    Friend WithEvents lblMaxUltraCalendarCombo As System.Windows.Forms.Label
    Friend WithEvents lblMinUltraDateTimeEditor As System.Windows.Forms.Label
    Friend WithEvents ultraCalendarInfo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents lblMaxUltraCurrencyEditor As System.Windows.Forms.Label
    Friend WithEvents lblMinUltraCalendarCombo As System.Windows.Forms.Label
    Friend WithEvents lblMaxUltraMaskedEdit As System.Windows.Forms.Label
    Friend WithEvents lblMinUltraMaskedEdit As System.Windows.Forms.Label
    Friend WithEvents lblMaxUltraDateTimeEditor As System.Windows.Forms.Label
    Friend WithEvents lblMinUltraCurrencyEditor As System.Windows.Forms.Label
    Friend WithEvents lblMaxUltraNumericEditor As System.Windows.Forms.Label
    Friend WithEvents lblMinUltraNumericEditor As System.Windows.Forms.Label
    Friend WithEvents ckUltraCalendarCombo As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ckUltraMaskedEdit As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ckUltraDateTimeEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ckUltraCurrencyEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents label5 As System.Windows.Forms.Label
    Friend WithEvents label4 As System.Windows.Forms.Label
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents ultraCalendarCombo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ultraMaskedEdit1 As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents ultraCurrencyEditor1 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents ultraLabelSummary As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraDateTimeEditor1 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents ultraNumericEditor1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents ultraExpandableGroupBox1 As Infragistics.Win.Misc.UltraExpandableGroupBox
    Private WithEvents ultraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Private WithEvents ultraNumericEditorMax As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents label9 As System.Windows.Forms.Label
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents ultraNumericEditorMin As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents ultraExpandableGroupBox2 As Infragistics.Win.Misc.UltraExpandableGroupBox
    Private WithEvents ultraExpandableGroupBoxPanel2 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Private WithEvents ultraCurrencyEditorMax As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Private WithEvents ultraCurrencyEditorMin As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Private WithEvents label11 As System.Windows.Forms.Label
    Private WithEvents label12 As System.Windows.Forms.Label
    Private WithEvents ultraExpandableGroupBox3 As Infragistics.Win.Misc.UltraExpandableGroupBox
    Private WithEvents ultraExpandableGroupBoxPanel3 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Private WithEvents ultraDateTimeEditorMax As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Private WithEvents ultraDateTimeEditorMin As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Private WithEvents label13 As System.Windows.Forms.Label
    Private WithEvents label14 As System.Windows.Forms.Label
    Private WithEvents ultraExpandableGroupBox4 As Infragistics.Win.Misc.UltraExpandableGroupBox
    Private WithEvents ultraExpandableGroupBoxPanel4 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Private WithEvents maskedEditMax As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Private WithEvents maskedEditMin As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Private WithEvents label15 As System.Windows.Forms.Label
    Private WithEvents label16 As System.Windows.Forms.Label
    Private WithEvents ultraExpandableGroupBox5 As Infragistics.Win.Misc.UltraExpandableGroupBox
    Private WithEvents ultraExpandableGroupBoxPanel5 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Private WithEvents calendarComboMax As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Private WithEvents calendarComboMin As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Private WithEvents label17 As System.Windows.Forms.Label
    Private WithEvents label18 As System.Windows.Forms.Label
    Friend WithEvents ckUltraNumericEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSpinWrap))
        Dim dateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.label10 = New System.Windows.Forms.Label()
        Me.label6 = New System.Windows.Forms.Label()
        Me.label7 = New System.Windows.Forms.Label()
        Me.lblMaxUltraCalendarCombo = New System.Windows.Forms.Label()
        Me.lblMinUltraDateTimeEditor = New System.Windows.Forms.Label()
        Me.ultraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.lblMaxUltraCurrencyEditor = New System.Windows.Forms.Label()
        Me.lblMinUltraCalendarCombo = New System.Windows.Forms.Label()
        Me.lblMaxUltraMaskedEdit = New System.Windows.Forms.Label()
        Me.lblMinUltraMaskedEdit = New System.Windows.Forms.Label()
        Me.lblMaxUltraDateTimeEditor = New System.Windows.Forms.Label()
        Me.lblMinUltraCurrencyEditor = New System.Windows.Forms.Label()
        Me.lblMaxUltraNumericEditor = New System.Windows.Forms.Label()
        Me.lblMinUltraNumericEditor = New System.Windows.Forms.Label()
        Me.ckUltraCalendarCombo = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ckUltraMaskedEdit = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ckUltraDateTimeEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ckUltraCurrencyEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.label5 = New System.Windows.Forms.Label()
        Me.label4 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.ultraCalendarCombo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ultraMaskedEdit1 = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.ultraCurrencyEditor1 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.ultraLabelSummary = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraDateTimeEditor1 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.ultraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ckUltraNumericEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraExpandableGroupBox1 = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.ultraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.ultraNumericEditorMax = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label9 = New System.Windows.Forms.Label()
        Me.label8 = New System.Windows.Forms.Label()
        Me.ultraNumericEditorMin = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ultraExpandableGroupBox2 = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.ultraExpandableGroupBoxPanel2 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.ultraCurrencyEditorMax = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.ultraCurrencyEditorMin = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.label11 = New System.Windows.Forms.Label()
        Me.label12 = New System.Windows.Forms.Label()
        Me.ultraExpandableGroupBox3 = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.ultraExpandableGroupBoxPanel3 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.ultraDateTimeEditorMax = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.ultraDateTimeEditorMin = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.label13 = New System.Windows.Forms.Label()
        Me.label14 = New System.Windows.Forms.Label()
        Me.ultraExpandableGroupBox4 = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.ultraExpandableGroupBoxPanel4 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.maskedEditMax = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.maskedEditMin = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.label15 = New System.Windows.Forms.Label()
        Me.label16 = New System.Windows.Forms.Label()
        Me.ultraExpandableGroupBox5 = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.ultraExpandableGroupBoxPanel5 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.calendarComboMax = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.calendarComboMin = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.label17 = New System.Windows.Forms.Label()
        Me.label18 = New System.Windows.Forms.Label()
        CType(Me.ckUltraCalendarCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckUltraMaskedEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckUltraDateTimeEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckUltraCurrencyEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCalendarCombo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCurrencyEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraDateTimeEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckUltraNumericEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExpandableGroupBox1.SuspendLayout()
        Me.ultraExpandableGroupBoxPanel1.SuspendLayout()
        CType(Me.ultraNumericEditorMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraNumericEditorMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraExpandableGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExpandableGroupBox2.SuspendLayout()
        Me.ultraExpandableGroupBoxPanel2.SuspendLayout()
        CType(Me.ultraCurrencyEditorMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCurrencyEditorMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraExpandableGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExpandableGroupBox3.SuspendLayout()
        Me.ultraExpandableGroupBoxPanel3.SuspendLayout()
        CType(Me.ultraDateTimeEditorMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraDateTimeEditorMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraExpandableGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExpandableGroupBox4.SuspendLayout()
        Me.ultraExpandableGroupBoxPanel4.SuspendLayout()
        CType(Me.maskedEditMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.maskedEditMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraExpandableGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExpandableGroupBox5.SuspendLayout()
        Me.ultraExpandableGroupBoxPanel5.SuspendLayout()
        CType(Me.calendarComboMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calendarComboMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label10
        '
        resources.ApplyResources(Me.label10, "label10")
        Me.label10.Name = "label10"
        '
        'label6
        '
        resources.ApplyResources(Me.label6, "label6")
        Me.label6.Name = "label6"
        '
        'label7
        '
        resources.ApplyResources(Me.label7, "label7")
        Me.label7.Name = "label7"
        '
        'lblMaxUltraCalendarCombo
        '
        resources.ApplyResources(Me.lblMaxUltraCalendarCombo, "lblMaxUltraCalendarCombo")
        Me.lblMaxUltraCalendarCombo.Name = "lblMaxUltraCalendarCombo"
        '
        'lblMinUltraDateTimeEditor
        '
        resources.ApplyResources(Me.lblMinUltraDateTimeEditor, "lblMinUltraDateTimeEditor")
        Me.lblMinUltraDateTimeEditor.Name = "lblMinUltraDateTimeEditor"
        '
        'ultraCalendarInfo1
        '
        Me.ultraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = Me
        Me.ultraCalendarInfo1.DataBindingsForOwners.BindingContextControl = Me
        '
        'lblMaxUltraCurrencyEditor
        '
        resources.ApplyResources(Me.lblMaxUltraCurrencyEditor, "lblMaxUltraCurrencyEditor")
        Me.lblMaxUltraCurrencyEditor.Name = "lblMaxUltraCurrencyEditor"
        '
        'lblMinUltraCalendarCombo
        '
        resources.ApplyResources(Me.lblMinUltraCalendarCombo, "lblMinUltraCalendarCombo")
        Me.lblMinUltraCalendarCombo.Name = "lblMinUltraCalendarCombo"
        '
        'lblMaxUltraMaskedEdit
        '
        resources.ApplyResources(Me.lblMaxUltraMaskedEdit, "lblMaxUltraMaskedEdit")
        Me.lblMaxUltraMaskedEdit.Name = "lblMaxUltraMaskedEdit"
        '
        'lblMinUltraMaskedEdit
        '
        resources.ApplyResources(Me.lblMinUltraMaskedEdit, "lblMinUltraMaskedEdit")
        Me.lblMinUltraMaskedEdit.Name = "lblMinUltraMaskedEdit"
        '
        'lblMaxUltraDateTimeEditor
        '
        resources.ApplyResources(Me.lblMaxUltraDateTimeEditor, "lblMaxUltraDateTimeEditor")
        Me.lblMaxUltraDateTimeEditor.Name = "lblMaxUltraDateTimeEditor"
        '
        'lblMinUltraCurrencyEditor
        '
        resources.ApplyResources(Me.lblMinUltraCurrencyEditor, "lblMinUltraCurrencyEditor")
        Me.lblMinUltraCurrencyEditor.Name = "lblMinUltraCurrencyEditor"
        '
        'lblMaxUltraNumericEditor
        '
        resources.ApplyResources(Me.lblMaxUltraNumericEditor, "lblMaxUltraNumericEditor")
        Me.lblMaxUltraNumericEditor.Name = "lblMaxUltraNumericEditor"
        '
        'lblMinUltraNumericEditor
        '
        resources.ApplyResources(Me.lblMinUltraNumericEditor, "lblMinUltraNumericEditor")
        Me.lblMinUltraNumericEditor.Name = "lblMinUltraNumericEditor"
        '
        'ckUltraCalendarCombo
        '
        Me.ckUltraCalendarCombo.Checked = True
        Me.ckUltraCalendarCombo.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.ckUltraCalendarCombo, "ckUltraCalendarCombo")
        Me.ckUltraCalendarCombo.Name = "ckUltraCalendarCombo"
        '
        'ckUltraMaskedEdit
        '
        Me.ckUltraMaskedEdit.Checked = True
        Me.ckUltraMaskedEdit.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.ckUltraMaskedEdit, "ckUltraMaskedEdit")
        Me.ckUltraMaskedEdit.Name = "ckUltraMaskedEdit"
        '
        'ckUltraDateTimeEditor
        '
        Me.ckUltraDateTimeEditor.Checked = True
        Me.ckUltraDateTimeEditor.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.ckUltraDateTimeEditor, "ckUltraDateTimeEditor")
        Me.ckUltraDateTimeEditor.Name = "ckUltraDateTimeEditor"
        '
        'ckUltraCurrencyEditor
        '
        Me.ckUltraCurrencyEditor.Checked = True
        Me.ckUltraCurrencyEditor.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.ckUltraCurrencyEditor, "ckUltraCurrencyEditor")
        Me.ckUltraCurrencyEditor.Name = "ckUltraCurrencyEditor"
        '
        'label5
        '
        resources.ApplyResources(Me.label5, "label5")
        Me.label5.Name = "label5"
        '
        'label4
        '
        resources.ApplyResources(Me.label4, "label4")
        Me.label4.Name = "label4"
        '
        'label3
        '
        resources.ApplyResources(Me.label3, "label3")
        Me.label3.Name = "label3"
        '
        'label2
        '
        resources.ApplyResources(Me.label2, "label2")
        Me.label2.Name = "label2"
        '
        'label1
        '
        resources.ApplyResources(Me.label1, "label1")
        Me.label1.Name = "label1"
        '
        'ultraCalendarCombo1
        '
        Me.ultraCalendarCombo1.DateButtons.Add(dateButton1)
        resources.ApplyResources(Me.ultraCalendarCombo1, "ultraCalendarCombo1")
        Me.ultraCalendarCombo1.Name = "ultraCalendarCombo1"
        Me.ultraCalendarCombo1.NonAutoSizeHeight = 23
        '
        'ultraMaskedEdit1
        '
        resources.ApplyResources(Me.ultraMaskedEdit1, "ultraMaskedEdit1")
        Me.ultraMaskedEdit1.Name = "ultraMaskedEdit1"
        Me.ultraMaskedEdit1.NonAutoSizeHeight = 20
        '
        'ultraCurrencyEditor1
        '
        resources.ApplyResources(Me.ultraCurrencyEditor1, "ultraCurrencyEditor1")
        Me.ultraCurrencyEditor1.Name = "ultraCurrencyEditor1"
        '
        'ultraLabelSummary
        '
        resources.ApplyResources(Me.ultraLabelSummary, "ultraLabelSummary")
        appearance4.FontData.Name = resources.GetString("resource.Name")
        Me.ultraLabelSummary.Appearance = appearance4
        Me.ultraLabelSummary.Name = "ultraLabelSummary"
        '
        'ultraDateTimeEditor1
        '
        resources.ApplyResources(Me.ultraDateTimeEditor1, "ultraDateTimeEditor1")
        Me.ultraDateTimeEditor1.MaskInput = "{LOC}mm/dd/yyyy hh:mm:ss tt"
        Me.ultraDateTimeEditor1.Name = "ultraDateTimeEditor1"
        '
        'ultraNumericEditor1
        '
        resources.ApplyResources(Me.ultraNumericEditor1, "ultraNumericEditor1")
        Me.ultraNumericEditor1.Name = "ultraNumericEditor1"
        '
        'ckUltraNumericEditor
        '
        Me.ckUltraNumericEditor.Checked = True
        Me.ckUltraNumericEditor.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.ckUltraNumericEditor, "ckUltraNumericEditor")
        Me.ckUltraNumericEditor.Name = "ckUltraNumericEditor"
        '
        'ultraExpandableGroupBox1
        '
        Me.ultraExpandableGroupBox1.Controls.Add(Me.ultraExpandableGroupBoxPanel1)
        Me.ultraExpandableGroupBox1.Expanded = False
        Me.ultraExpandableGroupBox1.ExpandedSize = New System.Drawing.Size(328, 120)
        Me.ultraExpandableGroupBox1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraExpandableGroupBox1, "ultraExpandableGroupBox1")
        Me.ultraExpandableGroupBox1.Name = "ultraExpandableGroupBox1"
        '
        'ultraExpandableGroupBoxPanel1
        '
        Me.ultraExpandableGroupBoxPanel1.Controls.Add(Me.ultraNumericEditorMax)
        Me.ultraExpandableGroupBoxPanel1.Controls.Add(Me.label9)
        Me.ultraExpandableGroupBoxPanel1.Controls.Add(Me.label8)
        Me.ultraExpandableGroupBoxPanel1.Controls.Add(Me.ultraNumericEditorMin)
        resources.ApplyResources(Me.ultraExpandableGroupBoxPanel1, "ultraExpandableGroupBoxPanel1")
        Me.ultraExpandableGroupBoxPanel1.Name = "ultraExpandableGroupBoxPanel1"
        '
        'ultraNumericEditorMax
        '
        resources.ApplyResources(Me.ultraNumericEditorMax, "ultraNumericEditorMax")
        Me.ultraNumericEditorMax.Name = "ultraNumericEditorMax"
        '
        'label9
        '
        resources.ApplyResources(Me.label9, "label9")
        Me.label9.Name = "label9"
        '
        'label8
        '
        resources.ApplyResources(Me.label8, "label8")
        Me.label8.Name = "label8"
        '
        'ultraNumericEditorMin
        '
        resources.ApplyResources(Me.ultraNumericEditorMin, "ultraNumericEditorMin")
        Me.ultraNumericEditorMin.Name = "ultraNumericEditorMin"
        '
        'ultraExpandableGroupBox2
        '
        Me.ultraExpandableGroupBox2.Controls.Add(Me.ultraExpandableGroupBoxPanel2)
        Me.ultraExpandableGroupBox2.Expanded = False
        Me.ultraExpandableGroupBox2.ExpandedSize = New System.Drawing.Size(328, 120)
        Me.ultraExpandableGroupBox2.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraExpandableGroupBox2, "ultraExpandableGroupBox2")
        Me.ultraExpandableGroupBox2.Name = "ultraExpandableGroupBox2"
        '
        'ultraExpandableGroupBoxPanel2
        '
        Me.ultraExpandableGroupBoxPanel2.Controls.Add(Me.ultraCurrencyEditorMax)
        Me.ultraExpandableGroupBoxPanel2.Controls.Add(Me.ultraCurrencyEditorMin)
        Me.ultraExpandableGroupBoxPanel2.Controls.Add(Me.label11)
        Me.ultraExpandableGroupBoxPanel2.Controls.Add(Me.label12)
        resources.ApplyResources(Me.ultraExpandableGroupBoxPanel2, "ultraExpandableGroupBoxPanel2")
        Me.ultraExpandableGroupBoxPanel2.Name = "ultraExpandableGroupBoxPanel2"
        '
        'ultraCurrencyEditorMax
        '
        resources.ApplyResources(Me.ultraCurrencyEditorMax, "ultraCurrencyEditorMax")
        Me.ultraCurrencyEditorMax.Name = "ultraCurrencyEditorMax"
        '
        'ultraCurrencyEditorMin
        '
        resources.ApplyResources(Me.ultraCurrencyEditorMin, "ultraCurrencyEditorMin")
        Me.ultraCurrencyEditorMin.Name = "ultraCurrencyEditorMin"
        '
        'label11
        '
        resources.ApplyResources(Me.label11, "label11")
        Me.label11.Name = "label11"
        '
        'label12
        '
        resources.ApplyResources(Me.label12, "label12")
        Me.label12.Name = "label12"
        '
        'ultraExpandableGroupBox3
        '
        Me.ultraExpandableGroupBox3.Controls.Add(Me.ultraExpandableGroupBoxPanel3)
        Me.ultraExpandableGroupBox3.Expanded = False
        Me.ultraExpandableGroupBox3.ExpandedSize = New System.Drawing.Size(328, 120)
        Me.ultraExpandableGroupBox3.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraExpandableGroupBox3, "ultraExpandableGroupBox3")
        Me.ultraExpandableGroupBox3.Name = "ultraExpandableGroupBox3"
        '
        'ultraExpandableGroupBoxPanel3
        '
        Me.ultraExpandableGroupBoxPanel3.Controls.Add(Me.ultraDateTimeEditorMax)
        Me.ultraExpandableGroupBoxPanel3.Controls.Add(Me.ultraDateTimeEditorMin)
        Me.ultraExpandableGroupBoxPanel3.Controls.Add(Me.label13)
        Me.ultraExpandableGroupBoxPanel3.Controls.Add(Me.label14)
        resources.ApplyResources(Me.ultraExpandableGroupBoxPanel3, "ultraExpandableGroupBoxPanel3")
        Me.ultraExpandableGroupBoxPanel3.Name = "ultraExpandableGroupBoxPanel3"
        '
        'ultraDateTimeEditorMax
        '
        resources.ApplyResources(Me.ultraDateTimeEditorMax, "ultraDateTimeEditorMax")
        Me.ultraDateTimeEditorMax.MaskInput = "{LOC}mm/dd/yyyy hh:mm:ss tt"
        Me.ultraDateTimeEditorMax.Name = "ultraDateTimeEditorMax"
        '
        'ultraDateTimeEditorMin
        '
        resources.ApplyResources(Me.ultraDateTimeEditorMin, "ultraDateTimeEditorMin")
        Me.ultraDateTimeEditorMin.MaskInput = "{LOC}mm/dd/yyyy hh:mm:ss tt"
        Me.ultraDateTimeEditorMin.Name = "ultraDateTimeEditorMin"
        '
        'label13
        '
        resources.ApplyResources(Me.label13, "label13")
        Me.label13.Name = "label13"
        '
        'label14
        '
        resources.ApplyResources(Me.label14, "label14")
        Me.label14.Name = "label14"
        '
        'ultraExpandableGroupBox4
        '
        Me.ultraExpandableGroupBox4.Controls.Add(Me.ultraExpandableGroupBoxPanel4)
        Me.ultraExpandableGroupBox4.Expanded = False
        Me.ultraExpandableGroupBox4.ExpandedSize = New System.Drawing.Size(328, 120)
        Me.ultraExpandableGroupBox4.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraExpandableGroupBox4, "ultraExpandableGroupBox4")
        Me.ultraExpandableGroupBox4.Name = "ultraExpandableGroupBox4"
        '
        'ultraExpandableGroupBoxPanel4
        '
        Me.ultraExpandableGroupBoxPanel4.Controls.Add(Me.maskedEditMax)
        Me.ultraExpandableGroupBoxPanel4.Controls.Add(Me.maskedEditMin)
        Me.ultraExpandableGroupBoxPanel4.Controls.Add(Me.label15)
        Me.ultraExpandableGroupBoxPanel4.Controls.Add(Me.label16)
        resources.ApplyResources(Me.ultraExpandableGroupBoxPanel4, "ultraExpandableGroupBoxPanel4")
        Me.ultraExpandableGroupBoxPanel4.Name = "ultraExpandableGroupBoxPanel4"
        '
        'maskedEditMax
        '
        resources.ApplyResources(Me.maskedEditMax, "maskedEditMax")
        Me.maskedEditMax.Name = "maskedEditMax"
        '
        'maskedEditMin
        '
        resources.ApplyResources(Me.maskedEditMin, "maskedEditMin")
        Me.maskedEditMin.Name = "maskedEditMin"
        '
        'label15
        '
        resources.ApplyResources(Me.label15, "label15")
        Me.label15.Name = "label15"
        '
        'label16
        '
        resources.ApplyResources(Me.label16, "label16")
        Me.label16.Name = "label16"
        '
        'ultraExpandableGroupBox5
        '
        Me.ultraExpandableGroupBox5.Controls.Add(Me.ultraExpandableGroupBoxPanel5)
        Me.ultraExpandableGroupBox5.Expanded = False
        Me.ultraExpandableGroupBox5.ExpandedSize = New System.Drawing.Size(328, 120)
        Me.ultraExpandableGroupBox5.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        resources.ApplyResources(Me.ultraExpandableGroupBox5, "ultraExpandableGroupBox5")
        Me.ultraExpandableGroupBox5.Name = "ultraExpandableGroupBox5"
        '
        'ultraExpandableGroupBoxPanel5
        '
        Me.ultraExpandableGroupBoxPanel5.Controls.Add(Me.calendarComboMax)
        Me.ultraExpandableGroupBoxPanel5.Controls.Add(Me.calendarComboMin)
        Me.ultraExpandableGroupBoxPanel5.Controls.Add(Me.label17)
        Me.ultraExpandableGroupBoxPanel5.Controls.Add(Me.label18)
        resources.ApplyResources(Me.ultraExpandableGroupBoxPanel5, "ultraExpandableGroupBoxPanel5")
        Me.ultraExpandableGroupBoxPanel5.Name = "ultraExpandableGroupBoxPanel5"
        '
        'calendarComboMax
        '
        resources.ApplyResources(Me.calendarComboMax, "calendarComboMax")
        Me.calendarComboMax.Name = "calendarComboMax"
        '
        'calendarComboMin
        '
        resources.ApplyResources(Me.calendarComboMin, "calendarComboMin")
        Me.calendarComboMin.Name = "calendarComboMin"
        '
        'label17
        '
        resources.ApplyResources(Me.label17, "label17")
        Me.label17.Name = "label17"
        '
        'label18
        '
        resources.ApplyResources(Me.label18, "label18")
        Me.label18.Name = "label18"
        '
        'FormSpinWrap
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.ultraExpandableGroupBox1)
        Me.Controls.Add(Me.ultraExpandableGroupBox2)
        Me.Controls.Add(Me.ultraExpandableGroupBox3)
        Me.Controls.Add(Me.ultraExpandableGroupBox4)
        Me.Controls.Add(Me.ultraExpandableGroupBox5)
        Me.Controls.Add(Me.label10)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.lblMaxUltraCalendarCombo)
        Me.Controls.Add(Me.lblMinUltraDateTimeEditor)
        Me.Controls.Add(Me.lblMaxUltraCurrencyEditor)
        Me.Controls.Add(Me.lblMinUltraCalendarCombo)
        Me.Controls.Add(Me.lblMaxUltraMaskedEdit)
        Me.Controls.Add(Me.lblMinUltraMaskedEdit)
        Me.Controls.Add(Me.lblMaxUltraDateTimeEditor)
        Me.Controls.Add(Me.lblMinUltraCurrencyEditor)
        Me.Controls.Add(Me.lblMaxUltraNumericEditor)
        Me.Controls.Add(Me.lblMinUltraNumericEditor)
        Me.Controls.Add(Me.ckUltraCalendarCombo)
        Me.Controls.Add(Me.ckUltraMaskedEdit)
        Me.Controls.Add(Me.ckUltraDateTimeEditor)
        Me.Controls.Add(Me.ckUltraCurrencyEditor)
        Me.Controls.Add(Me.ckUltraNumericEditor)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.ultraCalendarCombo1)
        Me.Controls.Add(Me.ultraMaskedEdit1)
        Me.Controls.Add(Me.ultraCurrencyEditor1)
        Me.Controls.Add(Me.ultraLabelSummary)
        Me.Controls.Add(Me.ultraDateTimeEditor1)
        Me.Controls.Add(Me.ultraNumericEditor1)
        Me.Name = "FormSpinWrap"
        CType(Me.ckUltraCalendarCombo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckUltraMaskedEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckUltraDateTimeEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckUltraCurrencyEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCalendarCombo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCurrencyEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraDateTimeEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckUltraNumericEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExpandableGroupBox1.ResumeLayout(False)
        Me.ultraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.ultraExpandableGroupBoxPanel1.PerformLayout()
        CType(Me.ultraNumericEditorMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraNumericEditorMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraExpandableGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExpandableGroupBox2.ResumeLayout(False)
        Me.ultraExpandableGroupBoxPanel2.ResumeLayout(False)
        Me.ultraExpandableGroupBoxPanel2.PerformLayout()
        CType(Me.ultraCurrencyEditorMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCurrencyEditorMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraExpandableGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExpandableGroupBox3.ResumeLayout(False)
        Me.ultraExpandableGroupBoxPanel3.ResumeLayout(False)
        Me.ultraExpandableGroupBoxPanel3.PerformLayout()
        CType(Me.ultraDateTimeEditorMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraDateTimeEditorMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraExpandableGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExpandableGroupBox4.ResumeLayout(False)
        Me.ultraExpandableGroupBoxPanel4.ResumeLayout(False)
        Me.ultraExpandableGroupBoxPanel4.PerformLayout()
        CType(Me.maskedEditMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.maskedEditMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraExpandableGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExpandableGroupBox5.ResumeLayout(False)
        Me.ultraExpandableGroupBoxPanel5.ResumeLayout(False)
        Me.ultraExpandableGroupBoxPanel5.PerformLayout()
        CType(Me.calendarComboMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calendarComboMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
