Imports Infragistics.Win.UltraWinGrid

Namespace SamplesExplorer
Public Class frmPrintDemo

#Region "Variables"

    Private Const IMAGE_BACKGROUND As String = "/Backgrounds/nasa_eagle_wide.jpg"

#End Region ' Variables

#Region "Methods"

#Region "Event Handlers"

    Private Sub cmdPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintPreview.Click

        ' display preview dialog
        Me.UltraPrintPreviewDialog1.ShowDialog(Me)

    End Sub 'cmdPrintPreview_Click

    Private Sub frmPrintDemo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' set source
        Dim spacevoyage As New SpaceFlightsData("")
        ' The data source must be set before SetupCardView, because selecting the first card style
        ' runs cboCardStyle_SelectedIndexChanged, which reads gridPrintDemo.Rows(0).
        gridPrintDemo.DataSource = spacevoyage.SpaceFlights

        ' populate zoom factor combo
        PopulateZoomCombo()

        ' setup initial cardview options
        SetupCardView()

    End Sub 'frmPrintDemo_Load

    Private Sub gridPrintDemo_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridPrintDemo.InitializeLayout

        ' set row sizing style
        e.Layout.Override.RowSizing = RowSizing.Free
        ' Needed so the Description set in InitializeRow shows as a preview area under the row.
        e.Layout.Bands(0).AutoPreviewEnabled = True

    End Sub 'gridPrintDemo_InitializeLayout

    ''' <summary>
    ''' Runs for each print or preview, so the options are read from the controls at that moment.
    ''' </summary>
    Private Sub gridPrintDemo_InitializePrint(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintEventArgs) Handles gridPrintDemo.InitializePrint

        ' modify print options (see SetupPrint method)
        SetupPrint(e)

    End Sub 'gridPrintDemo_InitializePrint

    Private Sub gridPrintDemo_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles gridPrintDemo.InitializeRow

        ' show special row appearance if arrival date comes before departure date
        If e.Row.Band.Index = 0 Then
            Dim departureDate As Date = CType(e.Row.Cells("DepartureDate").Value, Date)
            Dim arrivalDate As Date = CType(e.Row.Cells("ArrivalDate").Value, Date)
            ' Only root-band rows are checked. When arrival is earlier than departure, the row
            ' gets a warning description in white on red.
            If arrivalDate < departureDate Then
                ' set special description
                e.Row.Description = My.Resources.Resources.frmPrintDemo_TimeTravelWarning
                ' use special preview appearance
                e.Row.PreviewAppearance.ForeColor = Color.White
                e.Row.PreviewAppearance.BackColor = Color.Red
            End If
        End If

    End Sub 'gridPrintDemo_InitializeRow

    Private Sub frmPrintDemo_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return

        ' cancel the close and simply hide the form (non-modal forms needs to be alive to serve events)
        e.Cancel = True
        ' Closing only hides the form, so it is never disposed here.
        Me.Visible = False

    End Sub 'frmPrintDemo_Closing

#End Region ' Event Handlers

    Private Sub SetupPrint(ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintEventArgs)

        ' set print document to handle grid printing
        Try
            ' Zero means "not set". Blank, zero or negative input leaves FitWidthToPages at the
            ' grid's default.
            Dim fitWidthToPages As Integer = 0
            If Not txtFitWidthToPages.Text.Trim = "" Then
                fitWidthToPages = Integer.Parse(txtFitWidthToPages.Text.Trim)
            End If
            If fitWidthToPages > 0 Then
                e.DefaultLogicalPageLayoutInfo.FitWidthToPages = fitWidthToPages
            End If

            'show title in page header
            If chkPageHeaderImage.Checked Then
                ' GraphicsPath is joined to IMAGE_BACKGROUND, which supplies the leading
                ' backslash.
                e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.ImageBackground = Image.FromFile(clsSamplesPath.GraphicsPath & IMAGE_BACKGROUND)
                e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
                e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.ForeColor = Color.White
            End If

            ' set page numbering
            If Not txtPageRangeStart.Text.Trim = "" And Not txtPageRangeEnd.Text.Trim = "" Then
                ' A page range is used only when both boxes have text. If either is blank, all
                ' pages print.
                e.PrintDocument.PrinterSettings.PrintRange = Drawing.Printing.PrintRange.SomePages
                e.PrintDocument.PrinterSettings.FromPage = Integer.Parse(txtPageRangeStart.Text.Trim)
                e.PrintDocument.PrinterSettings.ToPage = Integer.Parse(txtPageRangeEnd.Text.Trim)
            Else
                e.PrintDocument.PrinterSettings.PrintRange = Drawing.Printing.PrintRange.AllPages
            End If
        Catch
            ' Any failure above lands here, including a non-numeric fit or range box or a header
            ' image file that cannot be loaded. The print then falls back to all pages, and the
            ' steps after the failure are skipped. Orientation and header text below are outside
            ' the Try and are always applied.
            e.PrintDocument.PrinterSettings.PrintRange = Drawing.Printing.PrintRange.AllPages
        End Try

        ' set print orientation
        e.PrintDocument.DefaultPageSettings.Landscape = Not chkPortrait.Checked

        ' set report style appearence
        e.DefaultLogicalPageLayoutInfo.PageHeader = My.Resources.Resources.frmPrintDemo_SpaceFlights
        ' Height 40 holds the 20-point bold title set below.
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 20

    End Sub 'SetupPrint

    Private Sub UltraPrintPreviewDialog1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraPrintPreviewDialog1.Load
        ' Zoom text is a percentage, so "150" gives 1.5. If it is not a whole number, the empty
        ' Catch skips the document name and window title as well, and the dialog keeps its
        ' defaults.
        Try
            'set initial zoom
            UltraPrintPreviewDialog1.PreviewSettings.Zoom = Integer.Parse(cboZoomFactor.Text) * 0.01
            ' used for 'remember settings' - no effect if not set 
            UltraPrintPreviewDialog1.Document.DocumentName = txtPreviewWindowTitle.Text

            'set form title
            UltraPrintPreviewDialog1.Text = txtPreviewWindowTitle.Text

        Catch
        End Try

    End Sub 'UltraPrintPreviewDialog1_Load

    Private Sub OnTextBoxTextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtMaxRows.TextChanged, txtMaxCols.TextChanged

        ' cast to the sender to  a TextBox, since this method is a handler 
        ' for the TextChanged event of two different TextBoxes
        Dim textBox As TextBox = CType(sender, TextBox)

        ' this should not happen, but let's be safe
        If textBox Is Nothing Then
            Return
        End If

        ' get card settings
        Dim band As UltraGridBand = gridPrintDemo.DisplayLayout.Bands(0)

        ' parse text as an integer
        Dim i As Integer = -1
        Try
            i = Integer.Parse(textBox.Text)
        Catch ex As Exception
        End Try

        ' set the property of the CardSettings object based
        ' on the TextBox was changed
        If i >= 0 Then
            If textBox Is txtMaxRows Then
                band.CardSettings.MaxCardAreaRows = i
            ElseIf textBox Is txtMaxCols Then
                band.CardSettings.MaxCardAreaCols = i
            End If
        End If

    End Sub 'OnTextBoxTextChanged

    Private Sub cboCardStyle_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboCardStyle.SelectedIndexChanged

        ' cast to the sender to  a ComboBox
        Dim comboBox As ComboBox = CType(sender, ComboBox)

        ' this should not happen, but let's be safe
        If comboBox Is Nothing Then
            Return
        End If

        ' get selected card view style
        Dim selectedCardViewStyle As Object = comboBox.SelectedItem

        ' get setting objects from grid
        Dim band As UltraGridBand = gridPrintDemo.DisplayLayout.Bands(0)
        Dim row As UltraGridRow = gridPrintDemo.Rows(0)

        ' A group-by first row means the grid is in group-by mode.
        If row.IsGroupByRow Then
            ' cardview cannot be displayed in group by mode (IG limitation)
            MessageBox.Show(My.Resources.Resources.frmPrintDemo_Msg_CardView_Cannot_Display)
        Else
            '  cardview cannot be used with GroupBy (IG limitation)
            checkBoxGroupByRow.Checked = False

            If Not selectedCardViewStyle Is Nothing Then
                ' Items are the string "None" or CardStyle values, as added in SetupCardView. Any
                ' other string changes nothing.
                If selectedCardViewStyle.GetType Is GetType(String) Then
                    ' we assume that string values found are meant to disable card view
                    Dim cboItem As String = CStr(selectedCardViewStyle)
                    Select Case cboItem
                        Case "None"
                            'disable card view in grid
                            band.CardView = False
                    End Select
                ElseIf selectedCardViewStyle.GetType Is GetType(CardStyle) Then
                    ' card view is enabled in grid
                    band.CardView = True
                    ' card style has been selected set it to band
                    Dim cardViewMode As CardStyle = CType(CInt(selectedCardViewStyle), CardStyle)
                    band.CardSettings.Style = cardViewMode
                End If
            End If
        End If

    End Sub 'cboCardStyle_SelectedIndexChanged

    Private Sub checkBoxPageBreak_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxPageBreak.CheckedChanged

        If checkBoxPageBreak.Checked Then

            ' loop through the rows simulating Groups
            For Each row As UltraGridRow In Me.gridPrintDemo.Rows
                ' if the row is a top level GroupByRow
                ' mark it to start a new printed page
                If row.IsGroupByRow AndAlso row.ParentRow Is Nothing Then
                    ' Only top-level group rows start a page. Expanding them makes their child
                    ' rows print on that page. Unchecking the box does not clear these flags.
                    row.StartsNewPrintedPage = True
                    row.ExpandAll()
                End If
            Next row

        End If

    End Sub 'checkBoxPageBreak_CheckedChanged

    Private Sub checkBoxGroupByRow_BeforeCheckStateChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles checkBoxGroupByRow.BeforeCheckStateChanged

        If gridPrintDemo.DisplayLayout.Bands(0).CardView Then
            MessageBox.Show(String.Format(My.Resources.Resources.frmPrintDemo_Msg_CardView_Disable))
            ' Group-by cannot be switched on while card view is active. Choosing a card style
            ' unchecks group-by the other way round.
            e.Cancel = True
        End If

    End Sub 'checkBoxGroupByRow_BeforeCheckStateChanged

    Private Sub checkBoxGroupByRow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxGroupByRow.CheckedChanged

        ' set the grid to display Group By rows
        gridPrintDemo.DisplayLayout.ViewStyleBand = If(checkBoxGroupByRow.Checked, ViewStyleBand.OutlookGroupBy, ViewStyleBand.Vertical)

    End Sub 'checkBoxGroupByRow_CheckedChanged

    Private Sub gridPrintDemo_InitializeGroupByRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeGroupByRowEventArgs) Handles gridPrintDemo.InitializeGroupByRow

        ' Every top-level group row gets a page break and is expanded as it is created, whatever
        ' the state of checkBoxPageBreak.
        If CType(e.Row, UltraGridRow).ParentRow Is Nothing Then
            CType(e.Row, UltraGridRow).StartsNewPrintedPage = True
            CType(e.Row, UltraGridRow).ExpandAll()
        End If

    End Sub 'gridPrintDemo_InitializeGroupByRow

#End Region ' Methods

#Region "Methods - Helper"

    Private Sub PopulateZoomCombo()

        cboZoomFactor.Items.Clear()
        cboZoomFactor.Items.Add("10")
        cboZoomFactor.Items.Add("25")
        cboZoomFactor.Items.Add("50")
        cboZoomFactor.Items.Add("75")
        cboZoomFactor.Items.Add("100")
        cboZoomFactor.Items.Add("150")
        cboZoomFactor.Items.Add("200")
        ' Index 4 is "100", a zoom of 1.0.
        cboZoomFactor.SelectedIndex = 4

    End Sub 'PopulateZoomCombo

    Private Sub SetupCardView()

        ' allow cardview printing by default
        gridPrintDemo.DisplayLayout.AllowCardPrinting = AllowCardPrinting.RootBandOnly

        ' setup card view options
        cboCardStyle.Items.Clear()
        cboCardStyle.Items.Add("None")
        cboCardStyle.Items.Add(CardStyle.Compressed)
        cboCardStyle.Items.Add(CardStyle.StandardLabels)
        cboCardStyle.Items.Add(CardStyle.MergedLabels)
        cboCardStyle.Items.Add(CardStyle.VariableHeight)
        ' Index 0 is "None". Selecting it fires SelectedIndexChanged, which turns card view off
        ' and unchecks group-by.
        cboCardStyle.SelectedIndex = 0

        ' set maxrows and maxcols
        txtMaxRows.Text = gridPrintDemo.DisplayLayout.Bands(0).CardSettings.MaxCardAreaRows.ToString
        txtMaxCols.Text = gridPrintDemo.DisplayLayout.Bands(0).CardSettings.MaxCardAreaCols.ToString

    End Sub 'SetupCardView

#End Region ' Methods - Helper

End Class 'frmPrintDemo
End Namespace
