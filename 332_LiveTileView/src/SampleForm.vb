' Designer half of SampleForm: it builds and lays out every control the form shows, and declares
' the fields and name constants the rest of the class works with. InitializeComponent suspends
' layout and calls BeginInit on each initializable control, then sets properties and parents. It
' ends with the matching EndInit and ResumeLayout calls, so layout runs once, after everything is
' configured. The UltraFormManager draws the frame in the Office 2013 style, with four dock areas
' around it. MainPanel holds a top info panel, a right options panel and a centre live tile view,
' separated by splitters.
Imports Infragistics.Win.UltraWinLiveTileView
Imports System.ComponentModel
Imports System.Windows.Threading

Namespace LiveTileView
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SampleForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the component
        ' container throws. When disposing is False, managed components are left alone and only
        ' the base cleanup runs.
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TileGroup1 As Infragistics.Win.UltraWinLiveTileView.TileGroup = New Infragistics.Win.UltraWinLiveTileView.TileGroup()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraLiveTileView1 = New Infragistics.Win.UltraWinLiveTileView.UltraLiveTileView()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.btnBackToTileView = New Infragistics.Win.Misc.UltraButton()
        Me.gbxTileOptions = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmbSelectTileResolution = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmbSelectLiveTile = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblTileResolution = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTypeOfTile = New Infragistics.Win.Misc.UltraLabel()
        Me.btnRemoveLastTile = New Infragistics.Win.Misc.UltraButton()
        Me.btnAddStaticTile = New Infragistics.Win.Misc.UltraButton()
        Me.gbxGroupOptions = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblGroupCount = New Infragistics.Win.Misc.UltraLabel()
        Me.btnAddGroup = New Infragistics.Win.Misc.UltraButton()
        Me.btnRemoveGroup = New Infragistics.Win.Misc.UltraButton()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.ClientArea.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        CType(Me.ultraLiveTileView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        CType(Me.gbxTileOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxTileOptions.SuspendLayout()
        CType(Me.cmbSelectTileResolution, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSelectLiveTile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxGroupOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxGroupOptions.SuspendLayout()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Office2013
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_Form1_UltraFormManager_Dock_Area_Left
        '
        Me._Form1_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._Form1_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Left, "_Form1_UltraFormManager_Dock_Area_Left")
        Me._Form1_UltraFormManager_Dock_Area_Left.Name = "_Form1_UltraFormManager_Dock_Area_Left"
        '
        '_Form1_UltraFormManager_Dock_Area_Right
        '
        Me._Form1_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._Form1_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Right, "_Form1_UltraFormManager_Dock_Area_Right")
        Me._Form1_UltraFormManager_Dock_Area_Right.Name = "_Form1_UltraFormManager_Dock_Area_Right"
        '
        '_Form1_UltraFormManager_Dock_Area_Top
        '
        Me._Form1_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._Form1_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Top, "_Form1_UltraFormManager_Dock_Area_Top")
        Me._Form1_UltraFormManager_Dock_Area_Top.Name = "_Form1_UltraFormManager_Dock_Area_Top"
        '
        '_Form1_UltraFormManager_Dock_Area_Bottom
        '
        Me._Form1_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._Form1_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Bottom, "_Form1_UltraFormManager_Dock_Area_Bottom")
        Me._Form1_UltraFormManager_Dock_Area_Bottom.Name = "_Form1_UltraFormManager_Dock_Area_Bottom"
        '
        'MainPanel
        '
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelCenter)
        Me.MainPanel.ClientArea.Controls.Add(Me.SplitterRight)
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelRight)
        Me.MainPanel.ClientArea.Controls.Add(Me.SplitterTop)
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelTop)
        resources.ApplyResources(Me.MainPanel, "MainPanel")
        Me.MainPanel.Name = "MainPanel"
        '
        'PanelCenter
        '
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraLiveTileView1)
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        '
        'ultraLiveTileView1
        '
        resources.ApplyResources(Me.ultraLiveTileView1, "ultraLiveTileView1")
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.ultraLiveTileView1.Appearance = Appearance1
        TileGroup1.Key = "Tile Samples"
        TileGroup1.Text = "Tile Samples"
        Me.ultraLiveTileView1.Groups.Add(TileGroup1)
        Me.ultraLiveTileView1.Name = "ultraLiveTileView1"
        Me.ultraLiveTileView1.SelectionCheckmarkColor = System.Drawing.Color.White
        '
        'SplitterRight
        '
        Me.SplitterRight.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterRight, "SplitterRight")
        Me.SplitterRight.Name = "SplitterRight"
        Me.SplitterRight.RestoreExtent = 240
        '
        'PanelRight
        '
        Me.PanelRight.ClientArea.Controls.Add(Me.btnBackToTileView)
        Me.PanelRight.ClientArea.Controls.Add(Me.gbxTileOptions)
        Me.PanelRight.ClientArea.Controls.Add(Me.gbxGroupOptions)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'btnBackToTileView
        '
        resources.ApplyResources(Me.btnBackToTileView, "btnBackToTileView")
        Me.btnBackToTileView.Name = "btnBackToTileView"
        '
        'gbxTileOptions
        '
        resources.ApplyResources(Me.gbxTileOptions, "gbxTileOptions")
        Me.gbxTileOptions.Controls.Add(Me.cmbSelectTileResolution)
        Me.gbxTileOptions.Controls.Add(Me.cmbSelectLiveTile)
        Me.gbxTileOptions.Controls.Add(Me.lblTileResolution)
        Me.gbxTileOptions.Controls.Add(Me.lblTypeOfTile)
        Me.gbxTileOptions.Controls.Add(Me.btnRemoveLastTile)
        Me.gbxTileOptions.Controls.Add(Me.btnAddStaticTile)
        Me.gbxTileOptions.Name = "gbxTileOptions"
        '
        'cmbSelectTileResolution
        '
        resources.ApplyResources(Me.cmbSelectTileResolution, "cmbSelectTileResolution")
        Me.cmbSelectTileResolution.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cmbSelectTileResolution.Name = "cmbSelectTileResolution"
        '
        'cmbSelectLiveTile
        '
        resources.ApplyResources(Me.cmbSelectLiveTile, "cmbSelectLiveTile")
        Me.cmbSelectLiveTile.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cmbSelectLiveTile.Name = "cmbSelectLiveTile"
        '
        'lblTileResolution
        '
        resources.ApplyResources(Me.lblTileResolution, "lblTileResolution")
        Me.lblTileResolution.Name = "lblTileResolution"
        '
        'lblTypeOfTile
        '
        resources.ApplyResources(Me.lblTypeOfTile, "lblTypeOfTile")
        Me.lblTypeOfTile.Name = "lblTypeOfTile"
        '
        'btnRemoveLastTile
        '
        resources.ApplyResources(Me.btnRemoveLastTile, "btnRemoveLastTile")
        Me.btnRemoveLastTile.Name = "btnRemoveLastTile"
        '
        'btnAddStaticTile
        '
        resources.ApplyResources(Me.btnAddStaticTile, "btnAddStaticTile")
        Me.btnAddStaticTile.Name = "btnAddStaticTile"
        '
        'gbxGroupOptions
        '
        resources.ApplyResources(Me.gbxGroupOptions, "gbxGroupOptions")
        Me.gbxGroupOptions.Controls.Add(Me.lblGroupCount)
        Me.gbxGroupOptions.Controls.Add(Me.btnAddGroup)
        Me.gbxGroupOptions.Controls.Add(Me.btnRemoveGroup)
        Me.gbxGroupOptions.Name = "gbxGroupOptions"
        '
        'lblGroupCount
        '
        resources.ApplyResources(Me.lblGroupCount, "lblGroupCount")
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.lblGroupCount.Appearance = Appearance2
        Me.lblGroupCount.Name = "lblGroupCount"
        '
        'btnAddGroup
        '
        resources.ApplyResources(Me.btnAddGroup, "btnAddGroup")
        Me.btnAddGroup.Name = "btnAddGroup"
        '
        'btnRemoveGroup
        '
        resources.ApplyResources(Me.btnRemoveGroup, "btnRemoveGroup")
        Me.btnRemoveGroup.Name = "btnRemoveGroup"
        '
        'SplitterTop
        '
        Me.SplitterTop.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterTop, "SplitterTop")
        Me.SplitterTop.Name = "SplitterTop"
        Me.SplitterTop.RestoreExtent = 80
        '
        'PanelTop
        '
        Me.PanelTop.ClientArea.Controls.Add(Me.sampleInfo)
        resources.ApplyResources(Me.PanelTop, "PanelTop")
        Me.PanelTop.Name = "PanelTop"
        '
        'sampleInfo
        '
        Me.sampleInfo.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.sampleInfo, "sampleInfo")
        Me.sampleInfo.Name = "sampleInfo"
        Me.sampleInfo.SampleCodeCSharp = Nothing
        Me.sampleInfo.SampleCodeVBasic = ""
        Me.sampleInfo.SampleDescription = "TODO: set sample description in code-behind"
        Me.sampleInfo.SampleTitle = "Code Sample Viewer"
        '
        'SampleForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Bottom)
        Me.Name = "LiveTileView"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelCenter.ClientArea.ResumeLayout(False)
        Me.PanelCenter.ResumeLayout(False)
        CType(Me.ultraLiveTileView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        CType(Me.gbxTileOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxTileOptions.ResumeLayout(False)
        Me.gbxTileOptions.PerformLayout()
        CType(Me.cmbSelectTileResolution, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSelectLiveTile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxGroupOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxGroupOptions.ResumeLayout(False)
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' This manager is created with the components container, so the Dispose override releases it
    ''' along with the form.
    ''' </summary>
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    ''' <summary>
    ''' Each dock area is tied to UltraFormManager1 by its FormManager property. The left, right and
    ''' bottom areas set InitialResizeAreaExtent to 8; the top area leaves it at its default.
    ''' </summary>
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents SplitterTop As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
    ''' <summary>
    ''' RestoreExtent is 240 for this splitter and 80 for SplitterTop. It is the size a panel takes
    ''' back when its splitter restores it.
    ''' </summary>
    Friend WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
    ''' <summary>
    ''' The view starts with one group keyed and titled "Tile Samples". Its background is RGB
    ''' 30,30,30, and selection checkmarks are drawn in white.
    ''' </summary>
    Private WithEvents ultraLiveTileView1 As Infragistics.Win.UltraWinLiveTileView.UltraLiveTileView
    Private WithEvents btnBackToTileView As Infragistics.Win.Misc.UltraButton
    Private WithEvents gbxTileOptions As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents cmbSelectTileResolution As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cmbSelectLiveTile As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents lblTileResolution As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblTypeOfTile As Infragistics.Win.Misc.UltraLabel
    Private WithEvents btnRemoveLastTile As Infragistics.Win.Misc.UltraButton
    Private WithEvents btnAddStaticTile As Infragistics.Win.Misc.UltraButton
    Private WithEvents gbxGroupOptions As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents lblGroupCount As Infragistics.Win.Misc.UltraLabel
    Private WithEvents btnAddGroup As Infragistics.Win.Misc.UltraButton
    Private WithEvents btnRemoveGroup As Infragistics.Win.Misc.UltraButton

    #Region "Variables"
    ''' <summary>
    ''' None of these fields is assigned in InitializeComponent. Reference fields start as Nothing
    ''' and the integer fields start as zero until other code sets them.
    ''' </summary>
    Private _tileGroup As TileGroup
    Private _grpCount As Int32
    Private _tileView As Infragistics.Win.UltraWinLiveTileView.LiveTileView
    Private _mediumTile As LiveTile
    Private _wideTile As LiveTile
    Private _largeTile As LiveTile
    Private _selectedTiles As List(Of LiveTile)
    ''' <summary>
    ''' DispatcherTimer comes from System.Windows.Threading and raises Tick on the dispatcher of the
    ''' thread that created it.
    ''' </summary>
    Private _timer As DispatcherTimer
    Private _imagesForPictureBox As List(Of Image)
    Private _pictureBox As PictureBox
    Private _nextPicture As Integer
    Private _image As Image
#End Region

#Region "Constants"
    'Retrieval Constants
    Private Const SmallTileImage1 As String = "Small_Tile_01_"
    Private Const SmallTileImage2 As String = "Small_Tile_02_"
    Private Const MediumTileImage As String = "Medium_Tile_01_"
    Private Const WideTileImage As String = "Wide_Tile_01_"
    Private Const LargeTileImage As String = "Large_Tile_01_"
    Private Const WeatherTileImage As String = "Weather-"

    'Photo Constants
    Private Const Picture1LargeCollection As String = "Picture1-Large-558"
    Private Const Picture2LargeCollection As String = "Picture2-Large-558"
    Private Const Picture3LargeCollection As String = "Picture3-Large-558"
    Private Const Picture4LargeCollection As String = "Picture4-Large-558"
    Private Const Picture1WideCollection As String = "NYC-1-Large-558"
    Private Const Picture2WideCollection As String = "NYC-2-Large-558"
    Private Const Picture3WideCollection As String = "NYC-3-Large-558"
    Private Const Picture4WideCollection As String = "NYC-4-Large-558"
    Private Const Picture5WideCollection As String = "NYC-5-Large-558"

    'Weather Constants
    Private Const WeatherPicture As String = "Weather_notext_"

    'Icon Resolutions
    Private Const Icon80Pct As String = "32x32"
    ''' <summary>
    ''' Icon sizes scale with the display percentage: 40 at 100% times 0.8 gives 32, times 1.4 gives
    ''' 56, and times 1.8 gives 72.
    ''' </summary>
    Private Const Icon100Pct As String = "40x40"
    Private Const Icon140Pct As String = "56x56"
    Private Const Icon180Pct As String = "72x72"

    'Small Tile Resolutions
    Private Const Small80Pct As String = "60x60"
    ''' <summary>
    ''' The same scaling applies here: 75 at 100% gives 60 at 80%, 105 at 140% and 135 at 180%.
    ''' </summary>
    Private Const Small100Pct As String = "75x75"
    Private Const Small140Pct As String = "105x105"
    Private Const Small180Pct As String = "135x135"

    'Medium Tile Resolutions
    Private Const Medium80Pct As String = "120x120"
    ''' <summary>
    ''' Medium tiles are twice the small size at each percentage, for example 75 becomes 150 at
    ''' 100%.
    ''' </summary>
    Private Const Medium100Pct As String = "150x150"
    Private Const Medium140Pct As String = "210x210"
    Private Const Medium180Pct As String = "270x270"

    'Wide Tile Resolutions
    Private Const Wide80Pct As String = "248x120"
    ''' <summary>
    ''' Wide tiles keep the medium height and use a width of 310 at 100%. That width scales to 248,
    ''' 434 and 558, the same widths the large tiles use.
    ''' </summary>
    Private Const Wide100Pct As String = "310x150"
    Private Const Wide140Pct As String = "434x210"
    Private Const Wide180Pct As String = "558x270"

    'Large Tile Resolutions
    Private Const Large80Pct As String = "248x248"
    ''' <summary>
    ''' Large tiles are square, with their height equal to the wide-tile width at each percentage.
    ''' </summary>
    Private Const Large100Pct As String = "310x310"
    Private Const Large140Pct As String = "434x434"
    Private Const Large180Pct As String = "558x558"
#End Region

End Class
End Namespace
