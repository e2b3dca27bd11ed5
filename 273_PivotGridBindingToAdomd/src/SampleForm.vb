' The form loads a base theme at startup and binds a pivot grid and its data selector to one ADOMD
' OLAP data source reached over HTTP. It also fills a combo box with every embedded .isl style
' library. Picking an entry loads that library into the StyleManager once, keyed by its display
' text. It then applies the library to the grid and, through a recursive walk, to the selector and
' its children. The ValueChanged handler is attached before InitializeForm runs, so
' InitializeForm's preselection of the Metro entry goes through the same loading path.
Imports System.IO
Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinForm
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinPivotGrid.DataSelector
Imports Infragistics.Win.UltraWinPivotGrid
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.UltraWinEditors
Imports System.Globalization
Imports System.Text
Imports Infragistics.Olap.Adomd


Partial Public Class SampleForm
    Inherits System.Windows.Forms.Form

    'This list keeps track of what style libraries have already been loaded
    Private ReadOnly _loadedStyleLibraryList As New List(Of String)()

#Region "Sample Form Load"
    ''' <summary>
    ''' Initializes a new instance of the <see cref="SampleForm" /> class.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Form1Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' GetTheme can hand back Nothing, in which case the form keeps its default look and
        ' nothing is loaded.
        Using themeStream As Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If themeStream IsNot Nothing Then
                StyleManager.Load(themeStream)
            End If
        End Using

        ' This must be attached before InitializeForm sets SelectedIndex, or the initial library
        ' would never be loaded and applied.
        AddHandler cmboAppStyleLibrary.ValueChanged, AddressOf cmboAppStyleLibrary_ValueChanged

        InitializeForm()
    End Sub

    Private Sub cmboAppStyleLibrary_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The short display name (e.g. "Metro") becomes the library key, while Value holds the
        ' full manifest resource name needed to open the stream.
        LoadStyleLibrary(cmboAppStyleLibrary.SelectedItem.DisplayText, cmboAppStyleLibrary.Value.ToString())
    End Sub

#End Region

#Region "Initialize Form"

    ''' <summary>
    ''' Initializes the form.
    ''' </summary>
    Public Sub InitializeForm()
        'Set the Caption for Theme Manager
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
        'Loads the Images from the Theme on to the Controls
        FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

        'Setting the SampleInfoControl
        sampleInfo.SampleDescription = My.Resources.SampleDescription
        sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
        sampleInfo.SampleTitle = My.Resources.CodeViewerTitle

        lblSelectTheme.Font = New Font("Microsoft Sans Serif", 10)

        ' Sets the OLAP DataSource Properties
        Dim settings As New AdomdInitialSettings()

        ' The catalog and cube names contain spaces, so they are wrapped in doubled quotes, which
        ' produce literal quotes in the string.
        Dim connectionString As New StringBuilder()
        connectionString.Append("provider=MSOLAP.4;")
        connectionString.Append("data source=http://sampledata.infragistics.com/olap/msmdpump.dll;")
        connectionString.Append("catalog=""Adventure Works DW Standard Edition"";")
        connectionString.Append("cube=""Adventure Works"";")

        '---------- ADOMD ------------------------------------------
        settings.ConnectionString = connectionString.ToString()
        ' Catalog and Cube repeat the values already in the connection string and must stay in
        ' step with them.
        settings.Catalog = "Adventure Works DW Standard Edition"
        settings.Cube = "Adventure Works"
        '----------------------------------------------------------------


        '---------- COMMON -----------------------------------------
        settings.Rows = "[Date].[Calendar]"
        ' Columns lists two hierarchies separated by a comma, while Rows, Measures and Filters
        ' each name one.
        settings.Columns = "[Product].[Category], [Product].[Model Name]"
        settings.Measures = "[Measures].[Reseller Sales Amount]"
        settings.Filters = "[Sales Territory].[Sales Territory Country]"
        '-----------------------------------------------------------------


        Dim ds_adomd As New AdomdDataSource(settings)


        '------------------ PivotGrid Filling ----------------------------------------

        Me.UltraPivotGrid1.DataSource = ds_adomd

        '-----------------Filling DataSelector--------------------------------

        mdxDataSelector1.DataSource = ds_adomd

        ' -1 means no Metro library was found. If several names contain "Metro", the last one in
        ' sorted order wins.
        Dim selectedIndex As Integer = -1
        For Each resourceName As String In GetStyleLibraryResourceNames()
            If resourceName.Contains("Metro") Then
                ' The count is read before Add, so it equals the index the matching item is about
                ' to get.
                selectedIndex = cmboAppStyleLibrary.Items.Count
            End If

            Dim libraryName As String = resourceName.Replace(".isl", "")
            ' For "A.B.Metro.isl", Replace gives "A.B.Metro", and removing everything through the
            ' last dot leaves "Metro". With no dot, LastIndexOf returns -1, so nothing is removed.
            cmboAppStyleLibrary.Items.Add(resourceName, libraryName.Remove(0, libraryName.LastIndexOf("."c) + 1))
        Next
        ' If no resource matched, nothing is selected and no library is applied until the user
        ' picks one.
        If selectedIndex >= 0 Then
            cmboAppStyleLibrary.SelectedIndex = selectedIndex
        End If
    End Sub

    Private Sub LoadStyleLibrary(ByVal styleLibraryKey As String, ByVal resourcePath As String)
        ' The cache is keyed by display text, so two resources with the same short name would
        ' share whichever was loaded first.
        If Not _loadedStyleLibraryList.Contains(styleLibraryKey) Then
            Using resourceStream As Stream = Assembly.GetExecutingAssembly().GetManifestResourceStream(resourcePath)
                StyleManager.Load(resourceStream, False, styleLibraryKey)
            End Using
            _loadedStyleLibraryList.Add(styleLibraryKey)
        End If

        SetStyleLibraryName(UltraPivotGrid1, styleLibraryKey, False)
        ' Only the selector is walked recursively, so that its nested Ultra controls pick up the
        ' library too.
        SetStyleLibraryName(mdxDataSelector1, styleLibraryKey, True)
    End Sub

    Friend Shared Function GetStyleLibraryResourceNames() As String()
        Dim resourceNames As New List(Of String)(Assembly.GetExecutingAssembly().GetManifestResourceNames())
        ' Sorting before filtering keeps the combo entries in alphabetical resource-name order.
        resourceNames.Sort()
        Return resourceNames.FindAll(Function(i) i.EndsWith(".isl")).ToArray()
    End Function

    Private Sub SetStyleLibraryName(ByVal control As Control, ByVal styleLibraryName As String, ByVal recursive As Boolean)
        If (recursive) Then
            For Each childControl As Control In control.Controls
                SetStyleLibraryName(childControl, styleLibraryName, True)
            Next
        End If

        ' Non-Ultra controls are skipped but, when recursive, their children are still visited.
        Dim ultraControl As UltraControlBase = TryCast(control, UltraControlBase)
        If ultraControl IsNot Nothing Then
            ultraControl.StyleLibraryName = styleLibraryName
        End If
    End Sub

#End Region
End Class
