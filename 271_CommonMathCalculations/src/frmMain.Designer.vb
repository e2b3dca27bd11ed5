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
    Private components As System.ComponentModel.IContainer = Nothing

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.groupInformation = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblImportantNote = New Infragistics.Win.Misc.UltraLabel()
        Me.panelHeader = New Infragistics.Win.Misc.UltraPanel()
        Me.lblSampleTitle = New Infragistics.Win.Misc.UltraLabel()
        Me.lblComputedResult = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel()
        Me.txtRound = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblRound = New Infragistics.Win.Misc.UltraLabel()
        Me.btnComputeRound = New Infragistics.Win.Misc.UltraButton()
        Me.btnComputeSquareRoot = New Infragistics.Win.Misc.UltraButton()
        Me.lblSquareRoot = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSquareRoot = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.btnComputeAbsolute = New Infragistics.Win.Misc.UltraButton()
        Me.lblAbsoluteValue = New Infragistics.Win.Misc.UltraLabel()
        Me.txtAbsoluteValue = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.btnComputeIsEven = New Infragistics.Win.Misc.UltraButton()
        Me.lblIsEven = New Infragistics.Win.Misc.UltraLabel()
        Me.txtIsEven = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.btnComputeIsOdd = New Infragistics.Win.Misc.UltraButton()
        Me.lblIsOdd = New Infragistics.Win.Misc.UltraLabel()
        Me.txtIsOdd = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.btnIsPrime = New Infragistics.Win.Misc.UltraButton()
        Me.lblIsPrime = New Infragistics.Win.Misc.UltraLabel()
        Me.txtIsPrime = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        CType(Me.groupInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupInformation.SuspendLayout()
        Me.panelHeader.ClientArea.SuspendLayout()
        Me.panelHeader.SuspendLayout()
        CType(Me.txtRound, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSquareRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAbsoluteValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsEven, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsOdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsPrime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.panelHeader.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        '
        'panelHeader.ClientArea
        '
        Me.panelHeader.ClientArea.Controls.Add(Me.lblSampleTitle)
        resources.ApplyResources(Me.panelHeader, "panelHeader")
        Me.panelHeader.Name = "panelHeader"
        '
        'lblSampleTitle
        '
        resources.ApplyResources(Me.lblSampleTitle, "lblSampleTitle")
        resources.ApplyResources(Appearance13, "appearance13")
        resources.ApplyResources(Appearance13.FontData, "appearance13.FontData")
        Appearance13.ForceApplyResources = "FontData|"
        Me.lblSampleTitle.Appearance = Appearance13
        Me.lblSampleTitle.Name = "lblSampleTitle"
        '
        'lblComputedResult
        '
        resources.ApplyResources(Me.lblComputedResult, "lblComputedResult")
        Me.lblComputedResult.Name = "lblComputedResult"
        Me.lblComputedResult.TabStop = True
        '
        'txtRound
        '
        resources.ApplyResources(Me.txtRound, "txtRound")
        Me.txtRound.MaxValue = 150
        Me.txtRound.MinValue = -150
        Me.txtRound.Name = "txtRound"
        Me.txtRound.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtRound.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.txtRound.SpinIncrement = 0.12R
        Me.txtRound.Value = 16.12R
        '
        'lblRound
        '
        resources.ApplyResources(Me.lblRound, "lblRound")
        Me.lblRound.Name = "lblRound"
        '
        'btnComputeRound
        '
        resources.ApplyResources(Me.btnComputeRound, "btnComputeRound")
        Me.btnComputeRound.Name = "btnComputeRound"
        AddHandler Me.btnComputeRound.Click, AddressOf Me.btnComputeRound_Click
        '
        'btnComputeSquareRoot
        '
        resources.ApplyResources(Me.btnComputeSquareRoot, "btnComputeSquareRoot")
        Me.btnComputeSquareRoot.Name = "btnComputeSquareRoot"
        AddHandler Me.btnComputeSquareRoot.Click, AddressOf Me.btnComputeSquareRoot_Click
        '
        'lblSquareRoot
        '
        resources.ApplyResources(Me.lblSquareRoot, "lblSquareRoot")
        Me.lblSquareRoot.Name = "lblSquareRoot"
        '
        'txtSquareRoot
        '
        resources.ApplyResources(Me.txtSquareRoot, "txtSquareRoot")
        Me.txtSquareRoot.MaxValue = 150
        Me.txtSquareRoot.MinValue = -150
        Me.txtSquareRoot.Name = "txtSquareRoot"
        Me.txtSquareRoot.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtSquareRoot.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.txtSquareRoot.SpinIncrement = 0.12R
        Me.txtSquareRoot.Value = 16
        '
        'btnComputeAbsolute
        '
        resources.ApplyResources(Me.btnComputeAbsolute, "btnComputeAbsolute")
        Me.btnComputeAbsolute.Name = "btnComputeAbsolute"
        AddHandler Me.btnComputeAbsolute.Click, AddressOf Me.btnComputeAbsolute_Click
        '
        'lblAbsoluteValue
        '
        resources.ApplyResources(Me.lblAbsoluteValue, "lblAbsoluteValue")
        Me.lblAbsoluteValue.Name = "lblAbsoluteValue"
        '
        'txtAbsoluteValue
        '
        resources.ApplyResources(Me.txtAbsoluteValue, "txtAbsoluteValue")
        Me.txtAbsoluteValue.MaskInput = "{double:-9.4}"
        Me.txtAbsoluteValue.MaxValue = 150
        Me.txtAbsoluteValue.MinValue = -150
        Me.txtAbsoluteValue.Name = "txtAbsoluteValue"
        Me.txtAbsoluteValue.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtAbsoluteValue.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.txtAbsoluteValue.SpinIncrement = 0.12R
        Me.txtAbsoluteValue.SpinWrap = True
        Me.txtAbsoluteValue.Value = -23.84R
        '
        'btnComputeIsEven
        '
        resources.ApplyResources(Me.btnComputeIsEven, "btnComputeIsEven")
        Me.btnComputeIsEven.Name = "btnComputeIsEven"
        AddHandler Me.btnComputeIsEven.Click, AddressOf Me.btnComputeIsEven_Click
        '
        'lblIsEven
        '
        resources.ApplyResources(Me.lblIsEven, "lblIsEven")
        Me.lblIsEven.Name = "lblIsEven"
        '
        'txtIsEven
        '
        resources.ApplyResources(Me.txtIsEven, "txtIsEven")
        Me.txtIsEven.MaskInput = "-nnnnnnnnn"
        Me.txtIsEven.MaxValue = 150
        Me.txtIsEven.MinValue = -150
        Me.txtIsEven.Name = "txtIsEven"
        Me.txtIsEven.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.txtIsEven.SpinIncrement = 1
        Me.txtIsEven.SpinWrap = True
        Me.txtIsEven.Value = 3
        '
        'btnComputeIsOdd
        '
        resources.ApplyResources(Me.btnComputeIsOdd, "btnComputeIsOdd")
        Me.btnComputeIsOdd.Name = "btnComputeIsOdd"
        AddHandler Me.btnComputeIsOdd.Click, AddressOf Me.btnComputeIsOdd_Click
        '
        'lblIsOdd
        '
        resources.ApplyResources(Me.lblIsOdd, "lblIsOdd")
        Me.lblIsOdd.Name = "lblIsOdd"
        '
        'txtIsOdd
        '
        resources.ApplyResources(Me.txtIsOdd, "txtIsOdd")
        Me.txtIsOdd.MaskInput = "-nnnnnnnnn"
        Me.txtIsOdd.MaxValue = 150
        Me.txtIsOdd.MinValue = -150
        Me.txtIsOdd.Name = "txtIsOdd"
        Me.txtIsOdd.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.txtIsOdd.SpinIncrement = 1
        Me.txtIsOdd.SpinWrap = True
        Me.txtIsOdd.Value = 45
        '
        'btnIsPrime
        '
        resources.ApplyResources(Me.btnIsPrime, "btnIsPrime")
        Me.btnIsPrime.Name = "btnIsPrime"
        AddHandler Me.btnIsPrime.Click, AddressOf Me.btnIsPrime_Click
        '
        'lblIsPrime
        '
        resources.ApplyResources(Me.lblIsPrime, "lblIsPrime")
        Me.lblIsPrime.Name = "lblIsPrime"
        '
        'txtIsPrime
        '
        resources.ApplyResources(Me.txtIsPrime, "txtIsPrime")
        Me.txtIsPrime.MaskInput = "-nnnnnnnnn"
        Me.txtIsPrime.MaxValue = 150
        Me.txtIsPrime.MinValue = -150
        Me.txtIsPrime.Name = "txtIsPrime"
        Me.txtIsPrime.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.txtIsPrime.SpinIncrement = 1
        Me.txtIsPrime.SpinWrap = True
        Me.txtIsPrime.Value = 61
        '
        'frmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnIsPrime)
        Me.Controls.Add(Me.lblIsPrime)
        Me.Controls.Add(Me.txtIsPrime)
        Me.Controls.Add(Me.btnComputeIsOdd)
        Me.Controls.Add(Me.lblIsOdd)
        Me.Controls.Add(Me.txtIsOdd)
        Me.Controls.Add(Me.btnComputeIsEven)
        Me.Controls.Add(Me.lblIsEven)
        Me.Controls.Add(Me.txtIsEven)
        Me.Controls.Add(Me.btnComputeAbsolute)
        Me.Controls.Add(Me.lblAbsoluteValue)
        Me.Controls.Add(Me.txtAbsoluteValue)
        Me.Controls.Add(Me.btnComputeSquareRoot)
        Me.Controls.Add(Me.lblSquareRoot)
        Me.Controls.Add(Me.txtSquareRoot)
        Me.Controls.Add(Me.btnComputeRound)
        Me.Controls.Add(Me.lblRound)
        Me.Controls.Add(Me.txtRound)
        Me.Controls.Add(Me.lblComputedResult)
        Me.Controls.Add(Me.groupInformation)
        Me.Controls.Add(Me.panelHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        AddHandler Me.Load, AddressOf Me.frmMain_Load
        CType(Me.groupInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupInformation.ResumeLayout(False)
        Me.panelHeader.ClientArea.ResumeLayout(False)
        Me.panelHeader.ResumeLayout(False)
        CType(Me.txtRound, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSquareRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAbsoluteValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsEven, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsOdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsPrime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private groupInformation As Infragistics.Win.Misc.UltraGroupBox
    Private lblImportantNote As Infragistics.Win.Misc.UltraLabel
    Private panelHeader As Infragistics.Win.Misc.UltraPanel
    Private lblSampleTitle As Infragistics.Win.Misc.UltraLabel
    Private lblComputedResult As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Private txtRound As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private lblRound As Infragistics.Win.Misc.UltraLabel
    Private btnComputeRound As Infragistics.Win.Misc.UltraButton
    Private btnComputeSquareRoot As Infragistics.Win.Misc.UltraButton
    Private lblSquareRoot As Infragistics.Win.Misc.UltraLabel
    Private txtSquareRoot As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private btnComputeAbsolute As Infragistics.Win.Misc.UltraButton
    Private lblAbsoluteValue As Infragistics.Win.Misc.UltraLabel
    Private txtAbsoluteValue As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private btnComputeIsEven As Infragistics.Win.Misc.UltraButton
    Private lblIsEven As Infragistics.Win.Misc.UltraLabel
    Private txtIsEven As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private btnComputeIsOdd As Infragistics.Win.Misc.UltraButton
    Private lblIsOdd As Infragistics.Win.Misc.UltraLabel
    Private txtIsOdd As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private btnIsPrime As Infragistics.Win.Misc.UltraButton
    Private lblIsPrime As Infragistics.Win.Misc.UltraLabel
    Private txtIsPrime As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
