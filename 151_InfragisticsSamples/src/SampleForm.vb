Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinToolbars
Imports System.Windows.Forms
Imports System.Drawing
Imports Infragistics.Extension

''' <summary>
''' Summary description for SampleForm.
''' </summary>
Partial Public Class SampleForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Components variable
    ''' </summary>
    Private components As System.ComponentModel.IContainer = Nothing


    Public Sub New()
        ' Loaded before InitializeComponent. When the theme resource is missing the stream is
        ' Nothing and no style is applied.
        Using styleStream As IO.Stream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If styleStream IsNot Nothing Then
                Win.AppStyling.StyleManager.Load(styleStream)
            End If
        End Using

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Handlers are attached only after InitializeComponent, because until then the control
        ' fields are Nothing and AddHandler would throw.
        AddHandler Me.Load, AddressOf Form1Load
        AddHandler chkShowCloseButtons.CheckedChanged, AddressOf chkShowCloseButton_CheckedChanged
        AddHandler cmbTileHeaders.ValueChanged, AddressOf cmbTileHeaders_ValueChanged
        AddHandler cmbMultipleLargeTiles.ValueChanged, AddressOf cmbMultipleLargeTiles_ValueChanged
    End Sub

#Region "Form 1 Load"

    ''' <summary>
    ''' Handles the Load event of the form.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Form1Load(ByVal sender As Object, ByVal e As EventArgs)
        ultraGrid1.DataSource = New Models.TestData()
        ' The list is built from the enum values, and cmbTileHeaders_ValueChanged casts
        ' SelectedIndex straight back to the enum. List position must therefore equal the enum's
        ' numeric value.
        cmbTileHeaders.DataSource = [Enum].GetValues(GetType(TileHeaderPosition))
        cmbTileHeaders.SelectedIndex = 0
        cmbMultipleLargeTiles.SelectedIndex = 0
        ' CreateTiles runs after the combo selections, so its MaximumVisibleLargeTiles of 4
        ' replaces whatever the combo handler set.
        InitializeForm()
        InitializeExplorerBarContent()
        CreateTiles()
    End Sub

    Private Sub cmbMultipleLargeTiles_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The combo allows typed text, so anything that is not an integer is ignored and the
        ' current limit is kept.
        Dim largeTiles As Integer
        If Integer.TryParse(cmbMultipleLargeTiles.Text, largeTiles) Then
            ultraTilePanel1.MaximumVisibleLargeTiles = largeTiles
        End If
    End Sub

    Private Sub cmbTileHeaders_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ultraTilePanel1.TileSettings.HeaderPosition = CType(cmbTileHeaders.SelectedIndex, TileHeaderPosition)
    End Sub

    Private Sub chkShowCloseButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' This flips the setting instead of reading Checked. Default and False both become True,
        ' and True becomes False. It matches the checkbox only if both start out off.
        ultraTilePanel1.TileSettings.ShowCloseButton = If(ultraTilePanel1.TileSettings.ShowCloseButton <> DefaultableBoolean.[True], DefaultableBoolean.[True], DefaultableBoolean.[False])
    End Sub

#End Region

#Region "Initialize Form"

    ''' <summary>
    ''' This sample shows a Tile Panel control which uses the UltraTilePanel.
    ''' </summary>
    Public Sub InitializeForm()
        Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
        ' Load images into splitter buttons
        System.Windows.Forms.FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription

        sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
        sampleInfo.SampleTitle = My.Resources.CodeViewerTitle

        chkShowCloseButtons.Font = New Font(FontFamily.GenericSansSerif, 10)
        lblMultipleLargeTiles.Font = New Font(FontFamily.GenericSansSerif, 10)
        lblTileHeaderPositions.Font = New Font(FontFamily.GenericSansSerif, 10)
    End Sub

#End Region

#Region "Set up Tile Elements"
    ''' <summary>
    ''' Set up tile elements
    ''' </summary>
    Private Sub CreateTiles()
        Dim tile1 As New UltraTile()
        Dim tile2 As New UltraTile()
        Dim tile3 As New UltraTile()
        Dim tile4 As New UltraTile()

        ultraTilePanel1.Tiles.Add(tile1)
        ultraTilePanel1.Tiles.Add(tile2)
        ultraTilePanel1.Tiles.Add(tile3)
        ultraTilePanel1.Tiles.Add(tile4)

        tile1.Control = ultraCalculator1
        tile2.Control = ultraGrid1
        tile3.Control = ultraDayView1
        tile4.Control = ultraExplorerBar1

        ' A limit of 4 lets all three tiles set Large below show at once.
        ultraTilePanel1.MaximumVisibleLargeTiles = 4

        TileCalculator.SetState(TileState.Large, True)
        TileGrid.State = TileState.Large
        TileDayView.SetState(TileState.Large, True)
    End Sub

#End Region

#Region "Initialize Explorer Bar Content"

    ''' <summary>
    ''' Create explorer bar groups and add controls to containers. An UltraComboEditor is added to the modify
    ''' task group and an UltraCalculator is added to the approve task group.
    ''' </summary>
    Public Sub InitializeExplorerBarContent()

        ' Set the expansion mode of the navigation pane.
        Me.ultraExplorerBar1.NavigationPaneExpansionMode = NavigationPaneExpansionMode.OnButtonClick
        Me.ultraExplorerBar1.NavigationOverflowButtonAreaVisible = True

        ' Initialize Items
        Dim group1 As UltraExplorerBarGroup = Me.ultraExplorerBar1.Groups(0)
        ' Groups 0, 1 and 2 are the three groups added by the designer, in that order.
        If group1 IsNot Nothing Then
            group1.Settings.Style = GroupStyle.Default
            ' The relative path is resolved against the current working directory. If the file is
            ' absent, the Bitmap constructor throws.
            group1.ItemSettings.AppearancesLarge.Appearance.Image = New Bitmap(IO.Path.Combine("..", "Images", "IGIcon.ico"))
            group1.ItemSettings.AppearancesSmall.Appearance.Image = New Bitmap(IO.Path.Combine("..", "Images", "IGIcon.ico"))
        End If

        ' Initialize UltraComboEditor.
        Dim cmb As New UltraWinEditors.UltraComboEditor()
        cmb.Dock = DockStyle.Top
        cmb.DropDownStyle = DropDownStyle.DropDown
        cmb.DataSource = New Models.TestData()
        cmb.SelectedIndex = 0

        ' Set appearances
        Dim groupModifyTasks As UltraExplorerBarGroup = Me.ultraExplorerBar1.Groups(1)
        If groupModifyTasks IsNot Nothing Then
            ' The group has to be a ControlContainer for the control added to its Container to be
            ' shown.
            groupModifyTasks.Settings.Style = GroupStyle.ControlContainer
            groupModifyTasks.Container.Controls.Add(cmb)
        End If

        ' Initialize UltraWinCalc.
        Dim calc As New UltraWinEditors.UltraWinCalc.UltraCalculator()
        calc.Dock = DockStyle.Fill

        ' Set appearances
        Dim groupApproveTasks As UltraExplorerBarGroup = Me.ultraExplorerBar1.Groups(2)
        If groupApproveTasks IsNot Nothing Then
            groupApproveTasks.Settings.Style = GroupStyle.ControlContainer
            groupApproveTasks.Container.Controls.Add(calc)
        End If

    End Sub

#End Region

End Class
