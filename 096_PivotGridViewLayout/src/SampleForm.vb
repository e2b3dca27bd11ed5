Imports Infragistics.Olap
Imports Infragistics.Olap.Xmla
Imports System.IO
Imports System.Windows.Forms
Imports Infragistics.Win.AppStyling
Imports System.Reflection
Imports Infragistics.Win.UltraWinPivotGrid

''' <summary>
''' A sample that illustrates different settings to achieve various PivotGrid layouts.
''' </summary>
Partial Public Class SampleForm

#Region " Constructors "

	''' <summary>
	''' Constructor.
	''' </summary>
	Public Sub New()

		' This call is required by the Windows Form Designer.
		Me.InitializeComponent()

        ' Load the stream of the theme file.
        Using stream As Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)

            ' If the theme file is obtained, load the theme.
            ' Otherwise, the application will use the current theme.
            If stream IsNot Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(stream)
            End If
        End Using

        ' Add any initialization after the InitializeComponent() call.
        AddHandler cmboAppStyleLibrary.ValueChanged, AddressOf cmboAppStyleLibrary_ValueChanged
        ' These handlers are attached before InitializeForm and CreateStyleLibraryKeys, so the
        ' initial trackbar value and theme selection set there also reach the grid.
        AddHandler optionRowHeaderLayout.ValueChanged, AddressOf optionRowHeaderLayout_ValueChanged
		AddHandler utbRowHeaderLayoutIndent.ValueChanged, AddressOf utbRowHeaderLayoutIndent_ValueChanged

        ' Initialize form.
        Me.InitializeForm()

        ' Create style library.
        CreateStyleLibraryKeys()
    End Sub

#End Region

#Region " Theme Related "

    ''' <summary>
    ''' The list of the loaded style libraries.
    ''' </summary>
    Private ReadOnly _loadedStyleLibraryList As New List(Of String)

    ''' <summary>
    ''' Occurs when the value is changed.
    ''' </summary>
    Private Sub cmboAppStyleLibrary_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The display text is the style library key, and the value is the manifest resource path.
        LoadStyleLibrary(Me.cmboAppStyleLibrary.SelectedItem.DisplayText, Me.cmboAppStyleLibrary.Value.ToString())
    End Sub

#End Region

#Region " Methods "

    Private Sub optionRowHeaderLayout_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		' The cast assumes the option items (Standard, Compact, Super Compact) are in the same
		' order as the RowHeaderLayout values, so reordering the items changes which layout each
		' option applies.
		UltraPivotGrid1.RowHeaderLayout = CType(Me.optionRowHeaderLayout.CheckedIndex, RowHeaderLayout)
	End Sub

	Private Sub utbRowHeaderLayoutIndent_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		UltraPivotGrid1.RowHeaderIndentation = Me.utbRowHeaderLayoutIndent.Value
		Me.lblRowHeaderLayoutIndent.Text = String.Format(My.Resources.RowHeaderLayoutIndent + "   {0}", Me.utbRowHeaderLayoutIndent.Value)
	End Sub

    ''' <summary>
    ''' Initializes the sample form.
    ''' </summary>
    Public Sub InitializeForm()

        ' Set form caption.
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

        ' Loads all the sizing images for all the splitters on the form.
        System.Windows.Forms.FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        ' Set code viewer information.
        Me.sampleInfo.SampleDescription = My.Resources.SampleDescription
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
        Me.sampleInfo.SampleTitle = My.Resources.CodeViewerTitle

        ' Set Fonts.
		Me.lblSelectTheme.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
		Me.lblRowHeaderLayoutIndent.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
		Me.gbxRowHeaderLayout.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)

        ' Set the data source.
		Dim settings As New XmlaInitialSettings
		settings.ServerUrl = "http://sampledata.infragistics.com/olap/msmdpump.dll"
		settings.Catalog = "Adventure Works DW Standard Edition"
		settings.Cube = "Adventure Works"
		settings.Rows = "[Date].[Calendar]"
		settings.Columns = "[Product].[Category]"
		settings.Measures = "[Measures].[Reseller Sales Amount]"
		Dim dataSource As New XmlaDataSource(settings)

        ' Bind the grid to the dataSource.
		Me.UltraPivotGrid1.DataSource = dataSource

        ' Bind the Mdx data selector to the dataSource.
		Me.mdxDataSelector1.DataSource = dataSource

        ' Set default RowHeaderIndentation.
        With Me.utbRowHeaderLayoutIndent
			.MaxValue = 50
			' MaxValue is set first so that 25 falls inside the range.
			.Value = 25
			.TickmarkSettingsMinor.Frequency = 5
		End With
		Me.lblRowHeaderLayoutIndent.Text = String.Format(My.Resources.RowHeaderLayoutIndent + "   {0}", Me.utbRowHeaderLayoutIndent.Value)
	End Sub

#End Region

#Region " Style Library Helpers "

    Private Sub CreateStyleLibraryKeys()
        Dim index As Integer = -1
        For Each styleLibaryResourceName As String In GetStyleLibraryResourceNames()
            If styleLibaryResourceName.Contains("Metro") Then
                ' The names are sorted, so when several contain "Metro", the last one in that
                ' order wins.
                index = Me.cmboAppStyleLibrary.Items.Count
            End If
            Dim keyname As String = styleLibaryResourceName.Replace(".isl", "")
            ' The data value is the full resource name, and the display text is its last segment
            ' without ".isl". For example, "A.B.Metro.isl" is shown as "Metro".
            Me.cmboAppStyleLibrary.Items.Add(styleLibaryResourceName, keyname.Remove(0, keyname.LastIndexOf("."c) + 1))
        Next
        If index >= 0 Then
            ' Setting SelectedIndex raises ValueChanged, which loads and applies the chosen theme
            ' at startup. If no name contains "Metro", nothing is selected and the current theme
            ' stays.
            Me.cmboAppStyleLibrary.SelectedIndex = index
        End If
    End Sub

    Private Sub LoadStyleLibrary(ByVal styleLibraryKey As String, ByVal resourcePath As String)
        ' Each library is loaded into the StyleManager only once per key, and later selections
        ' just reassign the name.
        If Me._loadedStyleLibraryList.Contains(styleLibraryKey) = False Then

            Using stream As Stream = Assembly.GetExecutingAssembly().GetManifestResourceStream(resourcePath)
                StyleManager.Load(stream, False, styleLibraryKey)
            End Using

            Me._loadedStyleLibraryList.Add(styleLibraryKey)
        End If

        ' Apply theme to all components on form.
        SetStyleLibraryName(UltraPivotGrid1, styleLibraryKey, False)
        ' The data selector is styled recursively so that its child controls take the library too.
        ' The grid is not styled recursively.
        SetStyleLibraryName(mdxDataSelector1, styleLibraryKey, True)
    End Sub

    Friend Shared Function GetStyleLibraryResourceNames() As String()
        Dim allStyleLibraryResourceNames As New List(Of String)(Assembly.GetExecutingAssembly().GetManifestResourceNames())
        ' Sorting keeps the combo order alphabetical.
        allStyleLibraryResourceNames.Sort()
        Return allStyleLibraryResourceNames.FindAll(Function(i As String) i.EndsWith(".isl")).ToArray()
    End Function

    Private Sub SetStyleLibraryName(ByVal control As Control, ByVal styleLibraryName As String, ByVal recursive As Boolean)
        If recursive Then
            For Each child As Control In control.Controls
                Me.SetStyleLibraryName(child, styleLibraryName, True)
            Next child
        End If

        Dim ultraControlBase As Infragistics.Win.UltraControlBase = TryCast(control, Infragistics.Win.UltraControlBase)

        If ultraControlBase IsNot Nothing Then
            ultraControlBase.StyleLibraryName = styleLibraryName
        End If
    End Sub

#End Region

End Class
