Partial Class Form1
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

	Private ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Private ultraNumericEditor1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private ultraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private ultraOptionSet1 As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Private ultraDateTimeEditor1 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Private ultraCurrencyEditor1 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Private ultraComboEditor1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private ultraCalculatorDropDown1 As Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculatorDropDown

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ultraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ultraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.ultraOptionSet1 = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.ultraDateTimeEditor1 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.ultraCurrencyEditor1 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.ultraComboEditor1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ultraCalculatorDropDown1 = New Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculatorDropDown
        Me.chkSupportThemes = New System.Windows.Forms.CheckBox
        Me.lblDisplayStyle = New System.Windows.Forms.Label
        Me.cboDisplayStyle = New System.Windows.Forms.ComboBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.UltraCheckEditor_PreventTyping = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraOptionSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraDateTimeEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCurrencyEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCalculatorDropDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.UltraCheckEditor_PreventTyping, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ultraGrid1
        '
        resources.ApplyResources(Me.ultraGrid1, "ultraGrid1")
        Me.ultraGrid1.Name = "ultraGrid1"
        '
        'ultraNumericEditor1
        '
        resources.ApplyResources(Me.ultraNumericEditor1, "ultraNumericEditor1")
        Me.ultraNumericEditor1.Name = "ultraNumericEditor1"
        '
        'ultraTextEditor1
        '
        resources.ApplyResources(Me.ultraTextEditor1, "ultraTextEditor1")
        Me.ultraTextEditor1.Name = "ultraTextEditor1"
        '
        'ultraOptionSet1
        '
        Me.ultraOptionSet1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        resources.ApplyResources(Me.ultraOptionSet1, "ultraOptionSet1")
        ValueListItem1.DataValue = "Default Item"
        resources.ApplyResources(ValueListItem1, "ValueListItem1")
        ValueListItem1.ForceApplyResources = ""
        Me.ultraOptionSet1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1})
        Me.ultraOptionSet1.Name = "ultraOptionSet1"
        '
        'ultraDateTimeEditor1
        '
        resources.ApplyResources(Me.ultraDateTimeEditor1, "ultraDateTimeEditor1")
        Me.ultraDateTimeEditor1.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.ultraDateTimeEditor1.Name = "ultraDateTimeEditor1"
        Me.ultraDateTimeEditor1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        '
        'ultraCurrencyEditor1
        '
        resources.ApplyResources(Me.ultraCurrencyEditor1, "ultraCurrencyEditor1")
        Me.ultraCurrencyEditor1.Name = "ultraCurrencyEditor1"
        '
        'ultraComboEditor1
        '
        resources.ApplyResources(Me.ultraComboEditor1, "ultraComboEditor1")
        Me.ultraComboEditor1.Name = "ultraComboEditor1"
        '
        'ultraCalculatorDropDown1
        '
        resources.ApplyResources(Me.ultraCalculatorDropDown1, "ultraCalculatorDropDown1")
        Me.ultraCalculatorDropDown1.Name = "ultraCalculatorDropDown1"
        '
        'chkSupportThemes
        '
        resources.ApplyResources(Me.chkSupportThemes, "chkSupportThemes")
        Me.chkSupportThemes.Name = "chkSupportThemes"
        '
        'lblDisplayStyle
        '
        resources.ApplyResources(Me.lblDisplayStyle, "lblDisplayStyle")
        Me.lblDisplayStyle.Name = "lblDisplayStyle"
        '
        'cboDisplayStyle
        '
        resources.ApplyResources(Me.cboDisplayStyle, "cboDisplayStyle")
        Me.cboDisplayStyle.Name = "cboDisplayStyle"
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraLabel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        '
        'UltraLabel1
        '
        resources.ApplyResources(Me.UltraLabel1, "UltraLabel1")
        Me.UltraLabel1.Name = "UltraLabel1"
        '
        'SplitContainer2
        '
        resources.ApplyResources(Me.SplitContainer2, "SplitContainer2")
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.ultraGrid1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.UltraCheckEditor_PreventTyping)
        Me.SplitContainer2.Panel2.Controls.Add(Me.lblDisplayStyle)
        Me.SplitContainer2.Panel2.Controls.Add(Me.ultraNumericEditor1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.ultraTextEditor1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.cboDisplayStyle)
        Me.SplitContainer2.Panel2.Controls.Add(Me.ultraOptionSet1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.chkSupportThemes)
        Me.SplitContainer2.Panel2.Controls.Add(Me.ultraCalculatorDropDown1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.ultraCurrencyEditor1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.ultraDateTimeEditor1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.ultraComboEditor1)
        '
        'UltraCheckEditor_PreventTyping
        '
        resources.ApplyResources(Me.UltraCheckEditor_PreventTyping, "UltraCheckEditor_PreventTyping")
        Me.UltraCheckEditor_PreventTyping.Name = "UltraCheckEditor_PreventTyping"
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Form1"
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraOptionSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraDateTimeEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCurrencyEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCalculatorDropDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.UltraCheckEditor_PreventTyping, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents chkSupportThemes As System.Windows.Forms.CheckBox
    Friend WithEvents lblDisplayStyle As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents UltraCheckEditor_PreventTyping As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cboDisplayStyle As System.Windows.Forms.ComboBox

End Class
