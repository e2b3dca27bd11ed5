' Several zoom panels (a grid, day, week and month schedule views, and a tree) sit inside tabs and
' share one set of zoom controls, which are kept in step with whichever panel is active. Load
' applies a theme, then runs the initializers in a fixed order. InitializeZoomPanels must come
' before InitializeSettingFields, because SetMaxZoomFactor walks zoomPanels and the check handlers
' write to activeZoomPanel. Panels hold zoom as a fraction (1.0 means 100%), while the trackbar
' and editors use whole percentages, so values are multiplied or divided by 100 as they cross
' over. Zoom changes from the trackbar or a panel are funnelled through UpdateZoomFactor.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabs

Imports System.IO
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Extension.Models

Public Class SamplesForm

    ''' <summary>
    ''' Maximum in percent, read at startup. SetMaxZoomFactor's parameter of the same name shadows
    ''' it, so later edits in uneMaxZoom leave this field unchanged.
    ''' </summary>
    Dim maxZoomFactor As Integer = 300
    ''' <summary>
    ''' Lowest percentage the trackbar allows; maximum entries below it are rejected.
    ''' </summary>
    Const minZoomFactor As Integer = 100
    ''' <summary>
    ''' Trackbar LargeChange in percent; updated from uneMajorZoom.
    ''' </summary>
    Dim zoomIncrementMajor As Integer = 15
    ''' <summary>
    ''' Trackbar SmallChange in percent; updated from uneMinorZoom.
    ''' </summary>
    Dim zoomIncrementMinor As Integer = 6
    ''' <summary>
    ''' Panel that receives changes from the shared controls; starts as uzpGrid and is replaced on
    ''' each tab change.
    ''' </summary>
    Dim activeZoomPanel As UltraZoomPanel
    Dim zoomPanels As List(Of UltraZoomPanel)

    Private Sub SamplesForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load the stylemanager settings
        Dim theme As Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
        ' The style library is applied only when the resource stream was found, and that stream is
        ' disposed once it has been loaded.
        If Not theme Is Nothing Then Infragistics.Win.AppStyling.StyleManager.Load(theme)
        If Not theme Is Nothing Then theme.Dispose()

        ' The order matters: the zoom panel list and the active panel must exist before the
        ' setting fields raise their handlers.
        InitializeForm()
        InitializeZoomPanels()
        InitializeSettingFields()
        InitializeTabControls()
        InitializeTrackBarSettings()
        InitializeTree()
        InitializeGrid()
    End Sub

    Private Sub UltraTabControl_ActiveTabChanged(sender As Object, e As ActiveTabChangedEventArgs)
        Dim activeTab As UltraTab
        activeTab = e.Tab
        'Need to add extra code to do this because of the tab in a tab
        If activeTab.Key = "UltraSchedule" Then
            Dim ustchedule As UltraTabControl = e.Tab.TabPage.Controls(0)
            activeTab = ustchedule.ActiveTab
        End If
        ' Expects the first control of every tab page to be an UltraZoomPanel.
        activeZoomPanel = activeTab.TabPage.Controls(0)
        ' Re-applying the panel's own factor refreshes the trackbar and label for the newly active
        ' panel.
        UpdateZoomFactor(activeZoomPanel.ZoomProperties.ZoomFactor)
        ' Setting these checks raises CheckedChanged, which writes the same values back to the
        ' active panel.
        uceMouseWheel.Checked = activeZoomPanel.ZoomProperties.AllowZoomingWithMouseWheel
        uceDragPan.Checked = activeZoomPanel.ZoomProperties.AllowPanningWithMouse
    End Sub

    Private Sub UneMaxZoom_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs)
        With DirectCast(sender, UltraNumericEditor)
            ' Cancelling keeps focus in the editor until a maximum of at least minZoomFactor is
            ' entered.
            e.Cancel = Not SetMaxZoomFactor(.Value)
        End With
    End Sub

    Private Sub UneMajorZoom_ValueChanged(sender As Object, e As System.EventArgs)
        zoomIncrementMajor = DirectCast(sender, UltraNumericEditor).Value
        utbZoomFactor.LargeChange = zoomIncrementMajor
    End Sub

    Private Sub UneMinorZoom_ValueChanged(sender As Object, e As System.EventArgs)
        zoomIncrementMinor = DirectCast(sender, UltraNumericEditor).Value
        utbZoomFactor.SmallChange = zoomIncrementMinor
    End Sub

    Private Sub UceMouseWheel_CheckedChanged(sender As Object, e As System.EventArgs)
        activeZoomPanel.ZoomProperties.AllowZoomingWithMouseWheel = DirectCast(sender, UltraCheckEditor).Checked
    End Sub

    Private Sub UceDragPan_CheckedChanged(sender As Object, e As System.EventArgs)
        activeZoomPanel.ZoomProperties.AllowPanningWithMouse = DirectCast(sender, UltraCheckEditor).Checked
    End Sub

    Private Sub ZoomPanel_ZoomFactorChanged(sender As Object, e As System.EventArgs)
        UpdateZoomFactor(DirectCast(sender, UltraZoomPanel).ZoomProperties.ZoomFactor)
    End Sub

    Private Sub UtbZoomFactor_ValueChanged(sender As Object, e As System.EventArgs)
        ' Converts the trackbar percentage to a fraction, e.g. 150 becomes 1.5.
        Dim zoomFactor As Single = utbZoomFactor.Value / 100
        UpdateZoomFactor(zoomFactor)
    End Sub

    Public Sub InitializeForm()
        'Load the Form specific setting
        UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
        ' Adds images to properties of the Form, UltraSplitter Panels.
        FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)
        ' Sets the Sample Information defined in the resources.
        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        sampleInfo.SampleTitle = My.Resources.CodeViewer
        sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
    End Sub

    Private Sub InitializeZoomPanels()
        ' Kept so that SetMaxZoomFactor can apply a new maximum to every panel, not only the
        ' active one.
        zoomPanels = New List(Of UltraZoomPanel) From {uzpGrid, uzpDay, uzpWeek, uzpMonth, uzpTree}
        For Each zoomPanel In zoomPanels
            AddHandler zoomPanel.ZoomFactorChanged, AddressOf ZoomPanel_ZoomFactorChanged
        Next

        activeZoomPanel = uzpGrid

    End Sub
    Private Sub InitializeTrackBarSettings()
        utbZoomFactor.MinValue = minZoomFactor
        utbZoomFactor.MaxValue = maxZoomFactor
        utbZoomFactor.LargeChange = zoomIncrementMajor
        utbZoomFactor.SmallChange = zoomIncrementMinor
        utbZoomFactor.ButtonSettings.ShowIncrementButtons = DefaultableBoolean.True
        utbZoomFactor.TickmarkSettingsMinor.Visible = DefaultableBoolean.False
    End Sub

    Private Sub InitializeSettingFields()
        AddHandler uneMaxZoom.Validating, AddressOf UneMaxZoom_Validating
        ' Bound to Leave, so a new increment takes effect when focus leaves the editor.
        AddHandler uneMajorZoom.Leave, AddressOf UneMajorZoom_ValueChanged
        AddHandler uneMinorZoom.Leave, AddressOf UneMinorZoom_ValueChanged
        AddHandler uceMouseWheel.CheckedChanged, AddressOf UceMouseWheel_CheckedChanged
        AddHandler uceDragPan.CheckedChanged, AddressOf UceDragPan_CheckedChanged
        AddHandler utbZoomFactor.ValueChanged, AddressOf UtbZoomFactor_ValueChanged
        uneMaxZoom.Value = maxZoomFactor
        ' Applies the starting 300% to the trackbar and to every panel as 3.0.
        SetMaxZoomFactor(uneMaxZoom.Value)
        uneMajorZoom.Value = zoomIncrementMajor
        uneMinorZoom.Value = zoomIncrementMinor
        uceDragPan.Checked = True
        uceMouseWheel.Checked = True

        For Each ultraNumericEditor In {uneMajorZoom, uneMinorZoom, uneMaxZoom}
            With ultraNumericEditor
                ' Allows up to three digits followed by a literal percent sign.
                .MaskInput = "nnn%"
                .MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
            End With
        Next
        For Each ULabel In {ulbAllowDragPanning, ulbAllowMouseWheel, ulbMajorZoom, ulbMaxZoom, ulbMinorZoom, ulbZoomFactor}
            ULabel.Appearance.TextHAlign = HAlign.Right
            ULabel.Appearance.TextVAlign = VAlign.Middle
        Next
    End Sub

    Private Sub InitializeTabControls()
        AddHandler utcMain.ActiveTabChanged, AddressOf Me.UltraTabControl_ActiveTabChanged
        AddHandler Me.utcSchedule.ActiveTabChanged, AddressOf Me.UltraTabControl_ActiveTabChanged
    End Sub

    Private Sub InitializeGrid()
        Dim gridData As New TestData
        ugdMyGrid.DataSource = gridData
    End Sub

    Private Sub InitializeTree()
        Dim categoryLibrary As New Library
        utMyTree.DataSource = categoryLibrary.Categories
        utMyTree.ExpandAll()
    End Sub

    Private Sub UpdateZoomFactor(ByVal zoomFactor As Single)
        activeZoomPanel.ZoomProperties.ZoomFactor = zoomFactor
        ' Converts back to a percentage, e.g. 1.25 becomes 125.
        utbZoomFactor.Value = Convert.ToInt32(zoomFactor * 100)
        ' The resource format string receives the raw fraction, not the percentage.
        ulbZoomFactor.Text = String.Format(My.Resources.ulbZoomFactor, zoomFactor)
    End Sub
    Private Function SetMaxZoomFactor(ByRef maxZoomFactor As Integer) As Boolean
        If maxZoomFactor < minZoomFactor Then
            MsgBox(My.Resources.SamplesBrowser.InvalidMaxZoomFactor)
            Return False
        End If
        utbZoomFactor.MaxValue = maxZoomFactor
        ' The panels expect a fraction, e.g. 250 becomes 2.5.
        Dim convertedMaxZoomFactor As Single = maxZoomFactor / 100

        For Each uzp In zoomPanels
            uzp.ZoomProperties.MaxZoomFactor = convertedMaxZoomFactor
        Next
        Return True

    End Function

End Class
