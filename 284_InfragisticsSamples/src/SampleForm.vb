' Shows a grid of categories and products whose initial sort direction the user picks from an
' option set. The constructor wires the form's Load event and the option set's ValueChanged event.
' Load applies a theme if one is found, then calls InitializeForm, which fills the option set,
' selects its first item and binds the grid data.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Extension

Public Class SampleForm


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Load, AddressOf Form1Load
        AddHandler osSortDirection.ValueChanged, AddressOf osSortDirection_ValueChanged
    End Sub

    '' Form load event to initialize the form.
    Private Sub Form1Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Using themeStream As System.IO.Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' When no theme resource is returned, the form keeps its default styling.
            If themeStream IsNot Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(themeStream)
            End If
        End Using
        InitializeForm()
    End Sub

    Private Sub osSortDirection_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The checked index becomes the enum value, so item positions must match the SortDirection
        ' values 0, 1, 2.
        ultraGrid1.DisplayLayout.Override.InitialSortDirection = CType(osSortDirection.CheckedIndex, Infragistics.Win.UltraWinGrid.SortDirection)
    End Sub

    ' This function will initialize controls on the form.
    Public Sub InitializeForm()
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

        Me.LoadImagesFor(SplitterTop, SplitterRight, Nothing)

        sampleInfo.SampleDescription = My.Resources.SampleDescription
        sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
        sampleInfo.SampleTitle = My.Resources.CodeViewerTitle

        gbxInitialSortDirection.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)

        LoadEnums(osSortDirection, GetType(Infragistics.Win.UltraWinGrid.SortDirection))

        ' This must follow LoadEnums, because index 0 exists only once the items are added.
        osSortDirection.CheckedIndex = 0

        ultraGrid1.DataSource = Infragistics.Samples.Data.DataUtil.CategoriesAndProducts

    End Sub

    Private Sub LoadEnums(ByVal item As UltraOptionSet, ByVal type As System.Type)
        Dim values As Array = System.Enum.GetValues(type)
        ' Items keep the order GetValues returns.
        For Each val As Object In values
            item.Items.Add(val)
        Next
    End Sub
End Class
