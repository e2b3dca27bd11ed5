' Loads an embedded application style library, fills a combo box with four glyph styles and shows
' lazily created check box and radio button glyph settings in two property grids. Choosing a style
' swaps the glyph info, OS theme use and app styling on the three check editors and the option
' set, and only the custom style enables the tab control. The settings properties create their
' objects and register the editors on first access. InitializeUI therefore has to run after
' InitializeComponent, when the controls exist.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Reflection
Imports System.Resources
Imports System.IO
Imports Infragistics.Win.UltraWinEditors

Partial Public Class frmMain

#Region "Members"

    'Standard check box & option button sizes
    Private Shared ReadOnly checkBoxSize As New Size(13, 13)
    Private Shared ReadOnly optionButtonSize As New Size(13, 13)

    ' Sample-related members
    Private _checkBoxGlyphSettings As CheckBoxGlyphSettings = Nothing
    ''' <summary>
    ''' Both stay Nothing until the matching property getter first creates them.
    ''' </summary>
    Private _radioButtonGlyphSettings As RadioButtonGlyphSettings = Nothing

#End Region ' Members

#Region "Constructor"

    Public Sub New()
        ' Load the application style library when not in design mode.
        If Not Me.DesignMode Then
            ' The stream is disposed as soon as Load returns, so Load has to read everything it
            ' needs from the stream before then.
            Dim styleStream As Stream = Assembly.GetExecutingAssembly().GetManifestResourceStream("Infragistics.Win.Samples.AppStyle.isl")
            Infragistics.Win.AppStyling.StyleManager.Load(styleStream)
            styleStream.Dispose()
        End If

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitializeUI()
    End Sub

#End Region ' Constructor

#Region "InitializeUI"

    Private Sub InitializeUI()
        ' DropDownList limits the text to one of the items, so setting Text at the end of this
        ' block selects the matching item.
        cboGlyphStyle.DropDownStyle = ComboBoxStyle.DropDownList
        cboGlyphStyle.Items.Clear()
        ' The order of these items matters, because OnGlyphStyleChanged maps indices 0 to 3 to
        ' these four styles.
        cboGlyphStyle.Items.Add(My.Resources.GlyphStyleStandardUseThemes)
        cboGlyphStyle.Items.Add(My.Resources.GlyphStyleStandardNoThemes)

        cboGlyphStyle.Items.Add(My.Resources.GlyphStyleOffice2007)
        cboGlyphStyle.Items.Add(My.Resources.GlyphStyleCustom)
        ' The handler is attached before Text is set, so selecting the custom item runs
        ' OnGlyphStyleChanged with index 3.
        AddHandler cboGlyphStyle.SelectedIndexChanged, AddressOf OnGlyphStyleChanged
        cboGlyphStyle.Text = My.Resources.GlyphStyleCustom

        ' Reading these properties is what first creates the settings objects and registers the
        ' editors with them.
        propGridCheckBox.SelectedObject = CheckBoxGlyphSettings
        propGridRadioButton.SelectedObject = RadioButtonGlyphSettings

        Dim glyphSettings As GlyphSettings = Me.CheckBoxGlyphSettings
        ' ToGlyphInfo is called once per editor, so each editor is given its own result.
        ultraCheckEditor1.GlyphInfo = glyphSettings.ToGlyphInfo()
        ultraCheckEditor2.GlyphInfo = glyphSettings.ToGlyphInfo()
        ' The radio button glyph settings do not apply to UltraCheckEditors,
        ' so the check box glyph settings are used here as well.
        ultraCheckEditor3.GlyphInfo = glyphSettings.ToGlyphInfo()

        ultraOptionSet1.GlyphInfo = Me.RadioButtonGlyphSettings.ToGlyphInfo()

        ' Starts the option set on its first item.
        ultraOptionSet1.Value = ultraOptionSet1.Items(0).DataValue
        AddHandler ultraCheckEditor1.CheckStateChanged, AddressOf OnCheckStateChanged
        AddHandler ultraCheckEditor2.CheckStateChanged, AddressOf OnCheckStateChanged
        AddHandler ultraCheckEditor3.CheckStateChanged, AddressOf OnCheckStateChanged
    End Sub

    Private Sub OnCheckStateChanged(sender As Object, e As EventArgs)
        Dim checkEditor As UltraCheckEditor = DirectCast(sender, UltraCheckEditor)
        If checkEditor IsNot Nothing Then
            Select Case checkEditor.CheckState
                Case CheckState.Unchecked
                    checkEditor.Text = My.Resources.Unchecked
                Case CheckState.Checked
                    checkEditor.Text = My.Resources.Checked
                ' Any state other than Unchecked or Checked, such as Indeterminate, falls through
                ' to this label.
                Case Else
                    checkEditor.Text = My.Resources.Indeterminate
            End Select
        End If
    End Sub

#End Region 'InitializeUI

#Region "OnGlyphStyleChanged"

    Private Sub OnGlyphStyleChanged(sender As Object, e As EventArgs)
        Dim combo As ComboBox = DirectCast(sender, ComboBox)
        If combo IsNot Nothing Then
            Dim index As Integer = combo.SelectedIndex
            ' These defaults apply unless a case replaces them: no OS themes, the standard glyph
            ' infos and app styling on. An index of -1 matches no case and keeps these defaults.
            Dim [theme] As DefaultableBoolean = DefaultableBoolean.[False]
            Dim checkBoxInfo As GlyphInfoBase = UIElementDrawParams.StandardCheckBoxGlyphInfo
            Dim radioButtonInfo As GlyphInfoBase = UIElementDrawParams.StandardRadioButtonGlyphInfo
            Dim appStyling As Boolean = True
            Select Case index
                Case 0
                    ' Index 0 turns themes on and clears the glyph infos, so the editors fall back
                    ' to their own drawing without app styling. Index 1 does the same with themes
                    ' off.
                    [theme] = DefaultableBoolean.[True]
                    checkBoxInfo = Nothing
                    radioButtonInfo = Nothing
                    appStyling = False
                    Exit Select
                Case 1
                    checkBoxInfo = Nothing
                    radioButtonInfo = Nothing
                    appStyling = False
                    Exit Select
                Case 2
                    checkBoxInfo = UIElementDrawParams.Office2007CheckBoxGlyphInfo
                    radioButtonInfo = UIElementDrawParams.Office2007RadioButtonGlyphInfo
                    Exit Select
                Case 3
                    ' The custom style builds fresh glyph info from the current property grid
                    ' settings each time it is selected.
                    checkBoxInfo = Me.CheckBoxGlyphSettings.ToGlyphInfo()
                    radioButtonInfo = Me.RadioButtonGlyphSettings.ToGlyphInfo()
                    Exit Select
            End Select

            ' Only allow changes to the CheckBox and RadioButton glyphs if the custom style is selected.
            Me.tabControl1.Enabled = CBool(IIf(index = 3, True, False))

            ' CheckEditors
            Me.ultraCheckEditor1.GlyphInfo = checkBoxInfo
            Me.ultraCheckEditor2.GlyphInfo = checkBoxInfo
            Me.ultraCheckEditor3.GlyphInfo = checkBoxInfo
            ' UseOsThemes is True only for index 0, and False for every other selection.
            Me.ultraCheckEditor1.UseOsThemes = [theme]
            Me.ultraCheckEditor2.UseOsThemes = [theme]
            Me.ultraCheckEditor3.UseOsThemes = [theme]

            ' RadioButton
            Me.ultraOptionSet1.GlyphInfo = radioButtonInfo
            Me.ultraOptionSet1.UseOsThemes = [theme]

            ' App styling is off only for the two standard styles, indices 0 and 1.
            Me.ultraCheckEditor1.UseAppStyling = appStyling
            Me.ultraCheckEditor2.UseAppStyling = appStyling
            Me.ultraCheckEditor3.UseAppStyling = appStyling
            Me.ultraOptionSet1.UseAppStyling = appStyling

        End If

    End Sub

#End Region 'OnGlyphStyleChanged

#Region "CheckBoxGlyphSettings Property"

    Public ReadOnly Property CheckBoxGlyphSettings() As CheckBoxGlyphSettings
        Get
            ' The settings object is created and the three editors are registered with it on the
            ' first read only. Later reads return the same instance.
            If _checkBoxGlyphSettings Is Nothing Then
                _checkBoxGlyphSettings = New CheckBoxGlyphSettings()
                Dim editorList As New List(Of UltraCheckEditor)(3)
                editorList.Add(Me.ultraCheckEditor1)
                editorList.Add(Me.ultraCheckEditor2)
                editorList.Add(Me.ultraCheckEditor3)
                _checkBoxGlyphSettings.Register(editorList)
            End If
            Return _checkBoxGlyphSettings
        End Get
    End Property

#End Region ' CheckBoxGlyphSettings Property

#Region "RadioButtonGlyphSettings Property"

    Public ReadOnly Property RadioButtonGlyphSettings() As RadioButtonGlyphSettings
        Get
            ' Like the check box settings, this is created on first read and registers the single
            ' option set.
            If _radioButtonGlyphSettings Is Nothing Then
                _radioButtonGlyphSettings = New RadioButtonGlyphSettings()
                Dim optionSetList As New List(Of UltraOptionSet)(1)
                optionSetList.Add(Me.ultraOptionSet1)
                _radioButtonGlyphSettings.Register(optionSetList)
            End If
            Return _radioButtonGlyphSettings
        End Get
    End Property

#End Region ' RadioButtonGlyphSettings Property

End Class
