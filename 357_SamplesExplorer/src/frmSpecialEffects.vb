' Demonstrates alpha-blended appearances in an UltraGrid bound to customer, invoice and detail
' data: translucent rows and cells over a tiled background, a fade when a row is expanded, and a
' blinking or pulsing active cell. The combo box chooses the cell effect and switches Timer1 on or
' off, and each tick then changes the active cell's appearance. Leaving a cell or choosing None
' restores the standard alpha level. The blink counter and pulse direction fields are shared
' across ticks, and ISamplesBase members let the samples host show, hide and describe the form,
' with a user close turned into hiding.
Option Strict On
Option Explicit On

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Namespace SamplesExplorer
Public Class frmSpecialEffects
    Implements ISamplesBase


    ''' <summary>
    ''' Default alpha for cells, rows and headers, out of 255; the active cell is put back to this
    ''' value when an effect stops.
    ''' </summary>
    Const ALPHA_LEVEL As Integer = 192
    ''' <summary>
    ''' Counts timer ticks between blink toggles.
    ''' </summary>
    Dim m_blinkCounter As Integer = 0
    ''' <summary>
    ''' Current pulse direction, flipped each time the alpha level reaches a bound.
    ''' </summary>
    Dim m_pulseBrighter As Boolean = True
    ''' <summary>
    ''' Guards Load so that its set-up runs only once per instance.
    ''' </summary>
    Dim m_frmLoaded As Boolean = False

    Private Sub frmSpecialEffects_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If m_frmLoaded = False Then
            Me.gridSpecialEffects.Text = ""
            Dim oInvoice As New InvoiceData("")
            ' Customers_Invoice_Detail supplies the three bands whose ID columns InitializeLayout
            ' hides.
            Dim Inv As DataSet = oInvoice.Customers_Invoice_Detail
            Me.gridSpecialEffects.DataSource = Inv

            Me.gridSpecialEffects.AlphaBlendMode = AlphaBlendMode.Standard

            Me.cboCellEffect.Items.Add("None")
            Me.cboCellEffect.Items.Add("Blinking")
            Me.cboCellEffect.Items.Add("Pulsing")
            ' Selecting index 0 raises SelectedIndexChanged with None, which keeps Timer1
            ' disabled.
            cboCellEffect.SelectedIndex = 0
            Timer1.Enabled = False
            ' With 100 ms ticks, pulsing moves on every tick and blinking toggles on every third
            ' tick.
            Timer1.Interval = 100

            ' Starts with the first row's FirstName cell active so that an effect has a target,
            ' which needs at least one row.
            gridSpecialEffects.ActiveCell = gridSpecialEffects.GetRow(ChildRow.First).Cells("FirstName")
            m_frmLoaded = True
        End If

    End Sub

    Private Sub gridSpecialEffects_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridSpecialEffects.InitializeLayout
        ' Hide the ID columns.
        e.Layout.Bands(0).Columns("CustomerID").Hidden = True
        e.Layout.Bands(1).Columns("InvoiceID").Hidden = True
        e.Layout.Bands(1).Columns("CustomerID").Hidden = True
        e.Layout.Bands(2).Columns("DetailID").Hidden = True
        e.Layout.Bands(2).Columns("InvoiceID").Hidden = True
        e.Layout.Bands(2).Columns("ProductID").Hidden = True

        ' We will want the description to show up first.
        e.Layout.Bands(2).Columns("Description").Header.VisiblePosition = 0

        With e.Layout.Override
            ' Rows, cells and headers draw at ALPHA_LEVEL so the background shows through them,
            ' while the active row and cell stay opaque to stand out.
            .CellAppearance.BackColorAlpha = Alpha.UseAlphaLevel
            .CellAppearance.AlphaLevel = ALPHA_LEVEL
            .HeaderAppearance.AlphaLevel = ALPHA_LEVEL
            .HeaderAppearance.BackColorAlpha = Alpha.UseAlphaLevel
            .CellSpacing = 5
            .CellPadding = 3
            .RowAppearance.BackColor = Color.BlanchedAlmond
            .CellAppearance.BackColor = Color.White
            .BorderStyleCell = UIElementBorderStyle.None
            .BorderStyleRow = UIElementBorderStyle.None
            .RowAppearance.AlphaLevel = ALPHA_LEVEL
            .RowAppearance.BackColorAlpha = Alpha.UseAlphaLevel
            .CellAppearance.AlphaLevel = ALPHA_LEVEL
            .CellAppearance.BackColorAlpha = Alpha.UseAlphaLevel
            .ActiveRowAppearance.BackColorAlpha = Alpha.Opaque
            .ActiveCellAppearance.BackColorAlpha = Alpha.Opaque
        End With

        ' Fix the data in the price columns.
        FormatCurrencyColumns()

        ' Set the background image.
        Dim strGraphicsPath As String = clsSamplesPath.GraphicsPath

        With Me.gridSpecialEffects.DisplayLayout.Appearance
            ' The image is read from disk each time the layout is initialized, and FromFile throws
            ' if the file is missing.
            .ImageBackground = Image.FromFile(strGraphicsPath + "/Backgrounds/TiledCircles.bmp")
            .ImageBackgroundOrigin = ImageBackgroundOrigin.Container
            .ImageBackgroundStyle = ImageBackgroundStyle.Centered
        End With

        ' Turn on pseudo transparency (for BackColorAlpha).
        Me.gridSpecialEffects.AlphaBlendMode = AlphaBlendMode.Standard

        ' Select the entire cell when the user clicks it
        Me.gridSpecialEffects.DisplayLayout.Override.CellClickAction = CellClickAction.CellSelect
    End Sub

    Private Sub FormatCurrencyColumns()
        ' We want to right align the data in the unit price
        ' and extended price columns, which have Decimal as their type.
        For Each band As UltraGridBand In gridSpecialEffects.DisplayLayout.Bands

            For Each column As UltraGridColumn In band.Columns
                ' Columns in every band are matched by their full type name, so only Decimal
                ' columns are right-aligned and formatted; for example, 1234.5 shows as $1,234.50.
                If column.DataType.ToString = "System.Decimal" Then
                    column.CellAppearance.TextHAlign = HAlign.Right
                    column.Format = "$#,###,###.00"
                End If
            Next
        Next
    End Sub

    Private Sub gridSpecialEffects_AfterRowExpanded(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles gridSpecialEffects.AfterRowExpanded
        ' With the check box cleared, expanding a row leaves the child rows at their normal alpha.
        If chkEnableExpand.Checked = False Then
            Exit Sub
        End If

        ' -Fade the detail rows in
        Dim alphaLevel As Integer = 10
        ' Raises the children's alpha from 10 to 250 in steps of 10 (25 redraws), then lowers it
        ' from 250 down to 190 (7 redraws), ending near ALPHA_LEVEL.
        Do
            SetAlphaLevelForAllChildRows(e.Row, alphaLevel)
            alphaLevel = alphaLevel + 10
        Loop Until alphaLevel > 250

        ' -Now bring the detail rows back down toward the default level
        alphaLevel = 250
        Do
            SetAlphaLevelForAllChildRows(e.Row, alphaLevel)
            alphaLevel = alphaLevel - 10
        Loop Until alphaLevel < 190
    End Sub

    Private Sub SetAlphaLevelForAllChildRows(ByVal oRow As UltraGridRow, ByVal level As Integer)
        ' Don't allow level to go over 255, the highest alpha value.
        If level > 255 Then
            Exit Sub
        End If

        If oRow.HasChild = False Then
            Exit Sub
        End If

        ' Walks from the first child row through its next siblings, so only that level of children
        ' changes and their own descendants do not.
        oRow = oRow.GetChild(ChildRow.First)
        Do While oRow IsNot Nothing
            With oRow.Appearance
                .AlphaLevel = CShort(level)
                .BackColorAlpha = Alpha.UseAlphaLevel
                .BorderAlpha = Alpha.UseAlphaLevel
                .ForegroundAlpha = Alpha.UseAlphaLevel
                .ImageAlpha = Alpha.UseAlphaLevel
                .ImageBackgroundAlpha = Alpha.UseAlphaLevel
            End With
            oRow = oRow.GetSibling(SiblingRow.Next)
        Loop

        ' Update repaints at once, so each step of the fade loop is visible before the next one
        ' begins.
        Me.gridSpecialEffects.Update()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' With no active cell there is nothing to animate, so the tick does nothing.
        If gridSpecialEffects.ActiveCell Is Nothing Then
            Exit Sub
        End If

        If cboCellEffect.Text = "Pulsing" Then

            ' Some thought was put into the pulsing to give it
            ' a smoother effect.  Can be slow on some systems.
            If gridSpecialEffects.ActiveCell.Appearance.AlphaLevel >= 240 Then
                gridSpecialEffects.ActiveCell.Appearance.AlphaLevel = 240 - 20
                m_pulseBrighter = Not (m_pulseBrighter)
            ElseIf gridSpecialEffects.ActiveCell.Appearance.AlphaLevel <= 20 Then
                gridSpecialEffects.ActiveCell.Appearance.AlphaLevel = 20 + 20
                m_pulseBrighter = Not (m_pulseBrighter)
            Else
                If (m_pulseBrighter = True) Then
                    gridSpecialEffects.ActiveCell.Appearance.AlphaLevel += CShort(20)
                    gridSpecialEffects.Refresh()
                Else
                    gridSpecialEffects.ActiveCell.Appearance.AlphaLevel -= CShort(20)
                    gridSpecialEffects.Refresh()
                End If
            End If
        End If

        If cboCellEffect.Text = "Blinking" Then
            ' The first two ticks only count; the third toggles the cell and resets the counter,
            ' so at 100 ms the cell changes every 300 ms.
            If m_blinkCounter < 2 Then
                m_blinkCounter += 1
                Exit Sub
            End If

            If m_blinkCounter >= 2 Then
                ' Some thought was put into the code to make it
                ' more reliable
                If gridSpecialEffects.ActiveCell.Appearance.ForegroundAlpha = Alpha.Opaque Then
                    gridSpecialEffects.ActiveCell.Appearance.ForegroundAlpha = Alpha.Transparent
                    gridSpecialEffects.ActiveCell.Appearance.BackColorAlpha = Alpha.Transparent
                    gridSpecialEffects.Refresh()
                Else
                    gridSpecialEffects.ActiveCell.Appearance.ForegroundAlpha = Alpha.Opaque
                    gridSpecialEffects.ActiveCell.Appearance.BackColorAlpha = Alpha.Opaque
                    gridSpecialEffects.Refresh()
                End If
                m_blinkCounter = 0

            End If
        End If
    End Sub

    Private Sub cboCellEffect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCellEffect.SelectedIndexChanged
        ' None stops the timer and puts the active cell back to the grid's default alpha settings.
        If cboCellEffect.Text = "None" Then
            Timer1.Enabled = False
            If gridSpecialEffects.ActiveCell IsNot Nothing Then
                gridSpecialEffects.ActiveCell.Appearance.AlphaLevel = ALPHA_LEVEL
                gridSpecialEffects.ActiveCell.Appearance.BackColorAlpha = Alpha.UseAlphaLevel
                gridSpecialEffects.ActiveCell.Appearance.ForegroundAlpha = Alpha.UseAlphaLevel
                gridSpecialEffects.Refresh()
            End If
            Exit Sub
        End If

        ' Falls back to the first row's FirstName cell so that the timer has a cell to animate.
        If gridSpecialEffects.ActiveCell Is Nothing Then
            gridSpecialEffects.ActiveCell = gridSpecialEffects.GetRow(ChildRow.First).Cells("FirstName")
        End If
        ' --Set the AlphaLevel to the lowest possible (20 is a good number)
        gridSpecialEffects.ActiveCell.Appearance.AlphaLevel = CShort(20)
        ' Foreground and back color now both follow AlphaLevel, which pulsing changes; blinking
        ' instead switches these two settings between Opaque and Transparent.
        gridSpecialEffects.ActiveCell.Appearance.ForegroundAlpha = Alpha.UseAlphaLevel
        gridSpecialEffects.ActiveCell.Appearance.BackColorAlpha = Alpha.UseAlphaLevel
        Timer1.Enabled = True
    End Sub

    Private Sub gridSpecialEffects_BeforeCellDeactivate(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles gridSpecialEffects.BeforeCellDeactivate

        ' Turn off the animation on the active cell before deactivating it.
        If Not gridSpecialEffects.ActiveCell Is Nothing Then
            ' Resetting here, before activation moves, keeps the effect from staying on the old
            ' cell; later ticks then act on whichever cell becomes active.
            gridSpecialEffects.ActiveCell.Appearance.AlphaLevel = ALPHA_LEVEL
            gridSpecialEffects.ActiveCell.Appearance.BackColorAlpha = Alpha.UseAlphaLevel
            gridSpecialEffects.ActiveCell.Appearance.ForegroundAlpha = Alpha.UseAlphaLevel
        End If

    End Sub

    Private Sub frmSpecialEffects_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' A close that the user started, or one reported without a close reason, is cancelled and
        ' the form is hidden for reuse; other reasons let it close.
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        e.Cancel = True
        HideMe()
    End Sub

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        If Not (owner Is Nothing) Then Me.Owner = owner
        Me.Show()
        ' Pressing Esc now triggers btnTitle.
        Me.CancelButton = btnTitle
        Me.MaximizeBox = True
    End Sub

    Public ReadOnly Property Description() As String
        Get
            ' Unlike SampleName, the description comes from the project resources rather than from
            ' a control.
            Return (My.Resources.frmSpecialEffects_Description)
        End Get
    End Property

    Public ReadOnly Property SampleName() As String
        Get
            Return (btnTitle.Text)
        End Get
    End Property

    Public ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            Dim strPictureFile As String = "\Previews\specialeffects.png"
            Dim strGraphicsPath As String = clsSamplesPath.GraphicsPath + strPictureFile
            ' A new Image is loaded on each read, and FromFile throws if the file is missing.
            Return Image.FromFile(strGraphicsPath)
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return (Constants_SampleType.SampleType_Extensibility)
        End Get
    End Property

End Class
End Namespace
