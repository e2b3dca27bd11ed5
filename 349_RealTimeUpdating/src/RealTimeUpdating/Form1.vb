Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinCalcManager
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.CalcEngine
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinEditors

Namespace RealTimeUpdating.RealTimeUpdating
Public Class Form1

#Region " Component Constructor "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Dim loader As GetStyleLibrary = New GetStyleLibrary
        StyleManager.Load(loader.GetIsl())

        'Set some properties in the grid, some of which are doable
        'from within the designer, but others of which are not
        With Me.ultraGrid1.DisplayLayout.Override
            .SelectTypeRow = SelectType.Single
            .SelectTypeCol = SelectType.None
            .SelectedRowAppearance.BackGradientStyle = GradientStyle.Circular
            .SelectedRowAppearance.FontData.Bold = DefaultableBoolean.True
        End With

        'Add a Sorted Column to the band
        With Me.ultraGrid1.DisplayLayout.Bands("Cars")
            ' True sorts descending, so the car with the most miles is listed first.
            .SortedColumns.Add("MilesTraveled", True)
        End With

        'Hide some columns
        With Me.ultraGrid1.DisplayLayout.Bands(0)
            .Columns("MaxSpeed").Hidden = True
            .Columns("FuelCapacity").Hidden = True
            .Columns("MPG").Hidden = True
        End With

        'Add a summary to the MilesTraveled column
        With Me.ultraGrid1.DisplayLayout.Bands(0)
            .Summaries.Add("MaxMilesTraveled", "max( [MilesTraveled] )", _
                SummaryPosition.UseSummaryPositionColumn, _
                .Columns("MilesTraveled")).SummaryDisplayArea = _
                SummaryDisplayAreas.Default
        End With

        'Next, for the Average Speed, Hi Speed, and Lo Speed controls,
        'set their properties in code because they will simplify
        'the VERY complex formulas involved
        '
        '(See SetPropertyNameAndFormula procedure below)
        '
        SetPropertyNameAndFormula(lblAverageSpeed, "Text", "if( sum( [//ultraGrid1/Cars/CurrentSpeed(*)] ) > 0 , " & _
            "average( [//ultraGrid1/Cars/CurrentSpeed(*)] ) , 0 )")

        SetPropertyNameAndFormula(lblHiSpeed, "Text", _
            "max( [//ultraGrid1/Cars/CurrentSpeed(*)] )")

        SetPropertyNameAndFormula(lblLoSpeed, "Text", _
            "min( [//ultraGrid1/Cars/CurrentSpeed(*)] )")

        'The ultraCalcManager1 control contains a special calcstring that
        'gets displayed normally.  We will replace that default text with ""
        'by making use of a handy Customizer object contained within the
        'Infragistics.Win.Resources namespace
        Infragistics.Win.Resources.Customizer.SetCustomizedString("UltraCalc_StatusCode_Calculating", "")

    End Sub

#End Region

#Region " CarStats Generator code "

    Private m_carStatsGenerator As CarStatsGenerator = Nothing

    Private Sub SetPropertyNameAndFormula( _
        ByVal targetControl As Control, _
        ByVal propertyName As String, _
        ByVal formula As String)

        ' The result of the formula is written into the named property of the target control.
        Dim settings As CalcSettings = Me.UltraCalcManager1.GetCalcSettings(targetControl)

        settings.PropertyName = propertyName
        settings.Formula = formula

    End Sub

    ''' <summary>
    ''' This is created on first use and then reused, so every caller works with the same generator
    ''' and the same grid, data source and calc manager.
    ''' </summary>
    Friend ReadOnly Property CarStatsGeneratorInstance() As CarStatsGenerator

        Get

            If m_carStatsGenerator Is Nothing Then

                m_carStatsGenerator = New CarStatsGenerator( _
                    ultraGrid1, _
                    ultraDataSource1, _
                    Me.UltraCalcManager1)

            End If

            Return m_carStatsGenerator

        End Get

    End Property

#End Region

    Private Sub ultraGrid1_AfterSelectChange(ByVal sender As Object, ByVal e As UltraWinGrid.AfterSelectChangeEventArgs) Handles ultraGrid1.AfterSelectChange

        ' The selection can be empty. Only single-row selection is allowed, so Rows(0) is the one
        ' selected row.
        If ultraGrid1.Selected.Rows.Count > 0 Then
            lblLeadingDriver.Text = ultraGrid1.Selected.Rows(0).Cells("DriverName").Value.ToString
        End If

    End Sub

    Private Sub cmdNewRace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewRace.Click
        CarStatsGeneratorInstance.Reset()
    End Sub

    Private Sub coRefreshInterval_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles coRefreshInterval.SelectionChanged
        ' The chosen interval (500, 750 or 1000) is stored as formula text in the RefreshInterval
        ' named reference.
        UltraCalcManager1.NamedReferences("RefreshInterval").Formula = coRefreshInterval.Value.ToString
    End Sub

    Private Sub coMilesInRace_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles coMilesInRace.SelectionChanged
        ' Reset comes before the race length changes, so every row starts the new race together.
        CarStatsGeneratorInstance.Reset()
        UltraCalcManager1.ReCalc()
        ' Setting the formula to the chosen mile count as text (for example "250") changes
        ' TotalMilesInRace, which the MilesRemaining column reads as [//TotalMilesInRace] -
        ' [MilesTraveled]. That gives 250 - 0 = 250 for a car that has not moved.
        UltraCalcManager1.NamedReferences("TotalMilesInRace").Formula = coMilesInRace.Value.ToString
    End Sub

    Private Sub cmdStartStopRace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStartStopRace.Click

        ' While a race runs, the length, interval and New Race controls stay disabled, so Reset
        ' cannot run mid-race.
        If CarStatsGeneratorInstance.RaceInProgress = False Then
            Me.cmdStartStopRace.Text = My.Resources.StopRace
            Me.coMilesInRace.Enabled = False
            Me.coRefreshInterval.Enabled = False
            Me.cmdNewRace.Enabled = False
            CarStatsGeneratorInstance.Start()
        Else
            CarStatsGeneratorInstance.Stop()
            Me.cmdStartStopRace.Text = My.Resources.StartRace
            Me.coMilesInRace.Enabled = True
            Me.coRefreshInterval.Enabled = True
            Me.cmdNewRace.Enabled = True
        End If

    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' Index 2 is the 500-mile item and index 0 the 500 interval item, the same values both
        ' named references start with.
        Me.coMilesInRace.SelectedIndex = 2
        Me.coRefreshInterval.SelectedIndex = 0
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' The main entry point for the application.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()

        Application.Run(New Form1)

    End Sub

End Class
End Namespace
