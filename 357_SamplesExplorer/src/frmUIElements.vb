' A sample form that shows hierarchical invoice data in an UltraGrid and, as the mouse moves over
' the grid, reports on the Infragistics UI element under the pointer. It lists that element's
' properties in a list view, shows its chain of parent elements in a text box, and highlights the
' cell, header, auto-preview, row selector or row that owns it. The load handler creates the
' fourteen list rows by index, and DisplayUIElementProperties writes to those same indexes, so the
' two must stay in step. Entering an element highlights it. Leaving restores colours from the
' layout's Override appearances and then highlights the parent. A checkbox turns alpha blending
' with a background image on and off, and a user close only hides the form.
Imports System.Windows.Forms
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace SamplesExplorer
''' <summary>
''' Implements ISamplesBase so a host can show and hide the sample and read its description, name,
''' preview picture and sample type.
''' </summary>
Public Class frmUIElements
    Implements ISamplesBase

#Region "Member Variables.  For this: Dim X As New Y"
    ''' <summary>
    ''' These alpha levels are applied to the row, cell, header and add-new appearances in
    ''' InitializeLayout; the grid starts with AlphaBlendMode disabled, and only the checkbox turns
    ''' blending on.
    ''' </summary>
    Private Const ALPHA_LEVEL_ROW As Integer = 192
    Private Const ALPHA_LEVEL_CELL As Integer = 192
    Private Const ALPHA_LEVEL_HEADER As Integer = 192
    Private Const ALPHA_LEVEL_ADDNEW As Integer = 192

#End Region

    Private Sub frmUIElements_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Let's make the title invisible.
        gridUIElements.Text = ""

        ' Load the grid, using a file.
        gridUIElements.DataSource = New InvoiceData("").Customers_Invoice_Detail

        ' Set up the AlphaBlendMode
        gridUIElements.AlphaBlendMode = AlphaBlendMode.Disabled

        ' Expand the All the rows so that we can see all the UI elements.
        gridUIElements.GetRow(ChildRow.First).ExpandAll()

        ' Set up lvwProperties
        lvwProperties.LabelEdit = False
        ' Details view is needed for the two columns to show; column 0 holds the property name and
        ' column 1 holds its value.
        lvwProperties.View = View.Details
        lvwProperties.Columns.Add("Name", 100, HorizontalAlignment.Left) 'Not sorted here.
        lvwProperties.Columns.Add("Value", 400, HorizontalAlignment.Left)

        'Moved items from frmMain to local code.
        lvwProperties.Items.Clear()

        ' The order of these fourteen items fixes the indexes DisplayUIElementProperties writes
        ' to, e.g. "Cursor" is item 4 and "Parent" is item 11; inserting or reordering an item
        ' here shifts every value row below it.
        lvwProperties.Items.Add("Adjustable")
        lvwProperties.Items.Add("BorderSides")
        lvwProperties.Items.Add("BorderStyle")
        lvwProperties.Items.Add("ClipRect")
        lvwProperties.Items.Add("Cursor")
        lvwProperties.Items.Add("Enabled")
        lvwProperties.Items.Add("HasChildElements")
        lvwProperties.Items.Add("IsDrawing")
        lvwProperties.Items.Add("IsElementDrawn")
        lvwProperties.Items.Add("IsFullyVisible")
        lvwProperties.Items.Add("NestDepth")
        lvwProperties.Items.Add("Parent")
        lvwProperties.Items.Add("Rect")
        lvwProperties.Items.Add("RectInsideBorders")

        ' Each item gets an empty second sub-item so that SubItems(1) exists; without it, the
        ' first mouse-enter would fail with an index out of range when DisplayUIElementProperties
        ' sets the value text.
        lvwProperties.Items(0).SubItems.Add("")
        lvwProperties.Items(1).SubItems.Add("")

        lvwProperties.Items(2).SubItems.Add("")
        lvwProperties.Items(3).SubItems.Add("")
        lvwProperties.Items(4).SubItems.Add("")
        lvwProperties.Items(5).SubItems.Add("")
        lvwProperties.Items(6).SubItems.Add("")
        lvwProperties.Items(7).SubItems.Add("")
        lvwProperties.Items(8).SubItems.Add("")
        lvwProperties.Items(9).SubItems.Add("")
        lvwProperties.Items(10).SubItems.Add("")
        lvwProperties.Items(11).SubItems.Add("")
        lvwProperties.Items(12).SubItems.Add("")
        lvwProperties.Items(13).SubItems.Add("")


        'Position the grid
        PositionGrid()
    End Sub

    'Alpha Blending checkbox click event
    Private Sub chkEnableAlphaBlending_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles chkEnableAlphaBlending.CheckedChanged

        ' Enabling loads a background image and turns blending on; disabling turns blending off
        ' and frees the image, so toggling repeatedly does not pile up loaded images.
        Dim myEnableAlphaBlending As Boolean = chkEnableAlphaBlending.Checked
        Dim myAppearance As AppearanceBase = Nothing
        Dim myPath As String

        If myEnableAlphaBlending Then
            myPath = clsSamplesPath.GraphicsPath
            myAppearance = gridUIElements.DisplayLayout.Appearance
            ' Image.FromFile throws if the file is absent under GraphicsPath; every check loads a
            ' fresh image, which the unchecked branch disposes.
            myAppearance.ImageBackground = Image.FromFile(myPath + "/Backgrounds/nasa_saturn_montage.jpg")
            myAppearance.ImageBackgroundOrigin = ImageBackgroundOrigin.Container
            myAppearance.ImageBackgroundStyle = ImageBackgroundStyle.Stretched
            myAppearance = Nothing
            gridUIElements.AlphaBlendMode = AlphaBlendMode.Enabled

        Else
            gridUIElements.AlphaBlendMode = AlphaBlendMode.Disabled
            ' The old image is captured before the appearance reference is cleared so it can still
            ' be disposed once the grid no longer points at it.
            Dim oldImage As Image = gridUIElements.DisplayLayout.Appearance.ImageBackground
            gridUIElements.DisplayLayout.Appearance.ImageBackground = Nothing
            If oldImage IsNot Nothing Then
                oldImage.Dispose()
            End If
        End If

    End Sub
    'Size changed event
    Private Sub frmUIElements_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
        ' A minimized form reports a tiny Height, which would make the computed grid height
        ' negative, so layout is skipped until the window is restored.
        If WindowState = FormWindowState.Minimized Then
            Exit Sub
        End If
        PositionGrid()
    End Sub

    'General method used to position the grid
    Private Sub PositionGrid()
        With gridUIElements
            ' The grid sits one pixel below Panel1 and fills the height left after both panels,
            ' the splitter and a 30-pixel margin; e.g. Height 600, Panel1 60, Panel2 150,
            ' Splitter2 4 gives top 61 and height 600-60-150-4-30 = 356.
            .SetBounds(0, Panel1.Height + 1, Width - 12, (Height - Panel1.Height - Panel2.Height - Splitter2.Height) - 30)
        End With
    End Sub

#Region "ISamplesBase Properties.  These methods are functional and the interface is set to be Implements."

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub


    ''' <summary>
    ''' The owner is set only when one is passed. CancelButton is assigned after Show, so pressing
    ''' Escape clicks btnTitle.
    ''' </summary>
    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        'If we have an owner form, then set it.

        If Not (owner Is Nothing) Then
            Me.Owner = owner
        End If

        'Call Show method to display form.
        Me.Show()

        'set cancel button
        Me.CancelButton = Me.btnTitle

        'set maximize box to true
        Me.MaximizeBox = True

    End Sub

    ''' <summary>
    ''' Reads the text of the description label, so the host sees whatever the designer put there.
    ''' </summary>
    Public ReadOnly Property Description() As String
        Get
            Description = lblDescription.Text
        End Get
    End Property

    Public ReadOnly Property SampleName() As String
        Get
            SampleName = btnTitle.Text
        End Get
    End Property

    ''' <summary>
    ''' Each read loads a new Image from disk, so a caller that reads it repeatedly gets separate
    ''' images, and a missing file throws.
    ''' </summary>
    Public ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            Dim strPath As String = "\Previews\UIElements.png"
            Dim myPath As String = clsSamplesPath.GraphicsPath + strPath

            PreviewPicture = Image.FromFile(myPath)

        End Get
    End Property

    ''' <summary>
    ''' Always reports this sample as a feature sample.
    ''' </summary>
    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            SampleType = Constants_SampleType.SampleType_Feature
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Runs when the grid binds its data, so Bands(0) to Bands(2) and the named columns must exist
    ''' in the data source or the indexers fail.
    ''' </summary>
    Private Sub gridUIElements_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridUIElements.InitializeLayout

        '**** Hide certain columns

        e.Layout.Bands(0).Columns("CustomerID").Hidden = True
        ' ID columns of the child bands are hidden, leaving the readable fields visible.
        e.Layout.Bands(1).Columns("InvoiceID").Hidden = True
        e.Layout.Bands(1).Columns("CustomerID").Hidden = True
        e.Layout.Bands(2).Columns("DetailID").Hidden = True
        e.Layout.Bands(2).Columns("InvoiceID").Hidden = True
        e.Layout.Bands(2).Columns("ProductID").Hidden = True
        'Bring down Column Description
        e.Layout.Bands(2).Columns("Description").Header.VisiblePosition = 0

        '*** Set default alpha level for all elements
        'Set row general appearance
        With e.Layout.Override
            ' Row back colours are made transparent while the row keeps an alpha level.
            ' RowAlternateAppearance is then pointed at the same appearance object, so alternate
            ' rows look identical and share any later change to it.
            .RowAppearance.AlphaLevel = ALPHA_LEVEL_ROW
            .RowAppearance.BackColorAlpha = Alpha.Transparent

            'Set row alternate appearance
            .RowAlternateAppearance = .RowAppearance

            'Set row preview appearance
            .RowPreviewAppearance.BackColor = SystemColors.Window
            ' The preview colours set here are the ones UnHighlightUIElement restores to after an
            ' auto-preview is un-highlighted.
            .RowPreviewAppearance.ForeColor = SystemColors.WindowText

            ' Cells and headers get the same transparent back colour and alpha treatment as rows,
            ' so the background image can show through when blending is enabled.
            .CellAppearance.BackColorAlpha = Alpha.Transparent
            .CellAppearance.AlphaLevel = ALPHA_LEVEL_CELL
            .HeaderAppearance.AlphaLevel = ALPHA_LEVEL_HEADER
            .HeaderAppearance.BackColorAlpha = Alpha.Transparent
            .CellPadding = 4
            .CellSpacing = 4
            ' Clicking any cell selects the whole row instead of entering edit mode; padding,
            ' spacing and the 8-pixel gap after rows spread elements out so each is easier to
            ' hover.
            .CellClickAction = CellClickAction.RowSelect
            .RowSpacingAfter = 8

        End With

        ' Set through gridUIElements.DisplayLayout rather than e.Layout, and it draws solid
        ' connector lines between parent and child rows.
        gridUIElements.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        'Set  addNewbox special row appearance
        With gridUIElements.DisplayLayout.AddNewBox.Appearance
            .BackColor = Color.White
            .AlphaLevel = ALPHA_LEVEL_ADDNEW
        End With


        'Show the LastName field as the auto preview of Band 0
        e.Layout.Bands(0).AutoPreviewField = "LastName"
        ' Band 0 rows show their LastName value in a preview area, which is the
        ' RowAutoPreviewUIElement case handled by the highlight code.
        e.Layout.Bands(0).AutoPreviewEnabled = True
    End Sub

#Region "Highlighting UI Elementps"
    ''' <summary>
    ''' The steps run in this order: list the properties, rebuild the ancestor text, then colour the
    ''' owning grid object.
    ''' </summary>
    Private Sub gridUIElements_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles gridUIElements.MouseEnterElement
        ' Will display some information to the developer about the highlighted UI element
        ' as well as highlight the UI element.
        DisplayUIElementProperties(e.Element)
        DisplayUIElementAncestors(e.Element)

        HighlightUIElement(e.Element)
    End Sub

    ''' <summary>
    ''' Removes the highlight, then treats the parent as the current element. The ancestor text
    ''' shows the parent's chain, and it ends up empty when there is no parent. The property list is
    ''' not refreshed here, so it still shows the element just left.
    ''' </summary>
    Private Sub gridUIElements_MouseLeaveElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles gridUIElements.MouseLeaveElement
        ' Will display some information to the developer about the highlighted UI element
        ' as well as unhighlight the UI element.
        UnHighlightUIElement(e.Element)

        DisplayUIElementAncestors(e.Element.Parent)

        If e.Element.Parent Is Nothing = False Then
            HighlightUIElement(e.Element.Parent)
        End If

    End Sub

    ''' <summary>
    ''' Checks run from the most specific case to the general one, and the first that finds a
    ''' context object wins via Exit Sub. Types are compared exactly with Is GetType, so subclasses
    ''' do not match. A root element, which has no parent, is never highlighted. For example, a
    ''' DependentTextUIElement inside a cell resolves to its UltraGridCell and turns red on white.
    ''' </summary>
    Private Sub HighlightUIElement(ByVal element As Infragistics.Win.UIElement)
        ' Will highlight the UI Element passed in

        Dim objUIElement As Object
        objUIElement = Nothing

        If element.Parent Is Nothing Then
            Exit Sub
        End If

        If element.GetType Is GetType(Infragistics.Win.DependentTextUIElement) Or element.GetType Is GetType(Infragistics.Win.UltraWinGrid.CellUIElement) Then
            'Highlighting cells
            objUIElement = element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridCell))

            If Not (objUIElement Is Nothing) Then
                Dim cell As Infragistics.Win.UltraWinGrid.UltraGridCell = CType(objUIElement, Infragistics.Win.UltraWinGrid.UltraGridCell)
                cell.Appearance.BackColor = Color.Red
                cell.Appearance.ForeColor = Color.White
                Exit Sub
            End If
        End If

        ' A TextUIElement whose context has no ColumnHeader falls through to the auto-preview test
        ' below rather than exiting. Only the header's back colour is changed here.
        If element.GetType Is GetType(Infragistics.Win.TextUIElement) Or element.GetType Is GetType(Infragistics.Win.UltraWinGrid.HeaderUIElement) Then
            ' Highlighting column headers
            objUIElement = element.GetContext(GetType(Infragistics.Win.UltraWinGrid.ColumnHeader))

            If objUIElement Is Nothing Then
                ' do nothing
            Else
                CType(objUIElement, Infragistics.Win.UltraWinGrid.ColumnHeader).Appearance.BackColor = Color.Red
                Exit Sub
            End If
        End If

        ' Parent is known to be non-null from the check at the top, so evaluating both operands of
        ' the non-short-circuit And is harmless here.
        If element.GetType Is GetType(Infragistics.Win.TextUIElement) And element.Parent.GetType Is GetType(Infragistics.Win.UltraWinGrid.RowAutoPreviewUIElement) Then
            ' Highlighting row autopreviews
            objUIElement = element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))

            If objUIElement Is Nothing Then
                'do nothing
            Else
                CType(objUIElement, Infragistics.Win.UltraWinGrid.UltraGridRow).PreviewAppearance.BackColor = Color.Red
                CType(objUIElement, Infragistics.Win.UltraWinGrid.UltraGridRow).PreviewAppearance.ForeColor = Color.White
                Exit Sub
            End If
        End If

        If element.GetType Is GetType(Infragistics.Win.UltraWinGrid.RowSelectorUIElement) Then
            ' Highlighting row selector elements
            objUIElement = element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))

            If objUIElement Is Nothing Then
            Else
                CType(objUIElement, Infragistics.Win.UltraWinGrid.UltraGridRow).RowSelectorAppearance.BackColor = Color.Red
                CType(objUIElement, Infragistics.Win.UltraWinGrid.UltraGridRow).RowSelectorAppearance.ForeColor = Color.White
                Exit Sub
            End If
        End If

        ' Highlighting row UI Elements
        objUIElement = element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))

        ' Any other element that resolves to a row, such as row borders or spacing, gives the
        ' whole row the system highlight colours.
        If objUIElement Is Nothing Then
        Else
            CType(objUIElement, Infragistics.Win.UltraWinGrid.UltraGridRow).Appearance.BackColor = SystemColors.Highlight
            CType(objUIElement, Infragistics.Win.UltraWinGrid.UltraGridRow).Appearance.ForeColor = SystemColors.HighlightText
        End If
    End Sub

    ''' <summary>
    ''' Mirrors HighlightUIElement branch for branch and puts back the colours from the matching
    ''' Override appearance set in InitializeLayout. Any new highlight case needs a matching restore
    ''' here, or its colour stays after the mouse leaves.
    ''' </summary>
    Private Sub UnHighlightUIElement(ByVal element As Infragistics.Win.UIElement)
        ' Will remove the highlighting from the UI Element passed in.

        Dim objUIElement As Object
        objUIElement = Nothing

        If element.Parent Is Nothing Then
            Exit Sub
        End If

        If element.GetType Is GetType(Infragistics.Win.DependentTextUIElement) Or element.GetType Is GetType(Infragistics.Win.UltraWinGrid.CellUIElement) Then
            ' Unhighlighting cell UI Elements
            objUIElement = element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridCell))

            If objUIElement Is Nothing Then
            Else
                ' The cell's own appearance takes the Override cell colours, so the cell looks
                ' like its neighbours again.
                CType(objUIElement, Infragistics.Win.UltraWinGrid.UltraGridCell).Appearance.BackColor = gridUIElements.DisplayLayout.Override.CellAppearance.BackColor
                CType(objUIElement, Infragistics.Win.UltraWinGrid.UltraGridCell).Appearance.ForeColor = gridUIElements.DisplayLayout.Override.CellAppearance.ForeColor
                Exit Sub
            End If
        End If

        If element.GetType Is GetType(Infragistics.Win.TextUIElement) Or element.GetType Is GetType(Infragistics.Win.UltraWinGrid.HeaderUIElement) Then
            ' unhighlighting column headers
            objUIElement = element.GetContext(GetType(Infragistics.Win.UltraWinGrid.ColumnHeader))

            If objUIElement Is Nothing Then
            Else
                ' Both back and fore colours are reset, although highlighting changed only the
                ' back colour.
                CType(objUIElement, Infragistics.Win.UltraWinGrid.ColumnHeader).Appearance.BackColor = gridUIElements.DisplayLayout.Override.HeaderAppearance.BackColor
                CType(objUIElement, Infragistics.Win.UltraWinGrid.ColumnHeader).Appearance.ForeColor = gridUIElements.DisplayLayout.Override.HeaderAppearance.ForeColor
                Exit Sub
            End If

            objUIElement = element.GetContext(GetType(Infragistics.Win.UltraWinGrid.ColumnHeader))

            If objUIElement Is Nothing Then
            Else
                CType(objUIElement, Infragistics.Win.UltraWinGrid.ColumnHeader).Appearance.BackColor = gridUIElements.DisplayLayout.Override.HeaderAppearance.BackColor
                CType(objUIElement, Infragistics.Win.UltraWinGrid.ColumnHeader).Appearance.ForeColor = gridUIElements.DisplayLayout.Override.HeaderAppearance.ForeColor
                Exit Sub
            End If
        End If

        If element.GetType Is GetType(Infragistics.Win.TextUIElement) And element.Parent.GetType Is GetType(Infragistics.Win.UltraWinGrid.RowAutoPreviewUIElement) Then
            ' Unhighlighting autopreview row elements
            objUIElement = element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))

            If objUIElement Is Nothing Then
            Else
                CType(objUIElement, Infragistics.Win.UltraWinGrid.UltraGridRow).PreviewAppearance.BackColor = gridUIElements.DisplayLayout.Override.RowPreviewAppearance.BackColor
                CType(objUIElement, Infragistics.Win.UltraWinGrid.UltraGridRow).PreviewAppearance.ForeColor = gridUIElements.DisplayLayout.Override.RowPreviewAppearance.ForeColor
                Exit Sub
            End If
        End If

        If element.GetType Is GetType(Infragistics.Win.UltraWinGrid.RowSelectorUIElement) Then
            ' Unhighlighting row selector elements
            objUIElement = element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))

            If objUIElement Is Nothing Then
            Else
                CType(objUIElement, Infragistics.Win.UltraWinGrid.UltraGridRow).RowSelectorAppearance.BackColor = gridUIElements.DisplayLayout.Override.RowSelectorAppearance.BackColor
                CType(objUIElement, Infragistics.Win.UltraWinGrid.UltraGridRow).RowSelectorAppearance.ForeColor = gridUIElements.DisplayLayout.Override.RowSelectorAppearance.ForeColor
                Exit Sub
            End If
        End If

        ' Unhighlighting row elements
        objUIElement = element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))

        If objUIElement Is Nothing Then

        Else
            ' The row falls back to the Override row colours, which InitializeLayout left
            ' transparent with an alpha level.
            CType(objUIElement, Infragistics.Win.UltraWinGrid.UltraGridRow).Appearance.BackColor = gridUIElements.DisplayLayout.Override.RowAppearance.BackColor
            CType(objUIElement, Infragistics.Win.UltraWinGrid.UltraGridRow).Appearance.ForeColor = gridUIElements.DisplayLayout.Override.RowAppearance.ForeColor
        End If
    End Sub

    ''' <summary>
    ''' Writes each property's text into sub-item 1 of the list item at the index fixed in the load
    ''' handler.
    ''' </summary>
    Private Sub DisplayUIElementProperties(ByVal element As Infragistics.Win.UIElement)
        lvwProperties.Items(0).SubItems(1).Text = element.Adjustable.ToString
        lvwProperties.Items(1).SubItems(1).Text = element.BorderSides.ToString
        lvwProperties.Items(2).SubItems(1).Text = element.BorderStyle.ToString
        lvwProperties.Items(3).SubItems(1).Text = element.ClipRect.ToString
        ' If reading or formatting the cursor throws, the value is shown as "Custom" instead of
        ' letting the exception escape the mouse handler.
        Try
            lvwProperties.Items(4).SubItems(1).Text = element.Cursor.ToString
        Catch
            lvwProperties.Items(4).SubItems(1).Text = "Custom"
        End Try
        lvwProperties.Items(5).SubItems(1).Text = element.Enabled.ToString
        lvwProperties.Items(6).SubItems(1).Text = element.HasChildElements.ToString
        lvwProperties.Items(7).SubItems(1).Text = element.IsDrawing.ToString
        lvwProperties.Items(8).SubItems(1).Text = element.IsElementDrawn.ToString
        lvwProperties.Items(9).SubItems(1).Text = element.IsFullyVisible.ToString
        lvwProperties.Items(10).SubItems(1).Text = element.NestDepth.ToString

        ' The root element has no parent, so "Nothing" is shown instead of calling ToString on a
        ' null reference.
        If element.Parent Is Nothing Then
            lvwProperties.Items(11).SubItems(1).Text = "Nothing"
        Else
            lvwProperties.Items(11).SubItems(1).Text = element.Parent.ToString
        End If

        lvwProperties.Items(12).SubItems(1).Text = element.Rect.ToString
        lvwProperties.Items(13).SubItems(1).Text = element.RectInsideBorders.ToString

    End Sub
    ''' <summary>
    ''' Walks from the element up through Parent until it reaches Nothing, writing one type name per
    ''' line. Each line is indented one more space than the line before. A Nothing argument leaves
    ''' the box empty.
    ''' </summary>
    Private Sub DisplayUIElementAncestors(ByVal element As Infragistics.Win.UIElement)
        Dim strDepth As String
        Dim strAncestor As String
        Dim strTextBeginning As String

        txtAncestors.Text = ""

        'Build string of Ancestors
        strDepth = ""
        While element Is Nothing = False
            strAncestor = element.GetType.ToString
            strTextBeginning = "Infragistics.Win."
            ' Strips the 17-character "Infragistics.Win." namespace prefix, e.g.
            ' "Infragistics.Win.UltraWinGrid.CellUIElement" becomes "UltraWinGrid.CellUIElement".
            If strAncestor.Substring(0, strTextBeginning.Length) = strTextBeginning Then
                strAncestor = strAncestor.Substring(strTextBeginning.Length, (strAncestor.Length - strTextBeginning.Length))
            End If

            ' An empty box marks the first line, which goes unindented because the box was cleared
            ' above; every later ancestor adds one space to strDepth before it is written.
            If txtAncestors.Text = "" Then
                txtAncestors.Text = strAncestor + vbCrLf
            Else
                strDepth = strDepth + " "
                txtAncestors.Text = txtAncestors.Text + strDepth + strAncestor + vbCrLf
            End If
            element = element.Parent
        End While
    End Sub

#End Region

    ''' <summary>
    ''' The grid's height depends on Splitter2's position, so the grid is re-laid out whenever the
    ''' splitter moves.
    ''' </summary>
    Private Sub Splitter2_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Splitter2.Move
        PositionGrid()
    End Sub

    Private Sub frmUIElements_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' A close that is not the user's own, such as an application exit, goes ahead normally. A
        ' user close is cancelled and the form is hidden, so ShowMe can show it again with its
        ' state intact.
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        ' Will cancel the closing and just hide the form.
        e.Cancel = True
        Me.Visible = False
    End Sub
End Class
End Namespace
