' Loads a style theme, fills an in-memory data source with twelve car-sales records, binds it to a
' grid and arranges the grid's columns into collapsible header groups. The constructor wires the
' Load and InitializeLayout handlers. The Load handler applies the theme and then calls
' InitializeData and InitializeForm. The layout handler looks up columns by the keys that
' InitializeData adds to the data source, so the two sets of keys must stay in sync.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Extension
Imports System.IO
Imports Infragistics.Extension.Models

Public Class SamplesForm
    Sub New()

        ' This call is required by the windows form designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Me.Load, AddressOf SamplesForm_Load
        ' The handler is attached here, before the data source is bound in the Load handler, so it
        ' is already in place when the grid builds its layout.
        AddHandler UltraGrid1.InitializeLayout, AddressOf ultraGrid1_InitializeLayout
    End Sub

    Private Sub SamplesForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' GetTheme can return Nothing; the check below then skips loading, and the form keeps its
        ' default styling.
        Using stream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)

            'Loads the theme for the sample
            If Not stream Is Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(stream)
            End If
        End Using

        'Populate the data structures
        InitializeData()

        'initialize the sample form
        Me.InitializeForm()
    End Sub

    Private Sub ultraGrid1_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs)

        With e.Layout
            Dim band As UltraGridBand = .Bands(0)
            With .Override
                .HeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            End With
            ' Group layout style lets the columns be placed under the groups created below.
            band.RowLayoutStyle = RowLayoutStyle.GroupLayout
            .Override.AllowGroupCollapsing = Infragistics.Win.DefaultableBoolean.True

            Dim g As UltraGridGroup
            g = AddGroup("UnitsSold")
            InitializeColumn(band.Columns("SoldUsedUnits"), g, 0)
            InitializeColumn(band.Columns("SoldNewUnits"), g, 1)
            InitializeColumn(band.Columns("SoldTotalUnits"), g, 2)
            ' When the UnitsSold group collapses, its used and new columns hide, but the total
            ' stays visible as a summary.
            band.Columns("SoldTotalUnits").HiddenWhenParentGroupCollapsed = False
            Dim g2 As UltraGridGroup
            g2 = AddGroup("Transaction")
            InitializeColumn(band.Columns("Cost"), g2, 0)
            InitializeColumn(band.Columns("Profit"), g2, 1)
            Dim g3 As UltraGridGroup
            g3 = AddGroup("SaleLocation")
            InitializeColumn(band.Columns("Country"), g3, 0)
            InitializeColumn(band.Columns("City"), g3, 1)

            Dim g4 As UltraGridGroup
            g4 = AddGroup("CarDetails")
            InitializeColumn(band.Columns("Brand"), g4, 0)
            InitializeColumn(band.Columns("Model"), g4, 1)
            InitializeColumn(band.Columns("Year"), g4, 2)
            ' Passing Nothing leaves SalesDate outside every group, at the first position of the
            ' band itself.
            InitializeColumn(band.Columns("SalesDate"), Nothing, 0)
            '' call the method to calculate extent of each column in the rowgroup
            .PerformAutoResizeColumns(True, PerformAutoSizeType.VisibleRows, AutoResizeColumnWidthOptions.All)
        End With

    End Sub

    ''' <summary>
    ''' Initializes the form
    ''' </summary>
    Public Sub InitializeForm()
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle


        System.Windows.Forms.FormManager.LoadImagesFor(Me, SplitterTop, Nothing, Nothing)
        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.CodeViewer
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
    End Sub

    Private data As List(Of CarsSales)

    ''' <summary>
    ''' Adds the group to band 0, the same band that the layout handler configures; the key becomes
    ''' the group's identifier.
    ''' </summary>
    Private Function AddGroup(key As String) As UltraGridGroup
        Return UltraGrid1.DisplayLayout.Bands(0).Groups.Add(key)
    End Function

    ''' <summary>
    ''' Populates the data arrays with initial values
    ''' </summary>
    Private Sub InitializeData()
        Dim cars = CarsSales.GenerateData.ToList()
        ' GetRange throws if the generated data holds fewer than twelve records, and the loop
        ' below relies on exactly these twelve.
        data = cars.GetRange(0, 12)
        ' Each column key added here is looked up by name in the layout handler, and a missing key
        ' would fail there.
        UltraDataSource1.Band.Columns.Add("SalesDate", GetType(DateTime))
        UltraDataSource1.Band.Columns.Add("SoldUsedUnits", GetType(Integer))
        UltraDataSource1.Band.Columns.Add("SoldNewUnits", GetType(Integer))
        UltraDataSource1.Band.Columns.Add("SoldTotalUnits", GetType(Integer))
        UltraDataSource1.Band.Columns.Add("Cost", GetType(Double))
        UltraDataSource1.Band.Columns.Add("Profit", GetType(Double))
        UltraDataSource1.Band.Columns.Add("Country", GetType(String))
        UltraDataSource1.Band.Columns.Add("City", GetType(String))
        UltraDataSource1.Band.Columns.Add("Brand", GetType(String))
        UltraDataSource1.Band.Columns.Add("Model", GetType(String))
        UltraDataSource1.Band.Columns.Add("Year", GetType(Integer))

        For i As Integer = 0 To 11
            ' The values are passed in the same order as the columns added above, flattening the
            ' nested SalesRegion and Car objects into plain columns.
            UltraDataSource1.Rows.Add(data(i).SalesDate, data(i).SoldUsedUnits, data(i).SoldNewUnits, data(i).SoldTotalUnits, data(i).Cost, data(i).Profit, data(i).SalesRegion.Country, data(i).SalesRegion.City, data(i).Car.Brand, data(i).Car.Model, data(i).Car.Year)
        Next

        UltraGrid1.DataSource = UltraDataSource1
    End Sub

    ''' <summary>
    ''' A Nothing group skips the parent assignment, so the column keeps its ungrouped placement and
    ''' only its visible position changes.
    ''' </summary>
    Private Sub InitializeColumn(column As UltraGridColumn, parentGroup As UltraGridGroup, visiblePosition As Integer)
        If parentGroup IsNot Nothing Then
            column.RowLayoutColumnInfo.ParentGroup = parentGroup
        End If
        column.Header.VisiblePosition = visiblePosition
    End Sub

End Class
