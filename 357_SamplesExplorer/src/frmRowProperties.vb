#Region "Imports"

Imports System.ComponentModel

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid


#End Region

Namespace SamplesExplorer
''' <summary>
''' Demo form that lets the user change row options on a three-band invoice grid. Closing only hides
''' it, so one instance is shown again and again through ShowMe.
''' </summary>
Public Class frmRowProperties
    Implements ISamplesBase

#Region "Form Load"

    Private Sub frmRowProperties_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Set the grid's default text and appearance
        Me.gridRowProperties.Text = ""
        Me.gridRowProperties.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled

        ' Binding raises InitializeLayout and InitializeRow, so the handlers below run during this
        ' line.
        Me.gridRowProperties.DataSource = New InvoiceData("").Customers_Invoice_Detail

        ' Populate the combo boxes on the form with strings
        ' representing the names of the possible values for
        ' the RowSizing and RowConnectorStyle properties of the grid
        PopulateRowSizingCombo()
        ' Each populate sets SelectedIndex to 0, which pushes the first enum value to the grid.
        PopulateRowConnectorStyleCombo()

        ' Set the minimum, maximum and initial value
        ' for each of the trackbar on the form
        trbRowSpacingBefore.Minimum = 0
        ' Spacing ranges from 0 to 50.
        trbRowSpacingBefore.Maximum = 50
        trbRowSpacingBefore.Value = 0
        trbRowSpacingBefore.TickStyle = TickStyle.None

        trbRowSpacingAfter.Minimum = 0
        trbRowSpacingAfter.Maximum = 50
        trbRowSpacingAfter.Value = 0
        trbRowSpacingAfter.TickStyle = TickStyle.None

        ' Default row height ranges from 20 to 100.
        trbDefaultRowHeight.Minimum = 20
        trbDefaultRowHeight.Maximum = 100
        trbDefaultRowHeight.Value = 20
        trbDefaultRowHeight.TickStyle = TickStyle.None

        ' Set initial values fo checkboxes
        chkRowSelectors.Checked = True
        ' Checking these raises CheckedChanged, which turns on row selectors and expansion
        ' indicators.
        chkExpansionIndicators.Checked = True

    End Sub

#End Region

#Region "ISamplesBase"

    ' Abstract method for hiding the form.
    Public Sub HideMe() Implements SamplesExplorer.ISamplesBase.HideMe

        Me.Hide()

    End Sub

    ' Abstract method for displaying the form.
    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements SamplesExplorer.ISamplesBase.ShowMe

        If Not owner Is Nothing Then

            Me.Owner = owner

        End If

        Me.Show()
        ' Pressing Esc raises btnTitle's click.
        Me.CancelButton = btnTitle
        Me.CenterToScreen()
        Me.MaximizeBox = True

    End Sub

    Public ReadOnly Property Description() As String

        Get

            Return Me.lblDescription.Text

        End Get

    End Property

    Public ReadOnly Property SampleName() As String

        Get

            Return Me.btnTitle.Text

        End Get

    End Property

    Public ReadOnly Property PreviewPicture() As System.Drawing.Image

        Get

            Dim strPreview As String = "\Previews\grid.png"

            ' Each read loads a new Bitmap from disk, and the caller holds that instance.
            Return New System.Drawing.Bitmap(clsSamplesPath.GraphicsPath & strPreview)

        End Get

    End Property

    Public ReadOnly Property SampleType() As SamplesExplorer.Constants_SampleType

        Get

            Return Constants_SampleType.SampleType_Feature

        End Get

    End Property

#End Region

#Region "Resize and Alpha Blending"

    Private Sub frmRowProperties_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        ' A minimized form reports tiny bounds, which would make the grid's width and height
        ' negative.
        If Me.WindowState = FormWindowState.Minimized Then
            Return
        End If

        With gridRowProperties
            Dim intTop As Integer = Panel1.Height + 1
            Dim intLeft As Integer = Panel2.Width + 1
            ' The grid sits 1 px right of Panel2 and 1 px below Panel1, with 30 px kept free on
            ' the right and bottom. For an 800x600 form, Panel1 height 60 and Panel2 width 200,
            ' the bounds are (201, 61, 569, 509).
            .SetBounds(intLeft, intTop, Me.Width - intLeft - 30, Me.Height - intTop - 30)
        End With

    End Sub

    Private Sub chkEnableAlphaBlending_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnableAlphaBlending.CheckedChanged
        If chkEnableAlphaBlending.Checked Then

            Dim sPath As String = clsSamplesPath.GraphicsPath
            With Me.gridRowProperties.DisplayLayout.Appearance
                ' FromFile throws if the image is not under GraphicsPath. Each check loads a fresh
                ' image.
                .ImageBackground = System.Drawing.Bitmap.FromFile(sPath & "/Backgrounds/nasa_saturn_montage.jpg")
                ' Form origin aligns the tiles to the form rather than to each element.
                .ImageBackgroundOrigin = Infragistics.Win.ImageBackgroundOrigin.Form
                .ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Tiled

            End With
            ' Standard mode lets the AlphaLevel 192 settings (192/255, about 75% opaque) and the
            ' transparent cell and header backgrounds show the image.
            Me.gridRowProperties.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Standard

        Else
            Me.gridRowProperties.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
            Dim oldImage As System.Drawing.Image = Me.gridRowProperties.DisplayLayout.Appearance.ImageBackground
            Me.gridRowProperties.DisplayLayout.Appearance.ImageBackground = Nothing
            If oldImage IsNot Nothing Then oldImage.Dispose()

        End If

    End Sub

#End Region

#Region "InitializeLayout"

    Private Sub gridRowProperties_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridRowProperties.InitializeLayout

        ' Hide key columns
        e.Layout.Bands(0).Columns("CustomerID").Hidden = True
        ' The layout code expects three bands with these column names. A missing band or column
        ' throws here.
        e.Layout.Bands(1).Columns("InvoiceID").Hidden = True
        e.Layout.Bands(1).Columns("CustomerID").Hidden = True
        e.Layout.Bands(2).Columns("DetailID").Hidden = True
        e.Layout.Bands(2).Columns("InvoiceID").Hidden = True
        e.Layout.Bands(2).Columns("ProductID").Hidden = True
        e.Layout.Bands(2).Columns("Description").Header.VisiblePosition = 0


        ' Set grid override appearances
        With e.Layout.Override

            ' Row appearance
            .RowAppearance.BackColorAlpha = Alpha.UseAlphaLevel
            .RowPreviewAppearance.AlphaLevel = 192
            .RowPreviewAppearance.BackColorAlpha = Alpha.Transparent
            .RowPreviewAppearance.BackColor = System.Drawing.SystemColors.Window
            .RowPreviewAppearance.ForeColor = System.Drawing.SystemColors.WindowText
            .CellAppearance.BackColorAlpha = Alpha.Transparent
            .CellAppearance.AlphaLevel = 192

            .HeaderAppearance.AlphaLevel = 192
            .HeaderAppearance.BackColorAlpha = Alpha.Transparent

        End With

        FormatCurrencyColumns()

        ' Create an unbound column (which will be
        ' used for row previewing)
        Dim colPreview As UltraGridColumn
        ' This unbound column exists only on band 0. InitializeRow writes into it, and
        ' AutoPreviewField reads from it.
        colPreview = Me.gridRowProperties.DisplayLayout.Bands(0).Columns.Add("Preview")
        ' It is hidden so its text appears only in the preview area, never as a cell.
        colPreview.Hidden = True

        Me.gridRowProperties.DisplayLayout.Bands(0).AutoPreviewField = colPreview.Key

        ' This makes the first top-level row active and expands it, so the hierarchy is visible on
        ' first display.
        Me.gridRowProperties.ActiveRow = Me.gridRowProperties.GetRow(ChildRow.First)
        Me.gridRowProperties.PerformAction(UltraGridAction.ToggleRowExpansion, False, False)

    End Sub

#End Region

#Region "Format Currency Columns"

    Private Sub FormatCurrencyColumns()

        Dim band As UltraGridBand
        Dim col As UltraGridColumn

        For Each band In Me.gridRowProperties.DisplayLayout.Bands

            For Each col In band.Columns

                ' Only Decimal columns are matched. Other numeric types keep their default format.
                If col.DataType.ToString = "System.Decimal" Then

                    col.CellAppearance.TextHAlign = HAlign.Right
                    ' For example, 1234.5 shows as "$1,234.50".
                    col.Format = "$#,###,###.00"

                End If

            Next

        Next

    End Sub

#End Region

#Region "Populating Combo Boxes"

    ' Populate the combo list with the names of the RowSizing values.
    Private Sub PopulateRowSizingCombo()

        ' Make sure the combo box is empty.
        Me.cboRowSizing.Items.Clear()

        ' Cache the enums to be used when changing the row sizing.
        Dim arr As System.Array = System.Enum.GetValues(GetType(RowSizing))

        ' Add the string representations of the enumeration values to the combobox
        Dim nameArray As String() = System.Enum.GetNames(GetType(RowSizing))
        Dim i As Integer
        For i = 0 To nameArray.Length - 1
            Me.cboRowSizing.Items.Add(nameArray(i))
        Next i

        ' Now cache the enums in the combobox's Tag property
        Me.cboRowSizing.Tag = arr

        ' Select the first entry in the combo
        Me.cboRowSizing.SelectedIndex = 0

    End Sub

    Private Sub PopulateRowConnectorStyleCombo()

        ' Make sure the combo box is empty.
        Me.cboRowConnectorStyle.Items.Clear()

        ' Cache the enums to be used when changing the row connector style.
        Dim arr As System.Array = System.Enum.GetValues(GetType(RowConnectorStyle))

        ' Add the string representations of the enumeration values to the combobox
        Dim nameArray As String() = System.Enum.GetNames(GetType(RowConnectorStyle))
        Dim i As Integer
        For i = 0 To nameArray.Length - 1
            Me.cboRowConnectorStyle.Items.Add(nameArray(i))
        Next i

        ' Now cache the enums in the combobox's Tag property
        Me.cboRowConnectorStyle.Tag = arr

        ' Select the first entry in the combo
        Me.cboRowConnectorStyle.SelectedIndex = 0

    End Sub

#End Region

#Region "RowSizing, RowSpacingBefore, RowSpacingAfter, DefaultRowHeight"

    Private Sub cboRowSizing_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRowSizing.SelectedIndexChanged

        Dim arr As System.Array = CType(cboRowSizing.Tag, System.Array)

        ' The index into Tag assumes GetNames and GetValues list the enum in the same order.
        ' Populate sets Tag before SelectedIndex, because setting the index raises this handler.
        Me.gridRowProperties.DisplayLayout.Override.RowSizing = CType(arr(cboRowSizing.SelectedIndex), RowSizing)

    End Sub

    Private Sub trbRowSpacingBefore_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trbRowSpacingBefore.Scroll

        ' Scroll fires only when the user moves the slider. The Values set in Load do not reach
        ' the grid until then.
        Me.gridRowProperties.DisplayLayout.Override.RowSpacingBefore = trbRowSpacingBefore.Value

    End Sub

    Private Sub trbRowSpacingAfter_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trbRowSpacingAfter.Scroll

        Me.gridRowProperties.DisplayLayout.Override.RowSpacingAfter = trbRowSpacingAfter.Value

    End Sub

    Private Sub trbDefaultRowHeight_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trbDefaultRowHeight.Scroll

        Me.gridRowProperties.DisplayLayout.Override.DefaultRowHeight = trbDefaultRowHeight.Value

    End Sub

#End Region

#Region "AutoPreview"

    Private Sub chkAutoPreview_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoPreview.CheckedChanged
        Me.gridRowProperties.DisplayLayout.Bands(0).AutoPreviewEnabled = chkAutoPreview.Checked

        ' Determine how many lines to show...
        Me.gridRowProperties.DisplayLayout.Bands(0).AutoPreviewMaxLines = 2

    End Sub

    Private Sub gridRowProperties_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles gridRowProperties.InitializeRow
        ' Only band 0 has a "Preview" column. Any other band would throw on the cell lookup.
        If e.Row.Band.Index = 0 Then

            e.Row.Cells("Preview").Value = My.Resources.frmRowProperties_AutoPreview_Description
            ' Update commits the cell value to the row.
            e.Row.Update()

        End If
    End Sub

#End Region

#Region "AlternateRowColor, RowSelectors, RowConnectorStyle, ExpandionIndicators"

    Private Sub chkAlternateRowColor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAlternateRowColor.CheckedChanged

        If chkAlternateRowColor.Checked Then

            ' By default, all rows use the appearance specified by the RowAppearance property
            ' in the DisplayLayout (or Band) object.  In order to provide different
            ' appearances for alternate rows, you have to specify an appearance for the
            ' RowAlternateAppearance property of the DisplayLayout (or Band) object.

            ' Alter the settings of the RowAlternateAppearance
            ' property of the override of the Layout object
            With Me.gridRowProperties

                .DisplayLayout.Override.RowAlternateAppearance.BackColor = Color.Cyan
                .DisplayLayout.Override.RowAlternateAppearance.ForeColor = Color.DarkBlue

            End With
        Else

            ' Clearing the appearance makes alternate rows fall back to RowAppearance.
            Me.gridRowProperties.DisplayLayout.Override.RowAlternateAppearance = Nothing

        End If

    End Sub

    Private Sub chkRowSelectors_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRowSelectors.CheckedChanged

        If chkRowSelectors.Checked Then

            Me.gridRowProperties.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True

        Else

            Me.gridRowProperties.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False

        End If

    End Sub

    Private Sub cboRowConnectorStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRowConnectorStyle.SelectedIndexChanged

        Dim arr As System.Array = CType(cboRowConnectorStyle.Tag, System.Array)

        Me.gridRowProperties.DisplayLayout.RowConnectorStyle = CType(arr(cboRowConnectorStyle.SelectedIndex), RowConnectorStyle)

    End Sub

    Private Sub chkExpansionIndicators_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpansionIndicators.CheckedChanged

        If chkExpansionIndicators.Checked Then

            ' CheckOnDisplay shows the indicator only for rows found to have children when they
            ' are drawn.
            Me.gridRowProperties.DisplayLayout.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.CheckOnDisplay

        Else

            Me.gridRowProperties.DisplayLayout.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.Never

        End If

    End Sub

#End Region

    Private Sub frmRowProperties_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return

        ' Cancelling the close keeps the form and its grid state alive for the next ShowMe call.
        ' Only HideMe and this handler take it off screen.
        e.Cancel = True
        Me.Visible = False

    End Sub

End Class
End Namespace
