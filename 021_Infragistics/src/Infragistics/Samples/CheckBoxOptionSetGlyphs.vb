' A demo form that switches the glyphs drawn by three check editors and one option set between
' OS-themed, plain standard, Office 2007 and user-defined styles. The constructor hooks Load. Load
' applies a style library when one is found, sets captions and sample info, then fills the style
' combo and wires its handler. Each combo selection sets glyph info, OS theming and app styling on
' all four controls together. The custom choice builds glyphs from two lazily created settings
' objects, which are also shown in property grids.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors

Namespace Infragistics.Samples
    Public Class CheckBoxOptionSetGlyphs

        Public Sub New()

            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            AddHandler Me.Load, AddressOf Form1Load

            ' The style library name is set here, in the constructor, so it is already in place
            ' when Form1Load loads the style library stream.
            Me.chk1.StyleLibraryName = "None"
            Me.chk2.StyleLibraryName = "None"
            Me.chk3.StyleLibraryName = "None"
            Me.ultraOptionSet1.StyleLibraryName = "None"
        End Sub

        Private Sub Form1Load(ByVal sender As Object, ByVal e As EventArgs)
            ' GetTheme can return Nothing, in which case no style library is loaded and the form
            ' still initializes.
            Using stm As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
                If stm IsNot Nothing Then
                    Infragistics.Win.AppStyling.StyleManager.Load(stm)
                End If
            End Using
            ' Initialize texts on the UI.
            Me.InitializeForm()

            ' InitializeUi runs after InitializeForm and attaches the event handlers itself, so
            ' combo and check-state changes are only handled from this point on.
            Me.InitializeUi()
        End Sub

        Private Sub OnCheckState_Changed(ByVal sender As Object, ByVal e As EventArgs)
            Dim chk As UltraCheckEditor = TryCast(sender, UltraCheckEditor)
            If chk IsNot Nothing Then
                ' Any state other than Unchecked or Checked, which for a check editor means
                ' Indeterminate, falls to Case Else.
                Select Case chk.CheckState
                    Case CheckState.Unchecked : chk.Text = My.Resources.Resources.Unchecked
                    Case CheckState.Checked : chk.Text = My.Resources.Resources.Checked
                    Case Else : chk.Text = My.Resources.Resources.Indeterminate
                End Select
            End If
        End Sub

        Private Sub OnGlyphStyle_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim combo As UltraComboEditor = TryCast(sender, UltraComboEditor)
            If combo IsNot Nothing Then
                Dim idx As Integer = combo.SelectedIndex
                ' These defaults (no OS themes, standard glyphs, app styling on) stay in effect
                ' for any index outside 0 to 3, such as -1 when the typed text matches no item.
                Dim useOsThemes As DefaultableBoolean = DefaultableBoolean.[False]
                Dim checkBoxGlyph As Infragistics.Win.GlyphInfoBase = Infragistics.Win.UIElementDrawParams.StandardCheckBoxGlyphInfo
                Dim radioButtonGlyph As Infragistics.Win.GlyphInfoBase = Infragistics.Win.UIElementDrawParams.StandardRadioButtonGlyphInfo
                Dim useAppStyling As Boolean = True
                Select Case idx
                    ' Indexes 0 and 1 both clear the glyph info and turn app styling off, and they
                    ' differ only in UseOsThemes: True for 0, False for 1.
                    Case 0
                        useOsThemes = DefaultableBoolean.[True]
                        checkBoxGlyph = Nothing
                        radioButtonGlyph = Nothing
                        useAppStyling = False
                    Case 1
                        checkBoxGlyph = Nothing
                        radioButtonGlyph = Nothing
                        useAppStyling = False
                    Case 2
                        checkBoxGlyph = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
                        radioButtonGlyph = Infragistics.Win.UIElementDrawParams.Office2007RadioButtonGlyphInfo
                    Case 3
                        ' Fresh glyph info is built from the current settings each time, so edits
                        ' made in the property grids show up when Custom is chosen again.
                        checkBoxGlyph = Me.CheckBoxGlyphSettings.ToGlyphInfo()
                        radioButtonGlyph = Me.RadioButtonGlyphSettings.ToGlyphInfo()
                End Select

                ' The tab control is enabled only when Custom (index 3) is selected.
                ultraTabControl1.Enabled = (idx = 3)

                ' The three check editors share one glyph object here, while InitializeUi gives
                ' each its own ToGlyphInfo result.
                Me.chk1.GlyphInfo = checkBoxGlyph
                Me.chk2.GlyphInfo = checkBoxGlyph
                Me.chk3.GlyphInfo = checkBoxGlyph
                Me.chk1.UseOsThemes = useOsThemes
                Me.chk2.UseOsThemes = useOsThemes
                Me.chk3.UseOsThemes = useOsThemes

                Me.ultraOptionSet1.GlyphInfo = radioButtonGlyph
                Me.ultraOptionSet1.UseOsThemes = useOsThemes

                Me.chk1.UseAppStyling = useAppStyling
                Me.chk2.UseAppStyling = useAppStyling
                Me.chk3.UseAppStyling = useAppStyling
                Me.ultraOptionSet1.UseAppStyling = useAppStyling

            End If
        End Sub

        Public Sub InitializeForm()
            ultraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

            ''initialize splitter images
            System.Windows.Forms.FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

            Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
            Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
            Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
            Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewerTitle
        End Sub
        Private Sub InitializeUi()
            Me.cmbGlyphStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
            Me.cmbGlyphStyle.Items.Clear()

            Me.cmbGlyphStyle.Items.Add(My.Resources.Resources.GlyphStyleStandardUseThemes)
            Me.cmbGlyphStyle.Items.Add(My.Resources.Resources.GlyphStyleStandardNoThemes)
            Me.cmbGlyphStyle.Items.Add(My.Resources.Resources.GlyphStyleOffice2007)
            Me.cmbGlyphStyle.Items.Add(My.Resources.Resources.GlyphStyleCustom)

            ' The handler is attached before the Text assignment below, so any ValueChanged that
            ' assignment raises goes through the glyph switch for index 3.
            AddHandler cmbGlyphStyle.ValueChanged, AddressOf OnGlyphStyle_ValueChanged

            Me.cmbGlyphStyle.Text = My.Resources.Resources.GlyphStyleCustom

            ' Set the property grids.
            Me.propGridCheckBox.SelectedObject = Me.CheckBoxGlyphSettings
            Me.propGridOptionSet.SelectedObject = Me.RadioButtonGlyphSettings

            ' Set the glyphs to the custom glyphs created by the user.
            Dim chkGlyph As GlyphSettings = Me.CheckBoxGlyphSettings
            ' Glyphs are applied directly as well, so the controls show the custom style even if
            ' the Text assignment raises no ValueChanged.
            Me.chk1.GlyphInfo = chkGlyph.ToGlyphInfo()
            Me.chk2.GlyphInfo = chkGlyph.ToGlyphInfo()
            Me.chk3.GlyphInfo = chkGlyph.ToGlyphInfo()
            Me.ultraOptionSet1.GlyphInfo = Me.RadioButtonGlyphSettings.ToGlyphInfo()

            ' This selects the first option, so the option set must contain at least one item at
            ' this point.
            Me.ultraOptionSet1.Value = Me.ultraOptionSet1.Items(0).DataValue

            ' The check-state handlers are attached last, so the setup above does not rewrite the
            ' check editor texts.
            AddHandler chk1.CheckStateChanged, AddressOf OnCheckState_Changed
            AddHandler chk2.CheckStateChanged, AddressOf OnCheckState_Changed
            AddHandler chk3.CheckStateChanged, AddressOf OnCheckState_Changed
        End Sub

#Region "CheckBox and Option Set to use on the UI"
        Private _checkBoxGlyphSettings As CheckBoxGlyphSettings
        ''' <summary>
        ''' The settings object is created and registered with chk1 to chk3 on first access only.
        ''' Later reads return the same instance, so that first access must come after
        ''' InitializeComponent has created the controls.
        ''' </summary>
        Public ReadOnly Property CheckBoxGlyphSettings() As CheckBoxGlyphSettings
            Get
                If Me._checkBoxGlyphSettings IsNot Nothing Then
                    Return Me._checkBoxGlyphSettings
                End If
                Me._checkBoxGlyphSettings = New CheckBoxGlyphSettings()
                Dim checkBoxes As List(Of UltraCheckEditor) = New List(Of UltraCheckEditor)(3)
                checkBoxes.Add(Me.chk1)
                checkBoxes.Add(Me.chk2)
                checkBoxes.Add(Me.chk3)
                Me._checkBoxGlyphSettings.Register(checkBoxes)
                Return Me._checkBoxGlyphSettings
            End Get
        End Property

        Private _radioButtonGlyphSettings As RadioButtonGlyphSettings
        ''' <summary>
        ''' Like CheckBoxGlyphSettings, this is created once on first access and registered with the
        ''' single option set, ultraOptionSet1.
        ''' </summary>
        Public ReadOnly Property RadioButtonGlyphSettings() As RadioButtonGlyphSettings
            Get
                If Me._radioButtonGlyphSettings IsNot Nothing Then
                    Return Me._radioButtonGlyphSettings
                End If
                Me._radioButtonGlyphSettings = New RadioButtonGlyphSettings()
                Dim optionSets As List(Of UltraOptionSet) = New List(Of UltraOptionSet)(1)
                optionSets.Add(Me.ultraOptionSet1)
                Me._radioButtonGlyphSettings.Register(optionSets)
                Return Me._radioButtonGlyphSettings
            End Get
        End Property

#End Region 'CheckBox and Option Set to use on the UI

    End Class
End Namespace
