' Provides a user control that edits a PrinterSettings and PageSettings pair, creating either one
' on first access and keeping the two linked. RefreshUI rebuilds the paper size tree, resolution
' tree and paper source combo from the printer settings through InitializeUI, then selects the
' entries that match the page settings through InitializeSelection; the lists must exist before
' they can be searched, so that order is required. While isInitializing is True the change
' handlers leave PageSettings alone, so filling the controls does not write values back.
' Otherwise, each user change is stored in PageSettings, and picOrientation is repainted as a
' scaled page preview with its margins.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree
Partial Public Class PrinterSettingsControl
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Backing field for PrinterSettings; it stays Nothing until the getter or a setter fills it.
    ''' </summary>
    Private _printerSettings As PrinterSettings
    ''' <summary>
    ''' Backing field for PageSettings; it is linked to _printerSettings by both property setters.
    ''' </summary>
    Private _pageSettings As PageSettings
    Public Sub New()
        InitializeComponent()
        ' Turns on double-buffered, all-in-WM_PAINT drawing and allows a transparent BackColor for
        ' the control.
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.DoubleBuffer, True)
    End Sub

    ''' <summary>
    ''' Hidden keeps the Windows Forms designer from writing this value into generated code.
    ''' </summary>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property PrinterSettings() As PrinterSettings
        Get
            ' The getter creates a default PrinterSettings when none is set, so it never returns
            ' Nothing.
            If (_printerSettings Is Nothing) Then _printerSettings = New PrinterSettings()
            Return _printerSettings
        End Get
        Set(value As PrinterSettings)
            _printerSettings = value
            If (_pageSettings IsNot Nothing) Then
                ' Existing page settings are pointed at the new printer; otherwise the printer's
                ' DefaultPageSettings are adopted, and the getter supplies a fresh PrinterSettings
                ' if value was Nothing.
                _pageSettings.PrinterSettings = value
            Else
                _pageSettings = Me.PrinterSettings.DefaultPageSettings
            End If

            ' Every assignment rebuilds and reselects the controls against the new printer.
            Me.RefreshUI()
        End Set
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property PageSettings() As PageSettings
        Get
            If (_pageSettings Is Nothing) Then
                ' Built against Me.PrinterSettings, which may itself be created here on first use.
                _pageSettings = New PageSettings(Me.PrinterSettings)
            End If
            Return _pageSettings
        End Get
        Set(value As PageSettings)
            _pageSettings = value
            ' Clearing goes through the PrinterSettings setter with _pageSettings already Nothing,
            ' so both objects are reset to defaults and RefreshUI runs twice, once there and once
            ' below.
            If (value Is Nothing) Then
                Me.PrinterSettings = Nothing
            Else
                ' Because _pageSettings is already set, the PrinterSettings setter just hands
                ' value.PrinterSettings back to this same object.
                Me.PrinterSettings = value.PrinterSettings
            End If
            Me.RefreshUI()
        End Set
    End Property

    Private Sub RefreshUI()
        ' Skipped in the designer, where querying printer settings and filling lists is not
        ' wanted.
        If (Not Me.DesignMode) Then
            'to prevent double initialization
            Me.InitializeUI(Me.PrinterSettings)
            Me.InitializeSelection(Me.PageSettings)
        End If
    End Sub

    ' initializes tree and controls to reflect run-time printerSettings and pageSettings
    Private Sub InitializeSelection(currentPageSettings As PageSettings)
        ' Selecting nodes and setting values below raises the change handlers, which check this
        ' flag before writing to PageSettings.
        Me.isInitializing = True 'prevent control events

        InitializeTree(trePaperType, currentPageSettings.PaperSize)
        InitializeCombo(cboPaperSource, currentPageSettings.PaperSource)
        InitializeTree(trePrinterResolutions, currentPageSettings.PrinterResolution)
        chkColor.Checked = currentPageSettings.Color
        optOrientation.Value = currentPageSettings.Landscape
        ' Margins are held in hundredths of an inch and shown in inches, so a margin of 100
        ' displays as 1.
        mskMarginsBottom.Value = Convert.ToDouble(Decimal.Divide(currentPageSettings.Margins.Bottom, 100))
        mskMarginsTop.Value = Convert.ToDouble(Decimal.Divide(currentPageSettings.Margins.Top, 100))
        mskMarginsLeft.Value = Convert.ToDouble(Decimal.Divide(currentPageSettings.Margins.Left, 100))
        mskMarginsRight.Value = Convert.ToDouble(Decimal.Divide(currentPageSettings.Margins.Right, 100))

        Me.isInitializing = False
    End Sub

    ' checks these objects have the same property settings
    Private Function IsSameObject(printObject1 As Object, printObject2 As Object) As Boolean
        ' Same reference, including both Nothing, counts as a match without comparing fields.
        If (printObject1 Is printObject2) Then
            Return True
        ElseIf printObject1 Is Nothing Or printObject2 Is Nothing Then
            Return False
        ElseIf Not printObject1.[GetType]() Is printObject2.[GetType]() Then
            Return False
        End If

        ' Paper sizes are matched by value, so a node tag matches even when it is a different
        ' instance with the same fields.
        If TypeOf printObject1 Is PaperSize Then
            Dim paper1 As PaperSize = CType(printObject1, PaperSize)
            Dim paper2 As PaperSize = CType(printObject2, PaperSize)
            Return (paper1.Kind = paper2.Kind) AndAlso (paper1.Height = paper2.Height) AndAlso (paper1.Width = paper2.Width) AndAlso (paper1.PaperName = paper2.PaperName)

        ElseIf TypeOf printObject1 Is PaperSource Then
            Dim source1 As PaperSource = CType(printObject1, PaperSource)
            Dim source2 As PaperSource = CType(printObject2, PaperSource)
            Return (source1.Kind = source2.Kind) AndAlso (source1.SourceName = source2.SourceName)

        ElseIf TypeOf printObject1 Is PrinterResolution Then
            Dim res1 As PrinterResolution = CType(printObject1, PrinterResolution)
            Dim res2 As PrinterResolution = CType(printObject2, PrinterResolution)
            Return (res1.Kind = res2.Kind) AndAlso (res1.X = res2.X) AndAlso (res1.Y = res2.Y)
        End If

        ' Any type not handled above is treated as no match, even if the two objects are equal.
        Return False
    End Function

    ' selects the item in the list with the given data value OR deselects everything if none found
    Private Sub InitializeCombo(cbo As UltraComboEditor, dataValue As Object)
        ' Clearing first means that if no item matches, nothing is left selected.
        cbo.SelectedIndex = -1

        ' The first matching item wins, and the loop stops there.
        For Each item As ValueListItem In cbo.Items
            If Me.IsSameObject(item.DataValue, dataValue) Then
                cbo.SelectedItem = item
                Return
            End If
        Next item
    End Sub

    ' selects the tree item with the given tag OR deselects if none found
    Private Sub InitializeTree(tree As UltraTree, tagValue As Object)
        ' Only top-level nodes are searched, which matches how InitializeUI adds them.
        tree.SelectedNodes.Clear()

        For Each node As UltraTreeNode In tree.Nodes
            If Me.IsSameObject(node.Tag, tagValue) Then
                node.Selected = True
                Return
            End If
        Next node
    End Sub

    ''' <summary>
    ''' True inside InitializeSelection and while the paper source list is cleared.
    ''' </summary>
    Private isInitializing As Boolean = False
    ' initializes combo/tree list items for printersettings
    Private Sub InitializeUI(currentPrinterSettings As PrinterSettings)
        ' -------------------------------------------------
        ' reset UI
        ' -------------------------------------------------
        trePaperType.Nodes.Clear()

        ' -------------------------------------------------
        ' add PaperSize items
        ' -------------------------------------------------
        For Each paper As PaperSize In currentPrinterSettings.PaperSizes
            ' The node text is the paper name and its Tag carries the PaperSize, which the
            ' matching logic and the select handler read back.
            Dim node As New UltraTreeNode(Nothing, paper.PaperName)
            node.Tag = paper
            trePaperType.Nodes.Add(node)
        Next paper

        ' -------------------------------------------------
        ' add PrinterResolution items
        ' -------------------------------------------------
        trePrinterResolutions.Nodes.Clear()

        For Each res As PrinterResolution In currentPrinterSettings.PrinterResolutions
            Dim nodeText As String
            ' Resolutions with a non-negative X show their size, for example "Custom (600x600)";
            ' others show only their kind name.
            If (res.X >= 0) Then
                nodeText = String.Format("{0} ({1}x{2})", res.Kind, res.X, res.Y)
            Else
                nodeText = res.Kind.ToString()
            End If
            Dim node As New UltraTreeNode(Nothing, nodeText)
            node.Tag = res
            trePrinterResolutions.Nodes.Add(node)
        Next res

        ' The color check box can be changed only when the printer reports color support.
        chkColor.Enabled = currentPrinterSettings.SupportsColor

        ' -------------------------------------------------
        ' add PaperSource items
        ' -------------------------------------------------
        Me.isInitializing = True
        ' Clearing the items can raise ValueChanged, and the flag keeps that from storing Nothing
        ' as the paper source.
        cboPaperSource.Items.Clear()
        Me.isInitializing = False
        ' Each item's data value is the PaperSource, which InitializeCombo and
        ' cboPaperSource_ValueChanged rely on.
        For Each source As PaperSource In currentPrinterSettings.PaperSources
            cboPaperSource.Items.Add(source, source.SourceName)
        Next source

    End Sub

    Private Sub PrinterSettingsControl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If (Not Me.DesignMode) Then
            ' DropDownList restricts the combo to the listed sources, so Value is always a
            ' PaperSource or Nothing.
            cboPaperSource.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList

            trePaperType.Override.SelectionType = UltraWinTree.SelectType.Single
            trePrinterResolutions.Override.SelectionType = UltraWinTree.SelectType.Single
            trePaperType.ShowRootLines = False
            trePrinterResolutions.ShowRootLines = False
            trePaperType.BackColor = SystemColors.Window
            trePrinterResolutions.BackColor = SystemColors.Window
            trePaperType.HideSelection = False
            trePrinterResolutions.HideSelection = False

            ' Fills the controls once the control loads, outside design mode.
            Me.RefreshUI()
        End If
    End Sub

    Private Sub trePaperType_AfterSelect(sender As Object, e As UltraWinTree.SelectEventArgs) Handles trePaperType.AfterSelect
        Dim selectedNode As UltraTreeNode = Nothing
        ' An empty selection leaves selectedNode as Nothing, which clears the dimension captions.
        If e.NewSelections.Count > 0 Then
            selectedNode = e.NewSelections(0)
        End If
        Dim selectedPaperSize As PaperSize = Nothing
        If selectedNode IsNot Nothing Then
            selectedPaperSize = CType(selectedNode.Tag, PaperSize)
        End If

        If selectedPaperSize Is Nothing Then
            txtDimensionsWidth.Text = String.Empty
            txtDimensionsHeight.Text = String.Empty
        Else
            Dim paperWidth As Double = selectedPaperSize.Width
            Dim paperHeight As Double = selectedPaperSize.Height


            ' convert 100ths of inches to inches for the caption
            paperWidth /= 100
            paperHeight /= 100

            ' A Letter size of 850 by 1100 becomes "8.50"" by "11.00"", with the inch mark
            ' appended after culture-formatted N2.
            txtDimensionsWidth.Text = String.Format("{0:N2}""", paperWidth)
            txtDimensionsHeight.Text = String.Format("{0:N2}""", paperHeight)

        End If
        ' During initialization only the captions change, and the stored paper size is left as it
        ' is.
        If (Not Me.isInitializing) Then
            Me.PageSettings.PaperSize = selectedPaperSize
        End If
        ' The preview depends on the selected paper size, so it is redrawn on every selection.
        picOrientation.Invalidate()
    End Sub

    Private Sub cboPaperSource_ValueChanged(sender As Object, e As EventArgs) Handles cboPaperSource.ValueChanged
        If (Not Me.isInitializing) Then
            ' Value is the selected item's data value, the PaperSource added in InitializeUI.
            Me.PageSettings.PaperSource = CType(cboPaperSource.Value, PaperSource)
        End If
    End Sub

    Private Sub chkColor_CheckedChanged(sender As Object, e As EventArgs) Handles chkColor.CheckedChanged
        If (Not Me.isInitializing) Then
            Me.PageSettings.Color = chkColor.Checked
        End If
    End Sub

    Private Sub trePrinterResolutions_AfterSelect(sender As Object, e As UltraWinTree.SelectEventArgs) Handles trePrinterResolutions.AfterSelect
        Dim selectedNode As UltraTreeNode = Nothing
        If e.NewSelections.Count > 0 Then
            selectedNode = e.NewSelections(0)
        End If
        Dim resolution As PrinterResolution = Nothing
        If selectedNode IsNot Nothing Then
            resolution = CType(selectedNode.Tag, PrinterResolution)
        End If

        If (Not Me.isInitializing) Then
            Me.PageSettings.PrinterResolution = resolution
        End If
    End Sub

    Private Sub optOrientation_ValueChanged(sender As Object, e As EventArgs) Handles optOrientation.ValueChanged
        If (Not Me.isInitializing) Then
            ' The option set's value is a Boolean, with True meaning landscape.
            Me.PageSettings.Landscape = CType(optOrientation.Value, Boolean)
        End If
        picOrientation.Invalidate()
    End Sub

    ''' <summary>
    ''' Using Validated means the margin is stored only after the editor loses focus and validates.
    ''' </summary>
    Private Sub mskMarginsTop_Validated(sender As Object, e As EventArgs) Handles mskMarginsTop.Validated
        Dim mask As UltraWinMaskedEdit.UltraMaskedEdit = CType(sender, UltraWinMaskedEdit.UltraMaskedEdit)

        If (Not Me.isInitializing) Then
            ' Inches are converted back to hundredths and rounded to an Integer, so 0.75 becomes
            ' 75.
            Me.PageSettings.Margins.Top = CInt(CDbl(mask.Value) * 100)
        End If
        picOrientation.Invalidate()
    End Sub

    Private Sub mskMarginsLeft_Validated(sender As Object, e As EventArgs) Handles mskMarginsLeft.Validated
        Dim mask As UltraWinMaskedEdit.UltraMaskedEdit = CType(sender, UltraWinMaskedEdit.UltraMaskedEdit)

        If (Not Me.isInitializing) Then
            Me.PageSettings.Margins.Left = CInt(CDbl(mask.Value) * 100)
        End If
        picOrientation.Invalidate()
    End Sub

    Private Sub mskMarginsBottom_Validated(sender As Object, e As EventArgs) Handles mskMarginsBottom.Validated
        Dim mask As UltraWinMaskedEdit.UltraMaskedEdit = CType(sender, UltraWinMaskedEdit.UltraMaskedEdit)

        If (Not Me.isInitializing) Then
            ' The Bottom and Right handlers perform the same inches-to-hundredths conversion as
            ' the Top and Left handlers.
            Me.PageSettings.Margins.Bottom = CInt(CDbl(mask.Value * 100))
        End If
        picOrientation.Invalidate()
    End Sub

    Private Sub mskMarginsRight_Validated(sender As Object, e As EventArgs) Handles mskMarginsRight.Validated
        Dim mask As UltraWinMaskedEdit.UltraMaskedEdit = CType(sender, UltraWinMaskedEdit.UltraMaskedEdit)

        If (Not Me.isInitializing) Then
            Me.PageSettings.Margins.Right = CInt(CDbl(mask.Value * 100))
        End If
        picOrientation.Invalidate()
    End Sub

    Private Sub picOrientation_Paint(sender As Object, e As PaintEventArgs) Handles picOrientation.Paint
        Dim selectedNode As UltraTreeNode = Nothing
        ' The preview uses the highlighted tree node rather than PageSettings.PaperSize, so it
        ' follows the selection even during initialization.
        If trePaperType.SelectedNodes.Count > 0 Then
            selectedNode = trePaperType.SelectedNodes(0)
        End If
        Dim selectedPaperSize As PaperSize = Nothing
        If selectedNode IsNot Nothing Then
            selectedPaperSize = CType(selectedNode.Tag, PaperSize)
        End If

        If (selectedPaperSize Is Nothing) Then
            Return
        End If

        Dim r As New Rectangle(picOrientation.DisplayRectangle.Location, picOrientation.DisplayRectangle.Size)
        ' Leaves a 4-pixel border inside the picture box on every side.
        r.Inflate(-4, -4)


        ' Scaling both sides by the longer paper side keeps the aspect ratio; Letter portrait in a
        ' 200 by 200 area gives 850/1100*200 ≈ 155 by 200 pixels.
        Dim maxSize As Integer = Math.Max(selectedPaperSize.Width, selectedPaperSize.Height)


        Dim isLandscape As Boolean = PageSettings.Landscape

        ' Landscape swaps width and height before scaling.
        Dim rotatedWidth As Integer = CInt(IIf(isLandscape, selectedPaperSize.Height, selectedPaperSize.Width))
        Dim rotatedHeight As Integer = CInt(IIf(isLandscape, selectedPaperSize.Width, selectedPaperSize.Height))

        ' Relative to R
        Dim pageWidth As Integer = Convert.ToInt32(Decimal.Multiply(Decimal.Divide(rotatedWidth, maxSize), r.Width))
        Dim pageHeight As Integer = Convert.ToInt32(Decimal.Multiply(Decimal.Divide(rotatedHeight, maxSize), r.Height))
        Dim rPage As New Rectangle(0, 0, pageWidth, pageHeight)

        ' Centers the page rectangle horizontally and vertically in the padded area.
        DrawUtility.AdjustHAlign(HAlign.Center, rPage, r)
        DrawUtility.AdjustVAlign(VAlign.Middle, rPage, r)

        ' draw the page
        e.Graphics.FillRectangle(SystemBrushes.Window, rPage)
        e.Graphics.DrawRectangle(SystemPens.WindowFrame, rPage)

        'Margins
        Dim marginsLeft As Integer = Convert.ToInt32(Decimal.Multiply(Decimal.Divide(PageSettings.Margins.Left, maxSize), r.Width))
        Dim marginsRight As Integer = Convert.ToInt32(Decimal.Multiply(Decimal.Divide(PageSettings.Margins.Right, maxSize), r.Width))
        Dim marginsTop As Integer = Convert.ToInt32(Decimal.Multiply(Decimal.Divide(PageSettings.Margins.Top, maxSize), r.Height))
        Dim marginsBottom As Integer = Convert.ToInt32(Decimal.Multiply(Decimal.Divide(PageSettings.Margins.Bottom, maxSize), r.Height))


        ' Margins use the same scale factor as the page, so a 100 margin on Letter in a 200-pixel
        ' area becomes about 18 pixels.
        Dim rImageable As Rectangle = rPage
        rImageable.X += marginsLeft
        rImageable.Width -= (marginsLeft + marginsRight)
        rImageable.Y += marginsTop
        rImageable.Height -= (marginsTop + marginsBottom)

        ' If the margins use up the whole page, no printable-area rectangle is drawn.
        If rImageable.Width > 0 AndAlso rImageable.Height > 0 Then
            ControlPaint.DrawFocusRectangle(e.Graphics, rImageable, SystemColors.WindowFrame, SystemColors.Window)
        End If
    End Sub
End Class
