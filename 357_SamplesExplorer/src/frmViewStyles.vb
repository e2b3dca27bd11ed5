' Binds a flights data set to an UltraGrid and drives its layout from radio buttons and check
' boxes. The constructor runs InitializeForm after the designer code. InitializeForm resets every
' option, rebinds the data and calls UpdateDisplay, which maps the radio states onto ViewStyle and
' ViewStyleBand, sets column visibility and refreshes which card-view check boxes are enabled.
' Each settings check box changes one group of layout, override or appearance values. ShowMe runs
' InitializeForm again on every show. The Closing handler hides the form instead of closing it for
' user closes, so one instance can be shown repeatedly.
Option Strict On

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Namespace SamplesExplorer
Public Class frmViewStyles
    '
    ' This sample demonstrates UltraGrid view styles and related features.
    ' Options that are set on the form aren't necessarily mutually exclusive.
    '

    Implements ISamplesBase


    ''' <summary>
    ''' True only while InitializeComponent runs inside the constructor.
    ''' </summary>
    Private m_bInInit As Boolean
    ''' <summary>
    ''' Data source for the grid; a new instance replaces it on every LoadFlightsData call.
    ''' </summary>
    Private m_ADOFlights As clsADOFlights

    Private m_bOptionsSet As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        m_bInInit = True
        InitializeComponent()
        m_bInInit = False
        ' Runs after InitializeComponent so that every control it touches already exists.
        InitializeForm()

    End Sub

    Private Sub InitializeForm()

        ' Where a Checked value actually changes, its CheckedChanged handler runs and
        ' UpdateDisplay may run before the data is bound; the UpdateDisplay call at the end
        ' applies the options once the data is in place.
        optSingleBand.Checked = True
        optOutlookGroupBy.Checked = True

        ' On a repeat ShowMe, clearing a box the user had checked raises
        ' chkSetting_CheckedChanged, whose "off" branch undoes that setting on the grid.
        chkAlphaBlend.Checked = False
        chkBackground.Checked = False
        chkBorders.Checked = False
        chkColors.Checked = False
        chkSpacing.Checked = False

        ' btnColor_Click copies the clicked button's BackColor to the grid, so these colours are
        ' also the choices offered; the buttons stay disabled until chkColors is checked.
        btnColor1.BackColor = System.Drawing.Color.LightBlue
        btnColor1.Enabled = False

        btnColor2.BackColor = System.Drawing.Color.NavajoWhite
        btnColor2.Enabled = False

        btnColor3.BackColor = System.Drawing.Color.Thistle
        btnColor3.Enabled = False

        btnColor4.BackColor = System.Drawing.Color.LightCoral
        btnColor4.Enabled = False

        LoadFlightsData()

        UpdateDisplay()

    End Sub


    ''' <summary>
    ''' Called from InitializeForm, so each ShowMe creates a fresh clsADOFlights and rebinds the
    ''' grid.
    ''' </summary>
    Private Sub LoadFlightsData()


        m_ADOFlights = New clsADOFlights()

        ' When DBExists is False no binding is made and the grid keeps whatever data source it had
        ' before.
        If m_ADOFlights.DBExists Then
            With m_ADOFlights
                ' Binding raises InitializeLayout and then InitializeRow for the rows, which fill
                ' the unbound count column.
                UltraGrid1.SetDataBinding(.GetDataSet, .GetRootTable)
            End With
        End If

    End Sub
    ''' <summary>
    ''' Runs when the grid binds. The Exists check stops a second Add of the unbound column when
    ''' ShowMe rebinds the grid.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        e.Layout.ScrollStyle = ScrollStyle.Immediate
        e.Layout.ScrollBounds = ScrollBounds.ScrollToFill


        Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn
        If Not e.Layout.Bands(0).Columns.Exists("Num_Of_Flights") Then
            col = e.Layout.Bands(0).Columns.Add("Num_Of_Flights", "# Of Flights")
            ' The value is computed in UltraGrid1_InitializeRow, so editing is turned off.
            col.CellActivation = Activation.NoEdit
        End If
    End Sub
    ''' <summary>
    ''' Builds the whole display from the current radio states, so it gives the same result however
    ''' many times it runs.
    ''' </summary>
    Private Sub UpdateDisplay()
        Dim dl As UltraGridLayout = UltraGrid1.DisplayLayout

        ' The compact group-by box option only applies to the OutlookGroupBy band style.
        If optOutlookGroupBy.Checked Then
            chkGroupByBoxCompactStyle.Enabled = True
        Else
            chkGroupByBoxCompactStyle.Enabled = False
        End If

        If DisplayMultiBand() Then
            dl.ViewStyle = ViewStyle.MultiBand
        Else
            dl.ViewStyle = ViewStyle.SingleBand
        End If


        ' Horizontal wins, then Vertical; anything else falls through to OutlookGroupBy.
        If DisplayHorizontal() Then
            dl.ViewStyleBand = ViewStyleBand.Horizontal
            ' Called after ViewStyle and ViewStyleBand are set, because Initialize_Band_Properties
            ' reads both.
            Initialize_Band_Properties(dl.ViewStyle)
        Else
            If DisplayVertical() Then
                dl.ViewStyleBand = ViewStyleBand.Vertical
                Initialize_Band_Properties(dl.ViewStyle)
            Else
                dl.ViewStyleBand = ViewStyleBand.OutlookGroupBy
                Initialize_Band_Properties(dl.ViewStyle)
            End If
        End If

        UpdateCardViewOptions(UltraGrid1.DisplayLayout)
    End Sub


    ''' <summary>
    ''' Unhides every column in every band first, so columns hidden by an earlier Horizontal
    ''' MultiBand pass come back when the style changes. Only MultiBand with Horizontal bands then
    ''' hides fixed column positions, which needs at least three bands and at least eight columns in
    ''' band 2.
    ''' </summary>
    Private Sub Initialize_Band_Properties(ByVal Mode As ViewStyle)
        ' Show all

        Dim bnd As Infragistics.Win.UltraWinGrid.UltraGridBand
        Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn

        For Each bnd In UltraGrid1.DisplayLayout.Bands
            For Each col In bnd.Columns
                col.Hidden = False
            Next
        Next

        With UltraGrid1.DisplayLayout.Bands(0).Columns
        End With


        If Mode = ViewStyle.SingleBand Then
            With UltraGrid1.DisplayLayout.Override
            End With
        Else
            If Mode = ViewStyle.MultiBand Then
                If UltraGrid1.DisplayLayout.ViewStyleBand = ViewStyleBand.Horizontal Then
                    With UltraGrid1.DisplayLayout.Bands(0).Columns
                        ' Hides band 0's second column; bands 1 and 2 have four columns each
                        ' hidden by index.
                        .Item(1).Hidden = True
                    End With
                    With UltraGrid1.DisplayLayout.Bands(1).Columns
                        .Item(0).Hidden = True
                        .Item(1).Hidden = True
                        .Item(2).Hidden = True
                        .Item(3).Hidden = True
                    End With
                    With UltraGrid1.DisplayLayout.Bands(2).Columns
                        .Item(0).Hidden = True
                        .Item(5).Hidden = True
                        .Item(6).Hidden = True
                        .Item(7).Hidden = True
                    End With
                End If

                With UltraGrid1.DisplayLayout.Override
                End With
            End If
        End If
    End Sub


    ''' <summary>
    ''' Sets one AlphaLevel and applies the same Alpha mode to the back colour, border, foreground,
    ''' image and image background of one appearance.
    ''' </summary>
    Private Sub Set_Appearance_UseAlpha(ByVal App As Infragistics.Win.Appearance, ByVal AlphaLevel As Short, ByVal Use As Infragistics.Win.Alpha)


        With App
            .AlphaLevel = AlphaLevel
            .BackColorAlpha = Use
            .BorderAlpha = Use
            .ForegroundAlpha = Use
            .ImageAlpha = Use
            .ImageBackgroundAlpha = Use
        End With

    End Sub


    Private Function DisplayHorizontal() As Boolean
        Return optHorizontal.Checked
    End Function

    Private Function DisplayVertical() As Boolean
        Return optVertical.Checked
    End Function

    Private Function DisplayOutLookGroupBy() As Boolean
        Return optOutlookGroupBy.Checked
    End Function

    Private Function DisplaySingleBand() As Boolean
        Return optSingleBand.Checked
    End Function

    Private Function DisplayMultiBand() As Boolean
        Return optMultiBand.Checked
    End Function


    ''' <summary>
    ''' CheckedChanged fires for the radio being cleared as well as the one being set, so
    ''' UpdateDisplay can run twice for one switch.
    ''' </summary>
    Private Sub optBandSelect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOutlookGroupBy.CheckedChanged, optVertical.CheckedChanged, optHorizontal.CheckedChanged
        ' Set the band mode using the verical/row-column mode selection radio buttons

        UpdateDisplay()
    End Sub

#Region " Settings "


    ''' <summary>
    ''' All four colour buttons share this handler and tell themselves apart only through sender.
    ''' </summary>
    Private Sub btnColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColor4.Click, btnColor3.Click, btnColor2.Click, btnColor1.Click
        Dim ctl As System.Windows.Forms.Control
        ' Set the grid background color based on the selected color button.
        ctl = CType(sender, System.Windows.Forms.Control)
        UltraGrid1.DisplayLayout.Appearance.BackColor = ctl.BackColor

    End Sub

    ''' <summary>
    ''' Picks the branch by the sender's Name string, so renaming one of these check boxes in the
    ''' designer makes its branch stop running without any error.
    ''' </summary>
    Private Sub chkSetting_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBorders.CheckedChanged, chkBackground.CheckedChanged, chkColors.CheckedChanged, _
                chkSpacing.CheckedChanged, chkAlphaBlend.CheckedChanged


        Dim ctl As System.Windows.Forms.Control
        Dim sName As String

        ctl = CType(sender, System.Windows.Forms.Control)
        sName = ctl.Name

        Select Case sName
            Case "chkSpacing"
                Dim layout As UltraGridLayout

                layout = UltraGrid1.DisplayLayout

                ' Checked sets cell spacing 10, row spacing after 15 and band spacing 20;
                ' unchecked writes -1 to the two override values and 5 to InterBandSpacing.
                If chkSpacing.Checked Then

                    layout.Override.CellSpacing = 10
                    layout.Override.RowSpacingAfter = 15
                    layout.InterBandSpacing = 20
                Else
                    layout.Override.CellSpacing = CType(-1, Integer)
                    layout.Override.RowSpacingAfter = CType(-1, Integer)
                    layout.InterBandSpacing = 5
                End If

            Case "chkBorders"
                Dim ov As UltraGridOverride


                ov = UltraGrid1.DisplayLayout.Override

                If chkBorders.Checked Then
                    ' If Borders option checked then set the data cells and row selectors
                    ' to have borders.
                    ov.BorderStyleCell = UIElementBorderStyle.Inset
                    ov.BorderStyleRow = UIElementBorderStyle.RaisedSoft
                Else
                    ' If Borders option is not checked then reset the data cells and
                    ' row selectors to their default borders.
                    ov.BorderStyleCell = UIElementBorderStyle.Default
                    ov.BorderStyleRow = UIElementBorderStyle.Default
                End If

            ' An empty GraphicsPath falls to the Else branch, so the background is cleared rather
            ' than loaded from a bad path.
            Case "chkBackground"
                ' Apply or remove the background image.
                Dim slash As String

                With UltraGrid1.DisplayLayout.Appearance()
                    slash = clsSamplesPath.GraphicsPath
                    ' The old image is captured before replacement and disposed only after the
                    ' grid no longer refers to it; Image.FromFile keeps its file open until the
                    ' image is disposed.
                    Dim oldImage As System.Drawing.Image = .ImageBackground
                    If chkBackground.Checked And slash.Length > 0 Then
                        .ImageBackground = Image.FromFile(slash & "/Backgrounds/nasa_outer_montage_720.jpg")
                        .ImageBackgroundStyle = ImageBackgroundStyle.Tiled
                    Else
                        .ImageBackground = Nothing
                    End If
                    If Not oldImage Is Nothing Then oldImage.Dispose()
                End With

            ' Unchecking also resets the grid back colour to White, undoing any colour chosen with
            ' the buttons.
            Case "chkColors"
                ' Enable or disable the color selection buttons based on whether the user
                ' wants custom colors or not.
                If chkColors.Checked Then
                    btnColor1.Enabled = True
                    btnColor2.Enabled = True
                    btnColor3.Enabled = True
                    btnColor4.Enabled = True
                Else
                    btnColor1.Enabled = False
                    btnColor2.Enabled = False
                    btnColor3.Enabled = False
                    btnColor4.Enabled = False
                    UltraGrid1.DisplayLayout.Appearance.BackColor = Color.White
                End If

            Case "chkAlphaBlend"
                ' Set or reset the Alpha blend option.
                Dim ov As UltraGridOverride

                ov = UltraGrid1.DisplayLayout.Override

                ' Header and row selector get level 192, rows 128 and cells 129. The cell
                ' foreground is then forced Opaque so cell text stays solid while the cell
                ' background blends.
                If chkAlphaBlend.Checked Then
                    Set_Appearance_UseAlpha(CType(ov.HeaderAppearance, Infragistics.Win.Appearance), 192, Infragistics.Win.Alpha.UseAlphaLevel)
                    Set_Appearance_UseAlpha(CType(ov.RowSelectorAppearance, Infragistics.Win.Appearance), 192, Infragistics.Win.Alpha.UseAlphaLevel)
                    Set_Appearance_UseAlpha(CType(ov.RowAppearance, Infragistics.Win.Appearance), 128, Infragistics.Win.Alpha.UseAlphaLevel)
                    Set_Appearance_UseAlpha(CType(ov.CellAppearance, Infragistics.Win.Appearance), 129, Infragistics.Win.Alpha.UseAlphaLevel)
                    ov.CellAppearance.ForegroundAlpha = Alpha.Opaque
                Else
                    ' Each appearance returns to level 0 with Alpha.Default, including the cell
                    ' foreground that the checked branch made Opaque.
                    Set_Appearance_UseAlpha(CType(ov.HeaderAppearance, Infragistics.Win.Appearance), 0, Infragistics.Win.Alpha.Default)
                    Set_Appearance_UseAlpha(CType(ov.RowSelectorAppearance, Infragistics.Win.Appearance), 0, Infragistics.Win.Alpha.Default)
                    Set_Appearance_UseAlpha(CType(ov.RowAppearance, Infragistics.Win.Appearance), 0, Infragistics.Win.Alpha.Default)
                    Set_Appearance_UseAlpha(CType(ov.CellAppearance, Infragistics.Win.Appearance), 0, Infragistics.Win.Alpha.Default)
                    ov.CellAppearance.ForegroundAlpha = Alpha.Default
                End If

        End Select


    End Sub

#End Region

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Hide()
    End Sub

    ''' <summary>
    ''' Calls InitializeForm again on every show, which resets all options and rebinds the data.
    ''' Owner is changed only when one is given.
    ''' </summary>
    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        InitializeForm()

        If Not owner Is Nothing Then
            Me.Owner = owner
        End If

        Me.Show()
        ' Escape now acts as a click on btnTitle.
        CancelButton = Me.btnTitle
        MaximizeBox = True
    End Sub

    Public ReadOnly Property Description() As String
        Get
            Return lblDescription.Text
        End Get
    End Property

    Public ReadOnly Property SampleName() As String
        Get
            Return btnTitle.Text
        End Get
    End Property

    ''' <summary>
    ''' Loads a new Image from disk on every read, so each caller gets its own image object.
    ''' </summary>
    Public ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            Return System.Drawing.Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\viewstyles.png")
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

    ''' <summary>
    ''' Shared by both view-style radios, with the same double-firing as
    ''' optBandSelect_CheckedChanged.
    ''' </summary>
    Private Sub optViewStyle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optMultiBand.CheckedChanged, optSingleBand.CheckedChanged
        UpdateDisplay()
    End Sub

    ''' <summary>
    ''' Changes one band's CardView and then recomputes which card-view check boxes may be used.
    ''' </summary>
    Private Sub SetCardView(ByVal bandIndex As Integer, ByVal showCards As Boolean)
        Dim dl As UltraGridLayout = UltraGrid1.DisplayLayout
        dl.Bands(bandIndex).CardView = showCards
        UpdateCardViewOptions(dl)
    End Sub

    ''' <summary>
    ''' In MultiBand all three boxes are enabled first, then deeper ones are disabled below a band
    ''' that is not expandable or shown as cards. For example, band 0 in cards disables bands 1 and
    ''' 2; band 0 normal with band 1 in cards disables only band 2. Disabling a box leaves any
    ''' CardView already set on that band in place; outside MultiBand only the band 0 box is left
    ''' untouched.
    ''' </summary>
    Private Sub UpdateCardViewOptions(ByVal dl As UltraGridLayout)

        If dl.ViewStyle = ViewStyle.MultiBand Then
            chkBand0CardView.Enabled = True
            chkBand1CardView.Enabled = True
            chkBand2CardView.Enabled = True

            If Not dl.Bands(0).Expandable Or dl.Bands(0).CardView Then
                chkBand1CardView.Enabled = False
                chkBand2CardView.Enabled = False
            ElseIf Not dl.Bands(1).Expandable Or dl.Bands(1).CardView Then
                chkBand2CardView.Enabled = False
            End If
        Else
            chkBand1CardView.Enabled = False
            chkBand2CardView.Enabled = False
        End If
    End Sub

    Private Sub chkBand0CardView_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBand0CardView.CheckedChanged
        SetCardView(0, chkBand0CardView.Checked)
    End Sub

    Private Sub chkBand1CardView_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBand1CardView.CheckedChanged
        SetCardView(1, chkBand1CardView.Checked)
    End Sub

    Private Sub chkBand2CardView_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBand2CardView.CheckedChanged
        SetCardView(2, chkBand2CardView.Checked)
    End Sub

    ''' <summary>
    ''' Checking switches on the compact box and forces MultiBand, which raises
    ''' optViewStyle_CheckedChanged and UpdateDisplay. It then groups band 0 and band 1 by their
    ''' first column, using the Contains checks so a repeated check adds no duplicate entry.
    ''' </summary>
    Private Sub chkGroupByBoxCompactStyle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroupByBoxCompactStyle.CheckedChanged

        If chkGroupByBoxCompactStyle.Checked Then
            UltraGrid1.DisplayLayout.GroupByBox.Style = GroupByBoxStyle.Compact
            optMultiBand.Checked = True

            If Not UltraGrid1.DisplayLayout.Bands(0).SortedColumns.Contains(UltraGrid1.DisplayLayout.Bands(0).Columns(0)) Then
                UltraGrid1.DisplayLayout.Bands(0).SortedColumns.Add(UltraGrid1.DisplayLayout.Bands(0).Columns(0), False, True)
            End If

            If Not UltraGrid1.DisplayLayout.Bands(1).SortedColumns.Contains(UltraGrid1.DisplayLayout.Bands(1).Columns(0)) Then
                UltraGrid1.DisplayLayout.Bands(1).SortedColumns.Add(UltraGrid1.DisplayLayout.Bands(1).Columns(0), False, True)
            End If
        Else
            ' Only the box style goes back; the MultiBand choice and the groupings added above
            ' remain.
            UltraGrid1.DisplayLayout.GroupByBox.Style = GroupByBoxStyle.Default
        End If

    End Sub

    ''' <summary>
    ''' For each band 0 row, writes the row count of its first child band into the unbound column
    ''' added in InitializeLayout; a parent with 3 child rows shows 3.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        If e.Row.Band.Index = 0 Then
            Dim cnt As Integer = e.Row.ChildBands(0).Rows.Count
            e.Row.Cells("Num_Of_Flights").Value = cnt
        End If
    End Sub

    Private Sub ChkMergedCells_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkMergedCells.CheckedChanged
        If chkMergedCells.Checked Then
            ' Merges equal adjacent cells in every column, keeps the merged text within the
            ' visible part of the merged area and centres it vertically.
            UltraGrid1.DisplayLayout.Override.MergedCellStyle = MergedCellStyle.Always
            UltraGrid1.DisplayLayout.Override.MergedCellContentArea = MergedCellContentArea.VisibleRect
            UltraGrid1.DisplayLayout.Override.MergedCellAppearance.TextVAlign = VAlign.Middle
        Else
            UltraGrid1.DisplayLayout.Override.MergedCellStyle = MergedCellStyle.Never
        End If
    End Sub

    ''' <summary>
    ''' A close by the user, or one whose arguments carry no close reason, is cancelled and the form
    ''' is hidden instead. Other close reasons return early and let the form close.
    ''' </summary>
    Private Sub frmViewStyles_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        e.Cancel = True
        Visible = False
    End Sub
End Class
End Namespace
