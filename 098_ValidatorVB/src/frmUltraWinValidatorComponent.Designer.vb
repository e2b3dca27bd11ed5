<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUltraWinValidator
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUltraWinValidator))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Integer Greater Than 10")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Double between 10 and 20")
        Dim UltraDataColumn1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Integer Greater Than 10")
        Dim UltraDataColumn2 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Double between 10 and 20")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.uneIntegerGreaterThan10 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.uneDoubleBetween10and20 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ultraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.textBox1 = New System.Windows.Forms.TextBox
        Me.lblInboxTextBox = New Infragistics.Win.Misc.UltraLabel
        Me.uccDate = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.uccMaxDate = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.lblUltraTextEditor = New Infragistics.Win.Misc.UltraLabel
        Me.uccMinDate = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.ufllDates = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.ufllInboxTextBox = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.lblDate = New Infragistics.Win.Misc.UltraLabel
        Me.ufllInboxUltraTextEditor = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.lblMaxDate = New Infragistics.Win.Misc.UltraLabel
        Me.lblMinDate = New Infragistics.Win.Misc.UltraLabel
        Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ultraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ultraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.ultraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ufllNotificationNone = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.txtNotificationNone = New System.Windows.Forms.TextBox
        Me.lblNotificationNone = New Infragistics.Win.Misc.UltraLabel
        Me.ufllNotificationBalloonTip = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.txtNotificationBalloonTip = New System.Windows.Forms.TextBox
        Me.lblNotificationBalloonTip = New Infragistics.Win.Misc.UltraLabel
        Me.ufllNotificationMessageBox = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.txtNotificationMessageBox = New System.Windows.Forms.TextBox
        Me.lblNotificationMessageBox = New Infragistics.Win.Misc.UltraLabel
        Me.ufllNotificationSoundOnly = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.txtNotificationSoundOnly = New System.Windows.Forms.TextBox
        Me.lblNotificationSoundOnly = New Infragistics.Win.Misc.UltraLabel
        Me.ufllNotificationImage = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.ufllNotificationActions = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.txtNotificationImage = New System.Windows.Forms.TextBox
        Me.lblNotificationImage = New Infragistics.Win.Misc.UltraLabel
        Me.ultraValidator1 = New Infragistics.Win.Misc.UltraValidator(Me.components)
        Me.lblValidationTriggerProgrammatic = New Infragistics.Win.Misc.UltraLabel
        Me.lblValidationTriggerOnPropertyValueChanged = New Infragistics.Win.Misc.UltraLabel
        Me.lblValidationTriggerOnValidating = New Infragistics.Win.Misc.UltraLabel
        Me.optValidationTriggerProgrammatic = New System.Windows.Forms.RadioButton
        Me.optValidationTriggerOnPropertyValueChanged = New System.Windows.Forms.RadioButton
        Me.optValidationTriggerOnValidating = New System.Windows.Forms.RadioButton
        Me.optValidationTriggerDefault = New System.Windows.Forms.RadioButton
        Me.btnValidate = New Infragistics.Win.Misc.UltraButton
        Me.chkErrorAppearance = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lblValidationTriggerDefault = New Infragistics.Win.Misc.UltraLabel
        Me.gbValidatorSettings = New Infragistics.Win.Misc.UltraGroupBox
        Me.gbValidationTrigger = New Infragistics.Win.Misc.UltraGroupBox
        Me.panel1 = New System.Windows.Forms.Panel
        Me.ultraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.splitter1 = New System.Windows.Forms.Splitter
        CType(Me.uneIntegerGreaterThan10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uneDoubleBetween10and20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl1.SuspendLayout()
        CType(Me.ultraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uccDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uccMaxDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uccMinDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl2.SuspendLayout()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl3.SuspendLayout()
        CType(Me.ultraValidator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkErrorAppearance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbValidatorSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbValidatorSettings.SuspendLayout()
        CType(Me.gbValidationTrigger, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbValidationTrigger.SuspendLayout()
        Me.panel1.SuspendLayout()
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'uneIntegerGreaterThan10
        '
        resources.ApplyResources(Me.uneIntegerGreaterThan10, "uneIntegerGreaterThan10")
        Me.uneIntegerGreaterThan10.Name = "uneIntegerGreaterThan10"
        Me.ultraValidator1.GetValidationSettings(Me.uneIntegerGreaterThan10).Condition = New Infragistics.Win.OperatorCondition(Infragistics.Win.ConditionOperator.GreaterThan, 10, True, GetType(Integer))
        '
        'uneDoubleBetween10and20
        '
        resources.ApplyResources(Me.uneDoubleBetween10and20, "uneDoubleBetween10and20")
        Me.uneDoubleBetween10and20.Name = "uneDoubleBetween10and20"
        Me.uneDoubleBetween10and20.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.ultraValidator1.GetValidationSettings(Me.uneDoubleBetween10and20).Condition = New Infragistics.Win.RangeCondition(10, 20, GetType(Double))
        '
        'ultraTabPageControl1
        '
        Me.ultraTabPageControl1.Controls.Add(Me.ultraTextEditor1)
        Me.ultraTabPageControl1.Controls.Add(Me.textBox1)
        Me.ultraTabPageControl1.Controls.Add(Me.lblInboxTextBox)
        Me.ultraTabPageControl1.Controls.Add(Me.uccDate)
        Me.ultraTabPageControl1.Controls.Add(Me.uccMaxDate)
        Me.ultraTabPageControl1.Controls.Add(Me.lblUltraTextEditor)
        Me.ultraTabPageControl1.Controls.Add(Me.uccMinDate)
        Me.ultraTabPageControl1.Controls.Add(Me.ufllDates)
        Me.ultraTabPageControl1.Controls.Add(Me.ufllInboxTextBox)
        Me.ultraTabPageControl1.Controls.Add(Me.lblDate)
        Me.ultraTabPageControl1.Controls.Add(Me.ufllInboxUltraTextEditor)
        Me.ultraTabPageControl1.Controls.Add(Me.lblMaxDate)
        Me.ultraTabPageControl1.Controls.Add(Me.lblMinDate)
        resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
        Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
        '
        'ultraTextEditor1
        '
        resources.ApplyResources(Me.ultraTextEditor1, "ultraTextEditor1")
        Me.ultraTextEditor1.Name = "ultraTextEditor1"
        Me.ultraValidator1.GetValidationSettings(Me.ultraTextEditor1).IsRequired = True
        Me.ultraValidator1.GetValidationSettings(Me.ultraTextEditor1).RetainFocusOnError = True
        '
        'textBox1
        '
        resources.ApplyResources(Me.textBox1, "textBox1")
        Me.textBox1.Name = "textBox1"
        Me.ultraValidator1.GetValidationSettings(Me.textBox1).IsRequired = True
        '
        'lblInboxTextBox
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.lblInboxTextBox.Appearance = Appearance1
        resources.ApplyResources(Me.lblInboxTextBox, "lblInboxTextBox")
        Me.lblInboxTextBox.Name = "lblInboxTextBox"
        '
        'uccDate
        '
        Me.uccDate.DateButtons.Add(DateButton1)
        resources.ApplyResources(Me.uccDate, "uccDate")
        Me.uccDate.Name = "uccDate"
        Me.uccDate.NonAutoSizeHeight = 21
        Me.uccDate.Value = New Date(2008, 4, 15, 0, 0, 0, 0)
        '
        'uccMaxDate
        '
        Me.uccMaxDate.DateButtons.Add(DateButton2)
        resources.ApplyResources(Me.uccMaxDate, "uccMaxDate")
        Me.uccMaxDate.Name = "uccMaxDate"
        Me.uccMaxDate.NonAutoSizeHeight = 21
        Me.uccMaxDate.Value = New Date(2008, 4, 30, 0, 0, 0, 0)
        '
        'lblUltraTextEditor
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Me.lblUltraTextEditor.Appearance = Appearance12
        resources.ApplyResources(Me.lblUltraTextEditor, "lblUltraTextEditor")
        Me.lblUltraTextEditor.Name = "lblUltraTextEditor"
        '
        'uccMinDate
        '
        Me.uccMinDate.DateButtons.Add(DateButton3)
        resources.ApplyResources(Me.uccMinDate, "uccMinDate")
        Me.uccMinDate.Name = "uccMinDate"
        Me.uccMinDate.NonAutoSizeHeight = 21
        Me.uccMinDate.Value = New Date(2008, 4, 1, 0, 0, 0, 0)
        '
        'ufllDates
        '
        resources.ApplyResources(Me.ufllDates, "ufllDates")
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Me.ufllDates.Appearance = Appearance13
        Me.ufllDates.Name = "ufllDates"
        Me.ufllDates.TabStop = True
        '
        'ufllInboxTextBox
        '
        resources.ApplyResources(Me.ufllInboxTextBox, "ufllInboxTextBox")
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Me.ufllInboxTextBox.Appearance = Appearance14
        Me.ufllInboxTextBox.Name = "ufllInboxTextBox"
        Me.ufllInboxTextBox.TabStop = True
        '
        'lblDate
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Me.lblDate.Appearance = Appearance15
        resources.ApplyResources(Me.lblDate, "lblDate")
        Me.lblDate.Name = "lblDate"
        '
        'ufllInboxUltraTextEditor
        '
        resources.ApplyResources(Me.ufllInboxUltraTextEditor, "ufllInboxUltraTextEditor")
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Me.ufllInboxUltraTextEditor.Appearance = Appearance16
        Me.ufllInboxUltraTextEditor.Name = "ufllInboxUltraTextEditor"
        Me.ufllInboxUltraTextEditor.TabStop = True
        '
        'lblMaxDate
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.lblMaxDate.Appearance = Appearance17
        resources.ApplyResources(Me.lblMaxDate, "lblMaxDate")
        Me.lblMaxDate.Name = "lblMaxDate"
        '
        'lblMinDate
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Me.lblMinDate.Appearance = Appearance18
        resources.ApplyResources(Me.lblMinDate, "lblMinDate")
        Me.lblMinDate.Name = "lblMinDate"
        '
        'ultraTabPageControl2
        '
        Me.ultraTabPageControl2.Controls.Add(Me.ultraLabel6)
        Me.ultraTabPageControl2.Controls.Add(Me.uneDoubleBetween10and20)
        Me.ultraTabPageControl2.Controls.Add(Me.uneIntegerGreaterThan10)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraGrid1)
        resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
        Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
        '
        'ultraLabel6
        '
        resources.ApplyResources(Me.ultraLabel6, "ultraLabel6")
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Me.ultraLabel6.Appearance = Appearance19
        Me.ultraLabel6.Name = "ultraLabel6"
        '
        'ultraGrid1
        '
        resources.ApplyResources(Me.ultraGrid1, "ultraGrid1")
        Me.ultraGrid1.DataSource = Me.ultraDataSource1
        UltraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn1.EditorComponent = Me.uneIntegerGreaterThan10
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn2.EditorComponent = Me.uneDoubleBetween10and20
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2})
        Me.ultraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ultraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnTop
        Me.ultraGrid1.Name = "ultraGrid1"
        '
        'ultraDataSource1
        '
        UltraDataColumn1.DataType = GetType(Integer)
        UltraDataColumn2.DataType = GetType(Double)
        Me.ultraDataSource1.Band.Columns.AddRange(New Object() {UltraDataColumn1, UltraDataColumn2})
        Me.ultraDataSource1.Rows.AddRange(New Object() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Integer Greater Than 10", 5, "Double between 10 and 20", 5.0R}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Integer Greater Than 10", 10, "Double between 10 and 20", 10.0R}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Integer Greater Than 10", 15, "Double between 10 and 20", 15.0R}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Integer Greater Than 10", 20, "Double between 10 and 20", 20.0R}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Integer Greater Than 10", 25, "Double between 10 and 20", 25.0R}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Integer Greater Than 10", 30, "Double between 10 and 20", 30.0R}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Integer Greater Than 10", 35, "Double between 10 and 20", 35.0R})})
        '
        'ultraTabPageControl3
        '
        Me.ultraTabPageControl3.Controls.Add(Me.ufllNotificationNone)
        Me.ultraTabPageControl3.Controls.Add(Me.txtNotificationNone)
        Me.ultraTabPageControl3.Controls.Add(Me.lblNotificationNone)
        Me.ultraTabPageControl3.Controls.Add(Me.ufllNotificationBalloonTip)
        Me.ultraTabPageControl3.Controls.Add(Me.txtNotificationBalloonTip)
        Me.ultraTabPageControl3.Controls.Add(Me.lblNotificationBalloonTip)
        Me.ultraTabPageControl3.Controls.Add(Me.ufllNotificationMessageBox)
        Me.ultraTabPageControl3.Controls.Add(Me.txtNotificationMessageBox)
        Me.ultraTabPageControl3.Controls.Add(Me.lblNotificationMessageBox)
        Me.ultraTabPageControl3.Controls.Add(Me.ufllNotificationSoundOnly)
        Me.ultraTabPageControl3.Controls.Add(Me.txtNotificationSoundOnly)
        Me.ultraTabPageControl3.Controls.Add(Me.lblNotificationSoundOnly)
        Me.ultraTabPageControl3.Controls.Add(Me.ufllNotificationImage)
        Me.ultraTabPageControl3.Controls.Add(Me.ufllNotificationActions)
        Me.ultraTabPageControl3.Controls.Add(Me.txtNotificationImage)
        Me.ultraTabPageControl3.Controls.Add(Me.lblNotificationImage)
        resources.ApplyResources(Me.ultraTabPageControl3, "ultraTabPageControl3")
        Me.ultraTabPageControl3.Name = "ultraTabPageControl3"
        '
        'ufllNotificationNone
        '
        resources.ApplyResources(Me.ufllNotificationNone, "ufllNotificationNone")
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.ufllNotificationNone.Appearance = Appearance2
        Me.ufllNotificationNone.Name = "ufllNotificationNone"
        Me.ufllNotificationNone.TabStop = True
        '
        'txtNotificationNone
        '
        resources.ApplyResources(Me.txtNotificationNone, "txtNotificationNone")
        Me.txtNotificationNone.Name = "txtNotificationNone"
        Me.ultraValidator1.GetValidationSettings(Me.txtNotificationNone).IsRequired = True
        Me.ultraValidator1.GetValidationSettings(Me.txtNotificationNone).NotificationSettings.Action = Infragistics.Win.Misc.NotificationAction.None
        '
        'lblNotificationNone
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        Me.lblNotificationNone.Appearance = Appearance5
        resources.ApplyResources(Me.lblNotificationNone, "lblNotificationNone")
        Me.lblNotificationNone.Name = "lblNotificationNone"
        Me.ultraValidator1.GetValidationSettings(Me.lblNotificationNone).NotificationSettings.Action = Infragistics.Win.Misc.NotificationAction.MessageBox
        '
        'ufllNotificationBalloonTip
        '
        resources.ApplyResources(Me.ufllNotificationBalloonTip, "ufllNotificationBalloonTip")
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Me.ufllNotificationBalloonTip.Appearance = Appearance10
        Me.ufllNotificationBalloonTip.Name = "ufllNotificationBalloonTip"
        Me.ufllNotificationBalloonTip.TabStop = True
        '
        'txtNotificationBalloonTip
        '
        resources.ApplyResources(Me.txtNotificationBalloonTip, "txtNotificationBalloonTip")
        Me.txtNotificationBalloonTip.Name = "txtNotificationBalloonTip"
        Me.ultraValidator1.GetValidationSettings(Me.txtNotificationBalloonTip).IsRequired = True
        Me.ultraValidator1.GetValidationSettings(Me.txtNotificationBalloonTip).NotificationSettings.Action = Infragistics.Win.Misc.NotificationAction.BalloonTip
        Me.ultraValidator1.GetValidationSettings(Me.txtNotificationBalloonTip).NotificationSettings.Caption = "This is a ballontip."
        Me.ultraValidator1.GetValidationSettings(Me.txtNotificationBalloonTip).NotificationSettings.Text = "This field cannot be left blank."
        '
        'lblNotificationBalloonTip
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.FontData.BoldAsString = resources.GetString("resource.BoldAsString1")
        Me.lblNotificationBalloonTip.Appearance = Appearance7
        resources.ApplyResources(Me.lblNotificationBalloonTip, "lblNotificationBalloonTip")
        Me.lblNotificationBalloonTip.Name = "lblNotificationBalloonTip"
        Me.ultraValidator1.GetValidationSettings(Me.lblNotificationBalloonTip).NotificationSettings.Action = Infragistics.Win.Misc.NotificationAction.MessageBox
        '
        'ufllNotificationMessageBox
        '
        resources.ApplyResources(Me.ufllNotificationMessageBox, "ufllNotificationMessageBox")
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.ufllNotificationMessageBox.Appearance = Appearance6
        Me.ufllNotificationMessageBox.Name = "ufllNotificationMessageBox"
        Me.ufllNotificationMessageBox.TabStop = True
        '
        'txtNotificationMessageBox
        '
        resources.ApplyResources(Me.txtNotificationMessageBox, "txtNotificationMessageBox")
        Me.txtNotificationMessageBox.Name = "txtNotificationMessageBox"
        Me.ultraValidator1.GetValidationSettings(Me.txtNotificationMessageBox).IsRequired = True
        Me.ultraValidator1.GetValidationSettings(Me.txtNotificationMessageBox).NotificationSettings.Action = Infragistics.Win.Misc.NotificationAction.MessageBox
        Me.ultraValidator1.GetValidationSettings(Me.txtNotificationMessageBox).NotificationSettings.Caption = "This is a message box. "
        Me.ultraValidator1.GetValidationSettings(Me.txtNotificationMessageBox).NotificationSettings.Text = "This field cannot be left blank. "
        '
        'lblNotificationMessageBox
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.FontData.BoldAsString = resources.GetString("resource.BoldAsString2")
        Me.lblNotificationMessageBox.Appearance = Appearance4
        resources.ApplyResources(Me.lblNotificationMessageBox, "lblNotificationMessageBox")
        Me.lblNotificationMessageBox.Name = "lblNotificationMessageBox"
        Me.ultraValidator1.GetValidationSettings(Me.lblNotificationMessageBox).NotificationSettings.Action = Infragistics.Win.Misc.NotificationAction.MessageBox
        '
        'ufllNotificationSoundOnly
        '
        resources.ApplyResources(Me.ufllNotificationSoundOnly, "ufllNotificationSoundOnly")
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Me.ufllNotificationSoundOnly.Appearance = Appearance11
        Me.ufllNotificationSoundOnly.Name = "ufllNotificationSoundOnly"
        Me.ufllNotificationSoundOnly.TabStop = True
        '
        'txtNotificationSoundOnly
        '
        resources.ApplyResources(Me.txtNotificationSoundOnly, "txtNotificationSoundOnly")
        Me.txtNotificationSoundOnly.Name = "txtNotificationSoundOnly"
        Me.ultraValidator1.GetValidationSettings(Me.txtNotificationSoundOnly).IsRequired = True
        Me.ultraValidator1.GetValidationSettings(Me.txtNotificationSoundOnly).NotificationSettings.Action = Infragistics.Win.Misc.NotificationAction.SoundOnly
        '
        'lblNotificationSoundOnly
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.FontData.BoldAsString = resources.GetString("resource.BoldAsString3")
        Me.lblNotificationSoundOnly.Appearance = Appearance8
        resources.ApplyResources(Me.lblNotificationSoundOnly, "lblNotificationSoundOnly")
        Me.lblNotificationSoundOnly.Name = "lblNotificationSoundOnly"
        '
        'ufllNotificationImage
        '
        resources.ApplyResources(Me.ufllNotificationImage, "ufllNotificationImage")
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.ufllNotificationImage.Appearance = Appearance3
        Me.ufllNotificationImage.Name = "ufllNotificationImage"
        Me.ufllNotificationImage.TabStop = True
        '
        'ufllNotificationActions
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Me.ufllNotificationActions.Appearance = Appearance9
        resources.ApplyResources(Me.ufllNotificationActions, "ufllNotificationActions")
        Me.ufllNotificationActions.Name = "ufllNotificationActions"
        Me.ufllNotificationActions.TabStop = True
        '
        'txtNotificationImage
        '
        resources.ApplyResources(Me.txtNotificationImage, "txtNotificationImage")
        Me.txtNotificationImage.Name = "txtNotificationImage"
        Me.ultraValidator1.GetValidationSettings(Me.txtNotificationImage).IsRequired = True
        '
        'lblNotificationImage
        '
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Appearance20.FontData.BoldAsString = resources.GetString("resource.BoldAsString4")
        Me.lblNotificationImage.Appearance = Appearance20
        resources.ApplyResources(Me.lblNotificationImage, "lblNotificationImage")
        Me.lblNotificationImage.Name = "lblNotificationImage"
        '
        'lblValidationTriggerProgrammatic
        '
        resources.ApplyResources(Me.lblValidationTriggerProgrammatic, "lblValidationTriggerProgrammatic")
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Me.lblValidationTriggerProgrammatic.Appearance = Appearance21
        Me.lblValidationTriggerProgrammatic.Name = "lblValidationTriggerProgrammatic"
        '
        'lblValidationTriggerOnPropertyValueChanged
        '
        resources.ApplyResources(Me.lblValidationTriggerOnPropertyValueChanged, "lblValidationTriggerOnPropertyValueChanged")
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Me.lblValidationTriggerOnPropertyValueChanged.Appearance = Appearance22
        Me.lblValidationTriggerOnPropertyValueChanged.Name = "lblValidationTriggerOnPropertyValueChanged"
        '
        'lblValidationTriggerOnValidating
        '
        resources.ApplyResources(Me.lblValidationTriggerOnValidating, "lblValidationTriggerOnValidating")
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Me.lblValidationTriggerOnValidating.Appearance = Appearance23
        Me.lblValidationTriggerOnValidating.Name = "lblValidationTriggerOnValidating"
        '
        'optValidationTriggerProgrammatic
        '
        resources.ApplyResources(Me.optValidationTriggerProgrammatic, "optValidationTriggerProgrammatic")
        Me.optValidationTriggerProgrammatic.BackColor = System.Drawing.Color.Transparent
        Me.optValidationTriggerProgrammatic.Name = "optValidationTriggerProgrammatic"
        Me.optValidationTriggerProgrammatic.Tag = "Programmatic"
        Me.optValidationTriggerProgrammatic.UseVisualStyleBackColor = False
        '
        'optValidationTriggerOnPropertyValueChanged
        '
        resources.ApplyResources(Me.optValidationTriggerOnPropertyValueChanged, "optValidationTriggerOnPropertyValueChanged")
        Me.optValidationTriggerOnPropertyValueChanged.BackColor = System.Drawing.Color.Transparent
        Me.optValidationTriggerOnPropertyValueChanged.Name = "optValidationTriggerOnPropertyValueChanged"
        Me.optValidationTriggerOnPropertyValueChanged.Tag = "OnPropertyValueChanged"
        Me.optValidationTriggerOnPropertyValueChanged.UseVisualStyleBackColor = False
        '
        'optValidationTriggerOnValidating
        '
        resources.ApplyResources(Me.optValidationTriggerOnValidating, "optValidationTriggerOnValidating")
        Me.optValidationTriggerOnValidating.BackColor = System.Drawing.Color.Transparent
        Me.optValidationTriggerOnValidating.Name = "optValidationTriggerOnValidating"
        Me.optValidationTriggerOnValidating.Tag = "OnValidating"
        Me.optValidationTriggerOnValidating.UseVisualStyleBackColor = False
        '
        'optValidationTriggerDefault
        '
        resources.ApplyResources(Me.optValidationTriggerDefault, "optValidationTriggerDefault")
        Me.optValidationTriggerDefault.BackColor = System.Drawing.Color.Transparent
        Me.optValidationTriggerDefault.Checked = True
        Me.optValidationTriggerDefault.Name = "optValidationTriggerDefault"
        Me.optValidationTriggerDefault.TabStop = True
        Me.optValidationTriggerDefault.Tag = "Default"
        Me.optValidationTriggerDefault.UseVisualStyleBackColor = False
        '
        'btnValidate
        '
        resources.ApplyResources(Me.btnValidate, "btnValidate")
        Me.btnValidate.Name = "btnValidate"
        '
        'chkErrorAppearance
        '
        resources.ApplyResources(Me.chkErrorAppearance, "chkErrorAppearance")
        Me.chkErrorAppearance.BackColor = System.Drawing.Color.Transparent
        Me.chkErrorAppearance.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkErrorAppearance.Name = "chkErrorAppearance"
        '
        'lblValidationTriggerDefault
        '
        resources.ApplyResources(Me.lblValidationTriggerDefault, "lblValidationTriggerDefault")
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Me.lblValidationTriggerDefault.Appearance = Appearance24
        Me.lblValidationTriggerDefault.Name = "lblValidationTriggerDefault"
        '
        'gbValidatorSettings
        '
        Me.gbValidatorSettings.Controls.Add(Me.chkErrorAppearance)
        Me.gbValidatorSettings.Controls.Add(Me.gbValidationTrigger)
        resources.ApplyResources(Me.gbValidatorSettings, "gbValidatorSettings")
        Me.gbValidatorSettings.Name = "gbValidatorSettings"
        Me.gbValidatorSettings.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'gbValidationTrigger
        '
        resources.ApplyResources(Me.gbValidationTrigger, "gbValidationTrigger")
        Me.gbValidationTrigger.Controls.Add(Me.optValidationTriggerProgrammatic)
        Me.gbValidationTrigger.Controls.Add(Me.optValidationTriggerOnPropertyValueChanged)
        Me.gbValidationTrigger.Controls.Add(Me.optValidationTriggerOnValidating)
        Me.gbValidationTrigger.Controls.Add(Me.optValidationTriggerDefault)
        Me.gbValidationTrigger.Controls.Add(Me.btnValidate)
        Me.gbValidationTrigger.Controls.Add(Me.lblValidationTriggerProgrammatic)
        Me.gbValidationTrigger.Controls.Add(Me.lblValidationTriggerOnPropertyValueChanged)
        Me.gbValidationTrigger.Controls.Add(Me.lblValidationTriggerOnValidating)
        Me.gbValidationTrigger.Controls.Add(Me.lblValidationTriggerDefault)
        Me.gbValidationTrigger.Name = "gbValidationTrigger"
        Me.gbValidationTrigger.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'panel1
        '
        Me.panel1.Controls.Add(Me.ultraTabControl1)
        resources.ApplyResources(Me.panel1, "panel1")
        Me.panel1.Name = "panel1"
        '
        'ultraTabControl1
        '
        resources.ApplyResources(Me.ultraTabControl1, "ultraTabControl1")
        Me.ultraTabControl1.Controls.Add(Me.ultraTabSharedControlsPage1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl2)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl3)
        Me.ultraTabControl1.Name = "ultraTabControl1"
        Me.ultraTabControl1.SharedControlsPage = Me.ultraTabSharedControlsPage1
        UltraTab1.TabPage = Me.ultraTabPageControl1
        resources.ApplyResources(UltraTab1, "ultraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.TabPage = Me.ultraTabPageControl2
        resources.ApplyResources(UltraTab2, "ultraTab2")
        UltraTab2.ForceApplyResources = ""
        UltraTab3.TabPage = Me.ultraTabPageControl3
        resources.ApplyResources(UltraTab3, "ultraTab3")
        UltraTab3.ForceApplyResources = ""
        Me.ultraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        '
        'ultraTabSharedControlsPage1
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
        Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
        '
        'splitter1
        '
        resources.ApplyResources(Me.splitter1, "splitter1")
        Me.splitter1.Name = "splitter1"
        Me.splitter1.TabStop = False
        '
        'frmUltraWinValidator
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.splitter1)
        Me.Controls.Add(Me.gbValidatorSettings)
        Me.Name = "frmUltraWinValidator"
        CType(Me.uneIntegerGreaterThan10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uneDoubleBetween10and20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl1.ResumeLayout(False)
        Me.ultraTabPageControl1.PerformLayout()
        CType(Me.ultraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uccDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uccMaxDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uccMinDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl2.ResumeLayout(False)
        Me.ultraTabPageControl2.PerformLayout()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl3.ResumeLayout(False)
        Me.ultraTabPageControl3.PerformLayout()
        CType(Me.ultraValidator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkErrorAppearance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbValidatorSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbValidatorSettings.ResumeLayout(False)
        CType(Me.gbValidationTrigger, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbValidationTrigger.ResumeLayout(False)
        Me.gbValidationTrigger.PerformLayout()
        Me.panel1.ResumeLayout(False)
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents uneIntegerGreaterThan10 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents ultraValidator1 As Infragistics.Win.Misc.UltraValidator
    Private WithEvents ufllNotificationNone As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Private WithEvents lblNotificationNone As Infragistics.Win.Misc.UltraLabel
    Private WithEvents txtNotificationBalloonTip As System.Windows.Forms.TextBox
    Private WithEvents lblNotificationBalloonTip As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private WithEvents textBox1 As System.Windows.Forms.TextBox
    Private WithEvents uneDoubleBetween10and20 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents txtNotificationNone As System.Windows.Forms.TextBox
    Private WithEvents txtNotificationMessageBox As System.Windows.Forms.TextBox
    Private WithEvents lblNotificationMessageBox As Infragistics.Win.Misc.UltraLabel
    Private WithEvents txtNotificationSoundOnly As System.Windows.Forms.TextBox
    Private WithEvents txtNotificationImage As System.Windows.Forms.TextBox
    Private WithEvents lblValidationTriggerProgrammatic As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblValidationTriggerOnPropertyValueChanged As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblValidationTriggerOnValidating As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ufllNotificationBalloonTip As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Private WithEvents optValidationTriggerProgrammatic As System.Windows.Forms.RadioButton
    Private WithEvents optValidationTriggerOnPropertyValueChanged As System.Windows.Forms.RadioButton
    Private WithEvents optValidationTriggerOnValidating As System.Windows.Forms.RadioButton
    Private WithEvents optValidationTriggerDefault As System.Windows.Forms.RadioButton
    Private WithEvents btnValidate As Infragistics.Win.Misc.UltraButton
    Private WithEvents chkErrorAppearance As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents lblValidationTriggerDefault As Infragistics.Win.Misc.UltraLabel
    Private WithEvents gbValidatorSettings As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents gbValidationTrigger As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents panel1 As System.Windows.Forms.Panel
    Private WithEvents ultraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Private WithEvents ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Private WithEvents ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents lblInboxTextBox As Infragistics.Win.Misc.UltraLabel
    Private WithEvents uccDate As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Private WithEvents uccMaxDate As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Private WithEvents lblUltraTextEditor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents uccMinDate As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Private WithEvents ufllDates As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Private WithEvents ufllInboxTextBox As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Private WithEvents lblDate As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ufllInboxUltraTextEditor As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Private WithEvents lblMaxDate As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblMinDate As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents ultraLabel6 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents ultraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Private WithEvents ultraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents ufllNotificationMessageBox As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Private WithEvents ufllNotificationSoundOnly As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Private WithEvents lblNotificationSoundOnly As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ufllNotificationImage As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Private WithEvents ufllNotificationActions As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Private WithEvents lblNotificationImage As Infragistics.Win.Misc.UltraLabel
    Private WithEvents splitter1 As System.Windows.Forms.Splitter
End Class
