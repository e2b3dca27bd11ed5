<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem22 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem23 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem24 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem25 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem26 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblAnyAddress = New Infragistics.Win.Misc.UltraLabel()
        Me.txtAnyAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblAnyValueInfo = New Infragistics.Win.Misc.UltraLabel()
        Me.chkShowInputMessage = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkShowErrorMessages = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.cboErrorStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblErrorStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.lblErrorDescription = New Infragistics.Win.Misc.UltraLabel()
        Me.txtErrorDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblErrorTitle = New Infragistics.Win.Misc.UltraLabel()
        Me.txtErrorTitle = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblInputDescription = New Infragistics.Win.Misc.UltraLabel()
        Me.txtInputDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblInputTitle = New Infragistics.Win.Misc.UltraLabel()
        Me.txtInputTitle = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.btnCreateAndOpen = New Infragistics.Win.Misc.UltraButton()
        Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblListAddress = New Infragistics.Win.Misc.UltraLabel()
        Me.txtListAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblListInfo = New Infragistics.Win.Misc.UltraLabel()
        Me.chkListShowDropDown = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblListValues = New Infragistics.Win.Misc.UltraLabel()
        Me.txtListValues = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ultraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblCustomAddress = New Infragistics.Win.Misc.UltraLabel()
        Me.txtCustomAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblCustomFormula = New Infragistics.Win.Misc.UltraLabel()
        Me.txtCustomFormula = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ultraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblOneConstraintConstraint = New Infragistics.Win.Misc.UltraLabel()
        Me.txtOneConstraintConstraintValue = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.cboOneConstraintCriteria = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblOneConstraintCriteria = New Infragistics.Win.Misc.UltraLabel()
        Me.cboOneConstraintOperator = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblOneConstraintAddress = New Infragistics.Win.Misc.UltraLabel()
        Me.txtOneConstraintAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblOneConstraintOperator = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtTwoConstraintValueUpper = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblTwoConstraintValueUpper = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTwoConstraintValueLower = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTwoConstraintValueLower = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.cboTwoConstraintCriteria = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblTwoConstraintCriteria = New Infragistics.Win.Misc.UltraLabel()
        Me.cboTwoConstraintOperator = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblTwoConstraintAddress = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTwoConstraintAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblTwoConstraintOperator = New Infragistics.Win.Misc.UltraLabel()
        Me.groupInformation = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblImportantNote = New Infragistics.Win.Misc.UltraLabel()
        Me.panelHeader = New Infragistics.Win.Misc.UltraPanel()
        Me.lblSampleTitle = New Infragistics.Win.Misc.UltraLabel()
        Me.lblValidationRule = New Infragistics.Win.Misc.UltraLabel()
        Me.cboRuleType = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.tabRules = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ultraTabPageControl1.SuspendLayout()
        CType(Me.txtAnyAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowInputMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowErrorMessages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboErrorStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErrorDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErrorTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInputDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInputTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl2.SuspendLayout()
        CType(Me.txtListAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkListShowDropDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtListValues, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl3.SuspendLayout()
        CType(Me.txtCustomAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomFormula, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl4.SuspendLayout()
        CType(Me.txtOneConstraintConstraintValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOneConstraintCriteria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOneConstraintOperator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOneConstraintAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl5.SuspendLayout()
        CType(Me.txtTwoConstraintValueUpper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTwoConstraintValueLower, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTwoConstraintCriteria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTwoConstraintOperator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTwoConstraintAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.groupInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupInformation.SuspendLayout()
        Me.panelHeader.ClientArea.SuspendLayout()
        Me.panelHeader.SuspendLayout()
        CType(Me.cboRuleType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabRules, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabRules.SuspendLayout()
        Me.ultraTabSharedControlsPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraTabPageControl1
        '
        resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
        Me.ultraTabPageControl1.Controls.Add(Me.lblAnyAddress)
        Me.ultraTabPageControl1.Controls.Add(Me.txtAnyAddress)
        Me.ultraTabPageControl1.Controls.Add(Me.lblAnyValueInfo)
        Me.ultraTabPageControl1.Controls.Add(Me.chkShowInputMessage)
        Me.ultraTabPageControl1.Controls.Add(Me.chkShowErrorMessages)
        Me.ultraTabPageControl1.Controls.Add(Me.cboErrorStyle)
        Me.ultraTabPageControl1.Controls.Add(Me.lblErrorStyle)
        Me.ultraTabPageControl1.Controls.Add(Me.lblErrorDescription)
        Me.ultraTabPageControl1.Controls.Add(Me.txtErrorDescription)
        Me.ultraTabPageControl1.Controls.Add(Me.lblErrorTitle)
        Me.ultraTabPageControl1.Controls.Add(Me.txtErrorTitle)
        Me.ultraTabPageControl1.Controls.Add(Me.lblInputDescription)
        Me.ultraTabPageControl1.Controls.Add(Me.txtInputDescription)
        Me.ultraTabPageControl1.Controls.Add(Me.lblInputTitle)
        Me.ultraTabPageControl1.Controls.Add(Me.txtInputTitle)
        Me.ultraTabPageControl1.Controls.Add(Me.btnCreateAndOpen)
        Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
        '
        'lblAnyAddress
        '
        resources.ApplyResources(Me.lblAnyAddress, "lblAnyAddress")
        Me.lblAnyAddress.Name = "lblAnyAddress"
        '
        'txtAnyAddress
        '
        resources.ApplyResources(Me.txtAnyAddress, "txtAnyAddress")
        Me.txtAnyAddress.Name = "txtAnyAddress"
        Me.txtAnyAddress.ShowOverflowIndicator = True
        '
        'lblAnyValueInfo
        '
        resources.ApplyResources(Me.lblAnyValueInfo, "lblAnyValueInfo")
        Me.lblAnyValueInfo.Name = "lblAnyValueInfo"
        '
        'chkShowInputMessage
        '
        resources.ApplyResources(Me.chkShowInputMessage, "chkShowInputMessage")
        Me.chkShowInputMessage.Checked = True
        Me.chkShowInputMessage.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowInputMessage.Name = "chkShowInputMessage"
        '
        'chkShowErrorMessages
        '
        resources.ApplyResources(Me.chkShowErrorMessages, "chkShowErrorMessages")
        Me.chkShowErrorMessages.Checked = True
        Me.chkShowErrorMessages.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowErrorMessages.Name = "chkShowErrorMessages"
        '
        'cboErrorStyle
        '
        resources.ApplyResources(Me.cboErrorStyle, "cboErrorStyle")
        Me.cboErrorStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem1.DataValue = 0
        resources.ApplyResources(ValueListItem1, "valueListItem2")
        ValueListItem1.ForceApplyResources = ""
        ValueListItem2.DataValue = 1
        resources.ApplyResources(ValueListItem2, "valueListItem3")
        ValueListItem2.ForceApplyResources = ""
        ValueListItem3.DataValue = 2
        resources.ApplyResources(ValueListItem3, "valueListItem4")
        ValueListItem3.ForceApplyResources = ""
        Me.cboErrorStyle.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.cboErrorStyle.Name = "cboErrorStyle"
        '
        'lblErrorStyle
        '
        resources.ApplyResources(Me.lblErrorStyle, "lblErrorStyle")
        Me.lblErrorStyle.Name = "lblErrorStyle"
        '
        'lblErrorDescription
        '
        resources.ApplyResources(Me.lblErrorDescription, "lblErrorDescription")
        Me.lblErrorDescription.Name = "lblErrorDescription"
        '
        'txtErrorDescription
        '
        resources.ApplyResources(Me.txtErrorDescription, "txtErrorDescription")
        Me.txtErrorDescription.Name = "txtErrorDescription"
        Me.txtErrorDescription.ShowOverflowIndicator = True
        '
        'lblErrorTitle
        '
        resources.ApplyResources(Me.lblErrorTitle, "lblErrorTitle")
        Me.lblErrorTitle.Name = "lblErrorTitle"
        '
        'txtErrorTitle
        '
        resources.ApplyResources(Me.txtErrorTitle, "txtErrorTitle")
        Me.txtErrorTitle.Name = "txtErrorTitle"
        Me.txtErrorTitle.ShowOverflowIndicator = True
        '
        'lblInputDescription
        '
        resources.ApplyResources(Me.lblInputDescription, "lblInputDescription")
        Me.lblInputDescription.Name = "lblInputDescription"
        '
        'txtInputDescription
        '
        resources.ApplyResources(Me.txtInputDescription, "txtInputDescription")
        Me.txtInputDescription.Name = "txtInputDescription"
        Me.txtInputDescription.ShowOverflowIndicator = True
        '
        'lblInputTitle
        '
        resources.ApplyResources(Me.lblInputTitle, "lblInputTitle")
        Me.lblInputTitle.Name = "lblInputTitle"
        '
        'txtInputTitle
        '
        resources.ApplyResources(Me.txtInputTitle, "txtInputTitle")
        Me.txtInputTitle.Name = "txtInputTitle"
        Me.txtInputTitle.ShowOverflowIndicator = True
        '
        'btnCreateAndOpen
        '
        resources.ApplyResources(Me.btnCreateAndOpen, "btnCreateAndOpen")
        Me.btnCreateAndOpen.Name = "btnCreateAndOpen"
        '
        'ultraTabPageControl2
        '
        resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
        Me.ultraTabPageControl2.Controls.Add(Me.lblListAddress)
        Me.ultraTabPageControl2.Controls.Add(Me.txtListAddress)
        Me.ultraTabPageControl2.Controls.Add(Me.lblListInfo)
        Me.ultraTabPageControl2.Controls.Add(Me.chkListShowDropDown)
        Me.ultraTabPageControl2.Controls.Add(Me.lblListValues)
        Me.ultraTabPageControl2.Controls.Add(Me.txtListValues)
        Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
        '
        'lblListAddress
        '
        resources.ApplyResources(Me.lblListAddress, "lblListAddress")
        Me.lblListAddress.Name = "lblListAddress"
        '
        'txtListAddress
        '
        resources.ApplyResources(Me.txtListAddress, "txtListAddress")
        Me.txtListAddress.Name = "txtListAddress"
        Me.txtListAddress.ShowOverflowIndicator = True
        '
        'lblListInfo
        '
        resources.ApplyResources(Me.lblListInfo, "lblListInfo")
        Me.lblListInfo.Name = "lblListInfo"
        '
        'chkListShowDropDown
        '
        resources.ApplyResources(Me.chkListShowDropDown, "chkListShowDropDown")
        Me.chkListShowDropDown.Checked = True
        Me.chkListShowDropDown.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkListShowDropDown.Name = "chkListShowDropDown"
        '
        'lblListValues
        '
        resources.ApplyResources(Me.lblListValues, "lblListValues")
        Me.lblListValues.Name = "lblListValues"
        '
        'txtListValues
        '
        resources.ApplyResources(Me.txtListValues, "txtListValues")
        Me.txtListValues.Name = "txtListValues"
        Me.txtListValues.ShowOverflowIndicator = True
        '
        'ultraTabPageControl3
        '
        resources.ApplyResources(Me.ultraTabPageControl3, "ultraTabPageControl3")
        Me.ultraTabPageControl3.Controls.Add(Me.lblCustomAddress)
        Me.ultraTabPageControl3.Controls.Add(Me.txtCustomAddress)
        Me.ultraTabPageControl3.Controls.Add(Me.lblCustomFormula)
        Me.ultraTabPageControl3.Controls.Add(Me.txtCustomFormula)
        Me.ultraTabPageControl3.Name = "ultraTabPageControl3"
        '
        'lblCustomAddress
        '
        resources.ApplyResources(Me.lblCustomAddress, "lblCustomAddress")
        Me.lblCustomAddress.Name = "lblCustomAddress"
        '
        'txtCustomAddress
        '
        resources.ApplyResources(Me.txtCustomAddress, "txtCustomAddress")
        Me.txtCustomAddress.Name = "txtCustomAddress"
        Me.txtCustomAddress.ShowOverflowIndicator = True
        '
        'lblCustomFormula
        '
        resources.ApplyResources(Me.lblCustomFormula, "lblCustomFormula")
        Me.lblCustomFormula.Name = "lblCustomFormula"
        '
        'txtCustomFormula
        '
        resources.ApplyResources(Me.txtCustomFormula, "txtCustomFormula")
        Me.txtCustomFormula.Name = "txtCustomFormula"
        Me.txtCustomFormula.ShowOverflowIndicator = True
        '
        'ultraTabPageControl4
        '
        resources.ApplyResources(Me.ultraTabPageControl4, "ultraTabPageControl4")
        Me.ultraTabPageControl4.Controls.Add(Me.lblOneConstraintConstraint)
        Me.ultraTabPageControl4.Controls.Add(Me.txtOneConstraintConstraintValue)
        Me.ultraTabPageControl4.Controls.Add(Me.cboOneConstraintCriteria)
        Me.ultraTabPageControl4.Controls.Add(Me.lblOneConstraintCriteria)
        Me.ultraTabPageControl4.Controls.Add(Me.cboOneConstraintOperator)
        Me.ultraTabPageControl4.Controls.Add(Me.lblOneConstraintAddress)
        Me.ultraTabPageControl4.Controls.Add(Me.txtOneConstraintAddress)
        Me.ultraTabPageControl4.Controls.Add(Me.lblOneConstraintOperator)
        Me.ultraTabPageControl4.Name = "ultraTabPageControl4"
        '
        'lblOneConstraintConstraint
        '
        resources.ApplyResources(Me.lblOneConstraintConstraint, "lblOneConstraintConstraint")
        Me.lblOneConstraintConstraint.Name = "lblOneConstraintConstraint"
        '
        'txtOneConstraintConstraintValue
        '
        resources.ApplyResources(Me.txtOneConstraintConstraintValue, "txtOneConstraintConstraintValue")
        Me.txtOneConstraintConstraintValue.Name = "txtOneConstraintConstraintValue"
        Me.txtOneConstraintConstraintValue.ShowOverflowIndicator = True
        '
        'cboOneConstraintCriteria
        '
        resources.ApplyResources(Me.cboOneConstraintCriteria, "cboOneConstraintCriteria")
        Me.cboOneConstraintCriteria.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem4.DataValue = "Date"
        resources.ApplyResources(ValueListItem4, "valueListItem1")
        ValueListItem4.ForceApplyResources = ""
        ValueListItem5.DataValue = "Decimal"
        resources.ApplyResources(ValueListItem5, "valueListItem5")
        ValueListItem5.ForceApplyResources = ""
        ValueListItem6.DataValue = "TextLength"
        resources.ApplyResources(ValueListItem6, "valueListItem11")
        ValueListItem6.ForceApplyResources = ""
        ValueListItem7.DataValue = "Time"
        resources.ApplyResources(ValueListItem7, "valueListItem12")
        ValueListItem7.ForceApplyResources = ""
        ValueListItem8.DataValue = "WholeNumber"
        resources.ApplyResources(ValueListItem8, "valueListItem13")
        ValueListItem8.ForceApplyResources = ""
        Me.cboOneConstraintCriteria.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8})
        Me.cboOneConstraintCriteria.Name = "cboOneConstraintCriteria"
        '
        'lblOneConstraintCriteria
        '
        resources.ApplyResources(Me.lblOneConstraintCriteria, "lblOneConstraintCriteria")
        Me.lblOneConstraintCriteria.Name = "lblOneConstraintCriteria"
        '
        'cboOneConstraintOperator
        '
        resources.ApplyResources(Me.cboOneConstraintOperator, "cboOneConstraintOperator")
        Me.cboOneConstraintOperator.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem9.DataValue = "EqualTo"
        resources.ApplyResources(ValueListItem9, "valueListItem14")
        ValueListItem9.ForceApplyResources = ""
        ValueListItem10.DataValue = "GreaterThan"
        resources.ApplyResources(ValueListItem10, "valueListItem15")
        ValueListItem10.ForceApplyResources = ""
        ValueListItem11.DataValue = "GreaterThanOrEqualTo"
        resources.ApplyResources(ValueListItem11, "valueListItem16")
        ValueListItem11.ForceApplyResources = ""
        ValueListItem12.DataValue = "LessThan"
        resources.ApplyResources(ValueListItem12, "valueListItem17")
        ValueListItem12.ForceApplyResources = ""
        ValueListItem13.DataValue = "LessThanOrEqualTo"
        resources.ApplyResources(ValueListItem13, "valueListItem18")
        ValueListItem13.ForceApplyResources = ""
        ValueListItem14.DataValue = "NotEqualTo"
        resources.ApplyResources(ValueListItem14, "valueListItem19")
        ValueListItem14.ForceApplyResources = ""
        Me.cboOneConstraintOperator.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem9, ValueListItem10, ValueListItem11, ValueListItem12, ValueListItem13, ValueListItem14})
        Me.cboOneConstraintOperator.Name = "cboOneConstraintOperator"
        '
        'lblOneConstraintAddress
        '
        resources.ApplyResources(Me.lblOneConstraintAddress, "lblOneConstraintAddress")
        Me.lblOneConstraintAddress.Name = "lblOneConstraintAddress"
        '
        'txtOneConstraintAddress
        '
        resources.ApplyResources(Me.txtOneConstraintAddress, "txtOneConstraintAddress")
        Me.txtOneConstraintAddress.Name = "txtOneConstraintAddress"
        Me.txtOneConstraintAddress.ShowOverflowIndicator = True
        '
        'lblOneConstraintOperator
        '
        resources.ApplyResources(Me.lblOneConstraintOperator, "lblOneConstraintOperator")
        Me.lblOneConstraintOperator.Name = "lblOneConstraintOperator"
        '
        'ultraTabPageControl5
        '
        resources.ApplyResources(Me.ultraTabPageControl5, "ultraTabPageControl5")
        Me.ultraTabPageControl5.Controls.Add(Me.txtTwoConstraintValueUpper)
        Me.ultraTabPageControl5.Controls.Add(Me.lblTwoConstraintValueUpper)
        Me.ultraTabPageControl5.Controls.Add(Me.lblTwoConstraintValueLower)
        Me.ultraTabPageControl5.Controls.Add(Me.txtTwoConstraintValueLower)
        Me.ultraTabPageControl5.Controls.Add(Me.cboTwoConstraintCriteria)
        Me.ultraTabPageControl5.Controls.Add(Me.lblTwoConstraintCriteria)
        Me.ultraTabPageControl5.Controls.Add(Me.cboTwoConstraintOperator)
        Me.ultraTabPageControl5.Controls.Add(Me.lblTwoConstraintAddress)
        Me.ultraTabPageControl5.Controls.Add(Me.txtTwoConstraintAddress)
        Me.ultraTabPageControl5.Controls.Add(Me.lblTwoConstraintOperator)
        Me.ultraTabPageControl5.Name = "ultraTabPageControl5"
        '
        'txtTwoConstraintValueUpper
        '
        resources.ApplyResources(Me.txtTwoConstraintValueUpper, "txtTwoConstraintValueUpper")
        Me.txtTwoConstraintValueUpper.Name = "txtTwoConstraintValueUpper"
        Me.txtTwoConstraintValueUpper.ShowOverflowIndicator = True
        '
        'lblTwoConstraintValueUpper
        '
        resources.ApplyResources(Me.lblTwoConstraintValueUpper, "lblTwoConstraintValueUpper")
        Me.lblTwoConstraintValueUpper.Name = "lblTwoConstraintValueUpper"
        '
        'lblTwoConstraintValueLower
        '
        resources.ApplyResources(Me.lblTwoConstraintValueLower, "lblTwoConstraintValueLower")
        Me.lblTwoConstraintValueLower.Name = "lblTwoConstraintValueLower"
        '
        'txtTwoConstraintValueLower
        '
        resources.ApplyResources(Me.txtTwoConstraintValueLower, "txtTwoConstraintValueLower")
        Me.txtTwoConstraintValueLower.Name = "txtTwoConstraintValueLower"
        Me.txtTwoConstraintValueLower.ShowOverflowIndicator = True
        '
        'cboTwoConstraintCriteria
        '
        resources.ApplyResources(Me.cboTwoConstraintCriteria, "cboTwoConstraintCriteria")
        Me.cboTwoConstraintCriteria.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem15.DataValue = "Date"
        resources.ApplyResources(ValueListItem15, "valueListItem21")
        ValueListItem15.ForceApplyResources = ""
        ValueListItem16.DataValue = "Decimal"
        resources.ApplyResources(ValueListItem16, "valueListItem22")
        ValueListItem16.ForceApplyResources = ""
        ValueListItem17.DataValue = "TextLength"
        resources.ApplyResources(ValueListItem17, "valueListItem23")
        ValueListItem17.ForceApplyResources = ""
        ValueListItem18.DataValue = "Time"
        resources.ApplyResources(ValueListItem18, "valueListItem33")
        ValueListItem18.ForceApplyResources = ""
        ValueListItem19.DataValue = "WholeNumber"
        resources.ApplyResources(ValueListItem19, "valueListItem34")
        ValueListItem19.ForceApplyResources = ""
        Me.cboTwoConstraintCriteria.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem15, ValueListItem16, ValueListItem17, ValueListItem18, ValueListItem19})
        Me.cboTwoConstraintCriteria.Name = "cboTwoConstraintCriteria"
        '
        'lblTwoConstraintCriteria
        '
        resources.ApplyResources(Me.lblTwoConstraintCriteria, "lblTwoConstraintCriteria")
        Me.lblTwoConstraintCriteria.Name = "lblTwoConstraintCriteria"
        '
        'cboTwoConstraintOperator
        '
        resources.ApplyResources(Me.cboTwoConstraintOperator, "cboTwoConstraintOperator")
        Me.cboTwoConstraintOperator.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem20.DataValue = "Between"
        resources.ApplyResources(ValueListItem20, "valueListItem27")
        ValueListItem20.ForceApplyResources = ""
        ValueListItem21.DataValue = "NotBetween"
        resources.ApplyResources(ValueListItem21, "valueListItem28")
        ValueListItem21.ForceApplyResources = ""
        Me.cboTwoConstraintOperator.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem20, ValueListItem21})
        Me.cboTwoConstraintOperator.Name = "cboTwoConstraintOperator"
        '
        'lblTwoConstraintAddress
        '
        resources.ApplyResources(Me.lblTwoConstraintAddress, "lblTwoConstraintAddress")
        Me.lblTwoConstraintAddress.Name = "lblTwoConstraintAddress"
        '
        'txtTwoConstraintAddress
        '
        resources.ApplyResources(Me.txtTwoConstraintAddress, "txtTwoConstraintAddress")
        Me.txtTwoConstraintAddress.Name = "txtTwoConstraintAddress"
        Me.txtTwoConstraintAddress.ShowOverflowIndicator = True
        '
        'lblTwoConstraintOperator
        '
        resources.ApplyResources(Me.lblTwoConstraintOperator, "lblTwoConstraintOperator")
        Me.lblTwoConstraintOperator.Name = "lblTwoConstraintOperator"
        '
        'groupInformation
        '
        resources.ApplyResources(Me.groupInformation, "groupInformation")
        Me.groupInformation.Controls.Add(Me.lblImportantNote)
        Me.groupInformation.Name = "groupInformation"
        '
        'lblImportantNote
        '
        resources.ApplyResources(Me.lblImportantNote, "lblImportantNote")
        Me.lblImportantNote.Name = "lblImportantNote"
        '
        'panelHeader
        '
        resources.ApplyResources(Me.panelHeader, "panelHeader")
        Me.panelHeader.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        '
        'panelHeader.ClientArea
        '
        resources.ApplyResources(Me.panelHeader.ClientArea, "panelHeader.ClientArea")
        Me.panelHeader.ClientArea.Controls.Add(Me.lblSampleTitle)
        Me.panelHeader.Name = "panelHeader"
        '
        'lblSampleTitle
        '
        resources.ApplyResources(Me.lblSampleTitle, "lblSampleTitle")
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.lblSampleTitle.Appearance = Appearance2
        Me.lblSampleTitle.Name = "lblSampleTitle"
        '
        'lblValidationRule
        '
        resources.ApplyResources(Me.lblValidationRule, "lblValidationRule")
        Me.lblValidationRule.Name = "lblValidationRule"
        '
        'cboRuleType
        '
        resources.ApplyResources(Me.cboRuleType, "cboRuleType")
        Me.cboRuleType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem22.DataValue = "AnyValueDataValidationRule"
        resources.ApplyResources(ValueListItem22, "valueListItem6")
        ValueListItem22.ForceApplyResources = ""
        ValueListItem23.DataValue = "ListDataValidationRule"
        resources.ApplyResources(ValueListItem23, "valueListItem7")
        ValueListItem23.ForceApplyResources = ""
        ValueListItem24.DataValue = "CustomDataValidationRule"
        resources.ApplyResources(ValueListItem24, "valueListItem8")
        ValueListItem24.ForceApplyResources = ""
        ValueListItem25.DataValue = "OneConstraintDataValidationRule"
        resources.ApplyResources(ValueListItem25, "valueListItem9")
        ValueListItem25.ForceApplyResources = ""
        ValueListItem26.DataValue = "TwoConstraintDataValidationRule"
        resources.ApplyResources(ValueListItem26, "valueListItem10")
        ValueListItem26.ForceApplyResources = ""
        Me.cboRuleType.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem22, ValueListItem23, ValueListItem24, ValueListItem25, ValueListItem26})
        Me.cboRuleType.Name = "cboRuleType"
        '
        'tabRules
        '
        resources.ApplyResources(Me.tabRules, "tabRules")
        Me.tabRules.Controls.Add(Me.ultraTabSharedControlsPage1)
        Me.tabRules.Controls.Add(Me.ultraTabPageControl1)
        Me.tabRules.Controls.Add(Me.ultraTabPageControl2)
        Me.tabRules.Controls.Add(Me.ultraTabPageControl3)
        Me.tabRules.Controls.Add(Me.ultraTabPageControl4)
        Me.tabRules.Controls.Add(Me.ultraTabPageControl5)
        Me.tabRules.Name = "tabRules"
        Me.tabRules.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.chkShowInputMessage, Me.chkShowErrorMessages, Me.cboErrorStyle, Me.lblErrorStyle, Me.lblErrorDescription, Me.txtErrorDescription, Me.lblErrorTitle, Me.txtErrorTitle, Me.lblInputDescription, Me.txtInputDescription, Me.lblInputTitle, Me.txtInputTitle, Me.btnCreateAndOpen})
        Me.tabRules.SharedControlsPage = Me.ultraTabSharedControlsPage1
        Me.tabRules.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2008
        UltraTab1.Key = "AnyValueDataValidationRule"
        UltraTab1.TabPage = Me.ultraTabPageControl1
        resources.ApplyResources(UltraTab1, "ultraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.Key = "ListDataValidationRule"
        UltraTab2.TabPage = Me.ultraTabPageControl2
        resources.ApplyResources(UltraTab2, "ultraTab2")
        UltraTab2.ForceApplyResources = ""
        UltraTab3.Key = "CustomDataValidationRule"
        UltraTab3.TabPage = Me.ultraTabPageControl3
        resources.ApplyResources(UltraTab3, "ultraTab3")
        UltraTab3.ForceApplyResources = ""
        UltraTab4.Key = "OneConstraintDataValidationRule"
        UltraTab4.TabPage = Me.ultraTabPageControl4
        resources.ApplyResources(UltraTab4, "ultraTab4")
        UltraTab4.ForceApplyResources = ""
        UltraTab5.Key = "TwoConstraintDataValidationRule"
        UltraTab5.TabPage = Me.ultraTabPageControl5
        resources.ApplyResources(UltraTab5, "ultraTab5")
        UltraTab5.ForceApplyResources = ""
        Me.tabRules.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        '
        'ultraTabSharedControlsPage1
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.chkShowInputMessage)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.chkShowErrorMessages)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.cboErrorStyle)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.lblErrorStyle)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.lblErrorDescription)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.txtErrorDescription)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.lblErrorTitle)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.txtErrorTitle)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.lblInputDescription)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.txtInputDescription)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.lblInputTitle)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.txtInputTitle)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.btnCreateAndOpen)
        Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
        '
        'frmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tabRules)
        Me.Controls.Add(Me.cboRuleType)
        Me.Controls.Add(Me.lblValidationRule)
        Me.Controls.Add(Me.groupInformation)
        Me.Controls.Add(Me.panelHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.ultraTabPageControl1.ResumeLayout(False)
        Me.ultraTabPageControl1.PerformLayout()
        CType(Me.txtAnyAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowInputMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowErrorMessages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboErrorStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErrorDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErrorTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInputDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInputTitle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl2.ResumeLayout(False)
        Me.ultraTabPageControl2.PerformLayout()
        CType(Me.txtListAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkListShowDropDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtListValues, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl3.ResumeLayout(False)
        Me.ultraTabPageControl3.PerformLayout()
        CType(Me.txtCustomAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomFormula, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl4.ResumeLayout(False)
        Me.ultraTabPageControl4.PerformLayout()
        CType(Me.txtOneConstraintConstraintValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOneConstraintCriteria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOneConstraintOperator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOneConstraintAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl5.ResumeLayout(False)
        Me.ultraTabPageControl5.PerformLayout()
        CType(Me.txtTwoConstraintValueUpper, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTwoConstraintValueLower, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTwoConstraintCriteria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTwoConstraintOperator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTwoConstraintAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.groupInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupInformation.ResumeLayout(False)
        Me.panelHeader.ClientArea.ResumeLayout(False)
        Me.panelHeader.ResumeLayout(False)
        CType(Me.cboRuleType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabRules, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabRules.ResumeLayout(False)
        Me.ultraTabSharedControlsPage1.ResumeLayout(False)
        Me.ultraTabSharedControlsPage1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private groupInformation As Infragistics.Win.Misc.UltraGroupBox
    Private lblImportantNote As Infragistics.Win.Misc.UltraLabel
    Private panelHeader As Infragistics.Win.Misc.UltraPanel
    Private lblSampleTitle As Infragistics.Win.Misc.UltraLabel
    Private btnCreateAndOpen As Infragistics.Win.Misc.UltraButton
    Private lblValidationRule As Infragistics.Win.Misc.UltraLabel
    Private cboRuleType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private tabRules As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Private ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Private ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private lblInputDescription As Infragistics.Win.Misc.UltraLabel
    Private txtInputDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private lblInputTitle As Infragistics.Win.Misc.UltraLabel
    Private txtInputTitle As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private lblErrorDescription As Infragistics.Win.Misc.UltraLabel
    Private txtErrorDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private lblErrorTitle As Infragistics.Win.Misc.UltraLabel
    Private txtErrorTitle As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private cboErrorStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private lblErrorStyle As Infragistics.Win.Misc.UltraLabel
    Private chkShowInputMessage As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private chkShowErrorMessages As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private ultraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private ultraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private ultraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private ultraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private lblListValues As Infragistics.Win.Misc.UltraLabel
    Private txtListValues As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private chkListShowDropDown As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private lblCustomFormula As Infragistics.Win.Misc.UltraLabel
    Private txtCustomFormula As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private lblListInfo As Infragistics.Win.Misc.UltraLabel
    Private lblAnyValueInfo As Infragistics.Win.Misc.UltraLabel
    Private lblCustomAddress As Infragistics.Win.Misc.UltraLabel
    Private txtCustomAddress As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private lblOneConstraintAddress As Infragistics.Win.Misc.UltraLabel
    Private txtOneConstraintAddress As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private lblOneConstraintOperator As Infragistics.Win.Misc.UltraLabel
    Private cboOneConstraintOperator As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private lblOneConstraintCriteria As Infragistics.Win.Misc.UltraLabel
    Private cboOneConstraintCriteria As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private lblOneConstraintConstraint As Infragistics.Win.Misc.UltraLabel
    Private txtOneConstraintConstraintValue As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private lblTwoConstraintValueLower As Infragistics.Win.Misc.UltraLabel
    Private txtTwoConstraintValueLower As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private cboTwoConstraintCriteria As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private lblTwoConstraintCriteria As Infragistics.Win.Misc.UltraLabel
    Private cboTwoConstraintOperator As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private lblTwoConstraintAddress As Infragistics.Win.Misc.UltraLabel
    Private txtTwoConstraintAddress As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private lblTwoConstraintOperator As Infragistics.Win.Misc.UltraLabel
    Private txtTwoConstraintValueUpper As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private lblTwoConstraintValueUpper As Infragistics.Win.Misc.UltraLabel
    Private lblListAddress As Infragistics.Win.Misc.UltraLabel
    Private txtListAddress As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private lblAnyAddress As Infragistics.Win.Misc.UltraLabel
    Private txtAnyAddress As Infragistics.Win.UltraWinEditors.UltraTextEditor

End Class
