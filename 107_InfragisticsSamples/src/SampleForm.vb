Imports System
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Extension.Models
Imports Infragistics.Extension


Public Class SampleForm
#Region "Sample Framework"


#Region "Main Flow"
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Form1Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Using stream As System.IO.Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)

            ' Without the theme file the form keeps its default styling.
            If Not stream Is Nothing Then
                StyleManager.Load(stream)
            End If
        End Using

        InitializeForm()
    End Sub


#End Region
#End Region
#Region "Sample Specific"

    ''' <summary>
    ''' Sets the way the grid should initially look.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ultraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles ultraGrid1.InitializeLayout
        Dim band = e.Layout.Bands(0)

        ' make the headers fixed
        Dim col_CountryCode = band.Columns("CountryCode").Header
        col_CountryCode.Fixed = True
        col_CountryCode.VisiblePosition = 0

        ' Keeps the option set in step with the header fixed above; the items run Left, Right,
        ' Default, so 0 is Left.
        Me.optionCode.CheckedIndex = 0

        Dim col_Electricity = band.Columns("ElectricityProduction").Header
        col_Electricity.Fixed = True
        col_Electricity.FixOnRight = DefaultableBoolean.True
        col_Electricity.VisiblePosition = 10

        ' Index 1 is Right, matching FixOnRight set above.
        Me.optionElectricityProduction.CheckedIndex = 1
    End Sub


    ''' <summary>
    ''' Fixes the selected column to the left, center, or right, depending on the value of the component.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optionSet_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optionCode.ValueChanged, optionName.ValueChanged, optionBirthRate.ValueChanged, optionElectricityProduction.ValueChanged

        ' One handler serves all four option sets, so the column comes from the sender's Tag.
        Dim optionset As UltraOptionSet = TryCast(sender, UltraOptionSet)

        If Not optionset Is Nothing Then

            Dim cols As ColumnsCollection = Me.ultraGrid1.DisplayLayout.Bands(0).Columns
            ' Each option's DataValue is "Left", "Right" or "Default", and the Tag of every option
            ' set is the key of the grid column it controls.
            Select Case optionset.Value.ToString
                Case "Left"
                    cols(optionset.Tag.ToString).Header.FixOnRight = DefaultableBoolean.False
                    cols(optionset.Tag.ToString).Header.Fixed = True

                Case "Right"
                    cols(optionset.Tag.ToString).Header.FixOnRight = DefaultableBoolean.True
                    cols(optionset.Tag.ToString).Header.Fixed = True

                ' "Default" unfixes the column and puts it back in the slot it has in the designer
                ' order of the option sets.
                Case Else
                    cols(optionset.Tag.ToString).Header.FixOnRight = DefaultableBoolean.Default
                    cols(optionset.Tag.ToString).Header.Fixed = False

                    ' These positions 0 to 3 must match the order of the columns in the data, or
                    ' unfixing moves a column somewhere else.
                    Select Case optionset.Tag.ToString
                        Case "CountryCode"
                            cols(optionset.Tag.ToString).Header.VisiblePosition = 0
                        Case "CountryName"
                            cols(optionset.Tag.ToString).Header.VisiblePosition = 1
                        Case "BirthRate"
                            cols(optionset.Tag.ToString).Header.VisiblePosition = 2
                        Case "ElectricityProduction"
                            cols(optionset.Tag.ToString).Header.VisiblePosition = 3
                    End Select
            End Select
        End If


    End Sub

    ''' <summary>
    ''' Sets the Grid's AutoFitStyle to fit when the form is in it's MaximizedState
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Columns only stretch to fill the grid while maximized; any other window state turns
        ' auto-fit off so columns keep their own widths.
        Me.ultraGrid1.DisplayLayout.AutoFitStyle = If(Me.WindowState = FormWindowState.Maximized, Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns, Infragistics.Win.UltraWinGrid.AutoFitStyle.None)
    End Sub


#Region "Initialize Form"
    ''' <summary>
    ''' Sets initial state of controls including binding to a datasource, populating lists, etc.
    ''' </summary>
    ''' <remarks>Called after the form is initialized and after the form is loaded.</remarks>
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
    Public Sub InitializeForm()
        ' give the form a title
        UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

        ' load images into the splitters
        System.Windows.Forms.FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

        ' set the info panel's description and file paths
        sampleInfo.SampleDescription = My.Resources.SampleDescription
        sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
        sampleInfo.SampleTitle = My.Resources.CodeViewerTitle

        Me.gbxCountryName.Font = New Drawing.Font(FontFamily.GenericSansSerif, 10)
        Me.gbxCountryCode.Font = New Drawing.Font(FontFamily.GenericSansSerif, 10)
        Me.gbxBirthRate.Font = New Drawing.Font(FontFamily.GenericSansSerif, 10)
        Me.gbxElectricityProduction.Font = New Drawing.Font(FontFamily.GenericSansSerif, 10)


        ' load the data into the grid
        Dim facade As New WorldDataProvider()
        Dim countries As CountryDataList = facade.GetCountriesData(0)
        ' Binding raises InitializeLayout, which touches the option sets, so this must run after
        ' InitializeComponent has created them.
        Me.ultraGrid1.DataSource = countries
    End Sub

#End Region

#End Region

End Class
