' Binds an UltraGrid to sample traveler data and builds a tree beside it whose tagged nodes each
' hold one of the grid's layout-level appearance objects. Double-clicking a tagged node passes
' that object to a new frmAppearancePicker. Right-clicking the grid works at a finer level. The
' element under the mouse is resolved into cell, column, header and row context fields, the
' matching menu items are enabled, and each menu handler opens the picker on that specific
' object's appearance. Grid selection starts off and is turned on only when a selected-appearance
' node is double-clicked. A user close hides the form instead of closing it.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Namespace SamplesExplorer
''' <summary>
''' Implementing ISamplesBase lets the explorer show and hide this form through ShowMe and HideMe,
''' and read its name, description, picture and type through the read-only properties.
''' </summary>
Public Class frmAppearances
    Implements SamplesExplorer.ISamplesBase
    ' member variables
    '
    Private m_frmLoaded As Boolean = False

    'stuff for the treeview nodes
    Private m_RootNode As TreeNode
    ''' <summary>
    ''' Each of these is assigned in PopulateTree to the node whose Tag is the matching
    ''' DisplayLayout or Override appearance.
    ''' </summary>
    Private m_ControlAppearanceNode As TreeNode
    Private m_OverrideNode As TreeNode
    Private m_CellAppearanceNode As TreeNode
    Private m_ActiveCellAppearanceNode As TreeNode
    Private m_SelectedCellAppearanceNode As TreeNode
    Private m_RowAppearanceNode As TreeNode
    Private m_ActiveRowAppearanceNode As TreeNode
    Private m_SelectedRowAppearanceNode As TreeNode
    Private m_AltRowAppearanceNode As TreeNode
    Private m_RowSelectorAppearanceNode As TreeNode
    Private m_RowPreviewAppearanceNode As TreeNode
    Private m_HeaderAppearanceNode As TreeNode

    'ScrollbarLook treeview controls
    Private m_ScrollbarLookNode As TreeNode
    ''' <summary>
    ''' These child nodes of the ScrollbarLook node carry the grid's ScrollBarLook appearances in
    ''' their Tags.
    ''' </summary>
    Private m_ScrollbarLookAppearance As TreeNode
    Private m_ScrollbarLookButtonAppearance As TreeNode
    Private m_ScrollbarLookThumbAppearance As TreeNode
    Private m_ScrollbarLookTrackAppearance As TreeNode

    ' for the right click
    '
    Private m_CellContext As Infragistics.Win.UltraWinGrid.UltraGridCell
    ''' <summary>
    ''' These fields, together with m_CellContext above, are filled by gridAppearances_MouseDown and
    ''' read by the menu Click handlers. They are cleared on every right-click, so a menu item never
    ''' acts on an object from an earlier click.
    ''' </summary>
    Private m_RowContext As Infragistics.Win.UltraWinGrid.UltraGridRow
    Private m_ColumnContext As Infragistics.Win.UltraWinGrid.UltraGridColumn
    Private m_BandContext As Infragistics.Win.UltraWinGrid.UltraGridBand
    Private m_ColumnHeaderContext As Infragistics.Win.UltraWinGrid.ColumnHeader

    ''' <summary>
    ''' Constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        '
        'This call is required by the Windows Form Designer.
        '
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The flag limits data binding and tree building to one pass for this form instance.
    ''' </summary>
    Private Sub frmAppearances_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' only load the layout the first time
        If Not m_frmLoaded Then

            ' hide the text from the grid - the band caption shows it
            gridAppearances.Text = ""

            Dim data As New SpaceFlightsData("")
            ' Setting DataSource is what raises the grid's InitializeLayout and InitializeRow
            ' handlers below, so the layout tweaks and preview text are applied here.
            gridAppearances.DataSource = data.GetTravelers(50, False)

            ' populate the treeview
            PopulateTree()

            ' set the flag so it only happens once
            m_frmLoaded = True

        End If
    End Sub

    ''' <summary>
    ''' create the tree of appearances
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PopulateTree()

        With tvwAppearances
            .Nodes.Clear()
            ' Clearing first means the tree is rebuilt from empty rather than appended to.
            m_RootNode = .Nodes.Add(My.Resources.frmAppearances_AppearanceHierarchy)

            ' set up our control appearance node
            '
            m_ControlAppearanceNode = m_RootNode.Nodes.Add(My.Resources.frmAppearances_ControlLevel)
            ' The Tag is the object the double-click handler gives to the picker, so it must be
            ' the grid's own appearance object.
            m_ControlAppearanceNode.Tag = gridAppearances.DisplayLayout.Appearance

            'set up the override node
            m_OverrideNode = m_ControlAppearanceNode.Nodes.Add(My.Resources.frmAppearances_Override)
            ' A Nothing Tag marks a grouping node, and the double-click handler ignores it. The
            ' cell and row group nodes added below never get a Tag, so they default to Nothing and
            ' are ignored as well.
            m_OverrideNode.Tag = Nothing

            ' set up the scrollbar look appearance
            m_ScrollbarLookNode = m_ControlAppearanceNode.Nodes.Add("ScrollbarLook")
            ' ScrollbarLook is only a container, so double-clicking it does nothing.
            m_ScrollbarLookNode.Tag = Nothing

            m_ScrollbarLookAppearance = m_ScrollbarLookNode.Nodes.Add("Appearance")
            m_ScrollbarLookAppearance.Tag = gridAppearances.DisplayLayout.ScrollBarLook.Appearance

            m_ScrollbarLookButtonAppearance = m_ScrollbarLookNode.Nodes.Add("ButtonAppearance")
            m_ScrollbarLookButtonAppearance.Tag = gridAppearances.DisplayLayout.ScrollBarLook.ButtonAppearance

            m_ScrollbarLookThumbAppearance = m_ScrollbarLookNode.Nodes.Add("ThumbAppearance")
            m_ScrollbarLookThumbAppearance.Tag = gridAppearances.DisplayLayout.ScrollBarLook.ThumbAppearance

            m_ScrollbarLookTrackAppearance = m_ScrollbarLookNode.Nodes.Add("TrackAppearance")
            m_ScrollbarLookTrackAppearance.Tag = gridAppearances.DisplayLayout.ScrollBarLook.TrackAppearance

            ' set up the cell and row subnodes
            '
            Dim node As TreeNode = m_OverrideNode.Nodes.Add(My.Resources.frmAppearances_CellAppearances)
            m_ActiveCellAppearanceNode = node.Nodes.Add("ActiveCellAppearance")
            m_ActiveCellAppearanceNode.Tag = gridAppearances.DisplayLayout.Override.ActiveCellAppearance

            ' The text "SelectedCellAppearance" must match the literal compared in
            ' tvwAppearances_DoubleClick, or cell selection will never be switched on.
            m_SelectedCellAppearanceNode = node.Nodes.Add("SelectedCellAppearance")
            m_SelectedCellAppearanceNode.Tag = gridAppearances.DisplayLayout.Override.SelectedCellAppearance

            m_CellAppearanceNode = node.Nodes.Add("CellAppearance")
            m_CellAppearanceNode.Tag = gridAppearances.DisplayLayout.Override.CellAppearance

            m_HeaderAppearanceNode = m_OverrideNode.Nodes.Add("HeaderAppearance")
            m_HeaderAppearanceNode.Tag = gridAppearances.DisplayLayout.Override.HeaderAppearance

            ' The same local is reassigned, so the next three nodes sit under the row group and
            ' not under the cell group.
            node = m_OverrideNode.Nodes.Add(My.Resources.frmAppearances_RowAppearances)

            m_ActiveRowAppearanceNode = node.Nodes.Add("ActiveRowAppearance")
            m_ActiveRowAppearanceNode.Tag = gridAppearances.DisplayLayout.Override.ActiveRowAppearance

            ' The text "SelectedRowAppearance" must match the literal in
            ' tvwAppearances_DoubleClick, which turns row selection on.
            m_SelectedRowAppearanceNode = node.Nodes.Add("SelectedRowAppearance")
            m_SelectedRowAppearanceNode.Tag = gridAppearances.DisplayLayout.Override.SelectedRowAppearance

            m_RowAppearanceNode = node.Nodes.Add("RowAppearance")
            m_RowAppearanceNode.Tag = gridAppearances.DisplayLayout.Override.RowAppearance

            ' The row selector, preview and alternate appearances are nested under the
            ' RowAppearance node, not directly under the row group.
            m_RowSelectorAppearanceNode = m_RowAppearanceNode.Nodes.Add("RowSelectorAppearance")
            m_RowSelectorAppearanceNode.Tag = gridAppearances.DisplayLayout.Override.RowSelectorAppearance

            m_RowPreviewAppearanceNode = m_RowAppearanceNode.Nodes.Add("RowPreviewAppearance")
            m_RowPreviewAppearanceNode.Tag = gridAppearances.DisplayLayout.Override.RowPreviewAppearance

            m_AltRowAppearanceNode = m_RowAppearanceNode.Nodes.Add("RowAlternateAppearance")
            m_AltRowAppearanceNode.Tag = gridAppearances.DisplayLayout.Override.RowAlternateAppearance

            '
            ' now expand all the nodes of the treeview
            tvwAppearances.ExpandAll()

        End With
    End Sub

    ''' <summary>
    ''' Hides the form that is required by ISamplesBase. The Hide operation simply
    ''' calls the built in Form.Hide()
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub HideMe() Implements SamplesExplorer.ISamplesBase.HideMe
        ' The instance survives hiding, so a later ShowMe displays it again with its grid edits
        ' intact.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Required by ISamplesBase. Specifies the initial display of the form
    ''' </summary>
    ''' <param name="owner"> Set owner to Me.MdiParent to open as MDI child form.
    ''' Pass Nothing (in VB.NET) or NULL for owner property.</param>
    ''' <remarks></remarks>
    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements SamplesExplorer.ISamplesBase.ShowMe
        ' The owner is assigned only when one is passed; with Nothing, the form is shown with
        ' whatever owner it already has.
        If Not (owner Is Nothing) Then
            Me.Owner = owner
        End If

        Me.Show()
        ' Pressing Esc now triggers btnTitle's click.
        Me.CancelButton = Me.btnTitle
        Me.MaximizeBox = True
    End Sub

    ''' <summary>
    ''' Gets the description of this sample.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Description() As String
        Get
            ' The description is whatever text the designer put in lblDescription.
            Return lblDescription.Text
        End Get
    End Property

    ''' <summary>
    ''' Gets the sample name.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property SampleName() As String
        Get
            ' The sample name is read from the title button's caption.
            Return btnTitle.Text
        End Get
    End Property

    ''' <summary>
    ''' Gets the preview picture.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            Dim relativePath As String = "\Previews\Appearances.png"
            ' The image is read from disk on every get, so each call returns a new Image, and a
            ' missing file throws from Image.FromFile. For example, a GraphicsPath of "G" gives
            ' "G\Previews\Appearances.png".
            Return System.Drawing.Image.FromFile(clsSamplesPath.GraphicsPath & relativePath)
        End Get
    End Property

    ''' <summary>
    ''' Gets the sample type.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            ' This marks the sample as a feature sample.
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

    Private Sub gridAppearances_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridAppearances.InitializeLayout

        ' e.Layout is the layout being initialized for this grid, so these settings apply
        ' grid-wide.
        With e.Layout

            ' give some extra padding so margins show up better
            '
            .Override.CellPadding = 5
            ' Spacing and padding widen the gaps so that cell, row and margin appearance changes
            ' are visible.
            .Override.CellSpacing = 5
            .Override.RowSpacingBefore = 10

            ' indent the bands a bit so we don't overwrite the titles
            '
            .Bands(0).Indentation = 5

            ' set the cell click action
            '
            .Override.CellClickAction = CellClickAction.EditAndSelectText


            ' Enable auto-preview
            '
            .Bands(0).Columns.Add("AutoPreview")
            ' The unbound "AutoPreview" column added above is the source of the preview text, and
            ' the hide step below keeps it out of the cell area so it appears only in the preview
            ' region.
            .Bands(0).AutoPreviewEnabled = True
            .Bands(0).AutoPreviewField = "AutoPreview"
            .Bands(0).Columns("AutoPreview").Hidden = True

        End With

        ' turn selection off until a selected appearance is picked in the tree
        gridAppearances.DisplayLayout.Override.SelectTypeCell = SelectType.None
        ' With selection off, the selected-cell and selected-row appearances cannot show until the
        ' double-click handler switches them back to Default. Column selection is never turned
        ' back on in this form.
        gridAppearances.DisplayLayout.Override.SelectTypeRow = SelectType.None
        gridAppearances.DisplayLayout.Override.SelectTypeCol = SelectType.None

    End Sub

    ''' <summary>
    ''' EventArgs carries no coordinates, so the screen cursor position is converted to tree client
    ''' coordinates to find the clicked node.
    ''' </summary>
    Private Sub tvwAppearances_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvwAppearances.DoubleClick
        ' what are we clicking on?
        '
        Dim location As Point = Cursor.Position
        location = tvwAppearances.PointToClient(location)
        Dim node As TreeNode = tvwAppearances.GetNodeAt(location)

        ' A double-click on empty tree space finds no node.
        If node Is Nothing Then
            Exit Sub
        End If

        ' Grouping nodes have no appearance object to edit, so the handler stops here.
        If node.Tag Is Nothing Then
            Exit Sub
        End If

        ' check if we want to see selected appearance
        '
        If node.Text = "SelectedCellAppearance" Then
            ' Once enabled, selection stays on for the life of the form; nothing resets it to
            ' None.
            gridAppearances.DisplayLayout.Override.SelectTypeCell = SelectType.Default
        End If

        If node.Text = "SelectedRowAppearance" Then
            gridAppearances.DisplayLayout.Override.SelectTypeRow = SelectType.Default
        End If

        ' create a new appearance picker form and show it
        '
        Dim frmApp As New frmAppearancePicker
        ' A new picker is created on each double-click. It receives the tagged appearance together
        ' with the node text as its label.
        frmApp.ShowMe(node.Tag, node.Text)

    End Sub

    ''' <summary>
    ''' This runs for each row as it is initialized, so every row shows the same preview text.
    ''' </summary>
    Private Sub gridAppearances_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles gridAppearances.InitializeRow
        With e

            ' add some text in the special autopreview column. Because the
            ' band's AutoPreviewField property is set to this column, this text
            ' Will be what appears in the auto-preview area
            '
            .Row.Cells("AutoPreview").Value = My.Resources.frmAppearances_PreviewArea

        End With
    End Sub

    Private Sub gridAppearances_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gridAppearances.MouseDown
        ' for right-click operations only
        '
        If Not e.Button = MouseButtons.Right Then Exit Sub

        ' get the item under the mouse
        '
        Dim mouseLoc As Point = New Point(e.X, e.Y)

        ' Menu items and context objects are reset before the hit test, so the menu reflects only
        ' what lies under this click. If no element is found, the method returns without showing
        ' the menu.
        DisableAllContextMenuItems()
        NullifyAllContextObjects()

        ' The mouse coordinates are already grid-client coordinates, which is what
        ' ElementFromPoint expects.
        Dim ele As Infragistics.Win.UIElement = gridAppearances.DisplayLayout.UIElement.ElementFromPoint(mouseLoc)

        If ele Is Nothing Then Exit Sub

        ' look for a cell first
        '
        Dim cell As Infragistics.Win.UltraWinGrid.UltraGridCell
        ' GetContext returns Nothing when the element is not inside a cell, in which case the cell
        ' item stays disabled.
        cell = ele.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridCell))
        If Not cell Is Nothing Then
            m_CellContext = cell
            mnuCellAppearance.Enabled = True
        End If

        Dim column As Infragistics.Win.UltraWinGrid.UltraGridColumn
        column = ele.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridColumn))
        If Not column Is Nothing Then
            m_ColumnContext = column
            mnuColumnAppearances.Enabled = True
            mnuColCellAppearance.Enabled = True
        End If

        ' A header hit also yields its column, so right-clicking a header enables both column
        ' items as well as the header item.
        Dim colHeader As Infragistics.Win.UltraWinGrid.ColumnHeader
        colHeader = ele.GetContext(GetType(Infragistics.Win.UltraWinGrid.ColumnHeader))
        If Not colHeader Is Nothing Then
            m_ColumnHeaderContext = colHeader
            mnuHeaderAppearance.Enabled = True

            Dim col As UltraGridColumn = colHeader.Column
            If Not col Is Nothing Then
                ' This may overwrite a column found directly by GetContext above with the header's
                ' own column.
                m_ColumnContext = col
                mnuColumnAppearances.Enabled = True
                mnuColCellAppearance.Enabled = True
            End If

        End If

        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        ' A row is found for any element inside a row, including its cells, selector and preview
        ' area. That is why the row selector and preview handlers rely on m_RowContext.
        row = ele.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))
        If Not row Is Nothing Then
            m_RowContext = row
            mnuRowAppearances.Enabled = True
            mnuRowAppearance.Enabled = True
        End If

        Dim rowPreview As Infragistics.Win.UltraWinGrid.RowAutoPreviewUIElement
        ' GetAncestor walks up from the hit element, so clicking inside the preview text still
        ' finds the preview element.
        rowPreview = ele.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowAutoPreviewUIElement))
        If Not rowPreview Is Nothing Then
            mnuRowPreviewAppearance.Enabled = True
        End If

        Dim rowSelector As Infragistics.Win.UltraWinGrid.RowSelectorUIElement
        rowSelector = ele.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowSelectorUIElement))
        If Not rowSelector Is Nothing Then
            mnuRowSelectorAppearance.Enabled = True
        End If

        ' pop up the context menu
        Dim loc As Point = New Point(e.X, e.Y)
        ' The menu is shown at the click point relative to the grid, even when every item is
        ' disabled.
        ContextMenu1.Show(gridAppearances, loc)

    End Sub

    ''' <summary>
    ''' Called before each hit test so that only items matching the new element end up enabled.
    ''' </summary>
    Private Sub DisableAllContextMenuItems()
        ' disable all menu items by default
        '
        mnuCellAppearance.Enabled = False
        mnuColCellAppearance.Enabled = False
        mnuColumnAppearances.Enabled = False
        mnuHeaderAppearance.Enabled = False
        mnuRowAppearances.Enabled = False
        mnuRowAppearance.Enabled = False
        mnuRowPreviewAppearance.Enabled = False
        mnuRowSelectorAppearance.Enabled = False

    End Sub

    ''' <summary>
    ''' This also clears m_BandContext, which MouseDown never sets.
    ''' </summary>
    Private Sub NullifyAllContextObjects()
        ' reset all context objects to null
        '
        m_BandContext = Nothing
        m_CellContext = Nothing
        m_ColumnContext = Nothing
        m_ColumnHeaderContext = Nothing
        m_RowContext = Nothing
    End Sub

    ''' <summary>
    ''' The menu handlers share one pattern: if MouseDown captured the needed context, they open a
    ''' new picker on that single object's appearance rather than on the layout-wide one.
    ''' </summary>
    Private Sub mnuCellAppearance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCellAppearance.Click
        If Not m_CellContext Is Nothing Then
            Dim frm As New frmAppearancePicker
            frm.ShowMe(m_CellContext.Appearance, "CellAppearance")
        End If
    End Sub

    Private Sub mnuRowAppearance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRowAppearance.Click
        If Not m_RowContext Is Nothing Then
            Dim frm As New frmAppearancePicker
            frm.ShowMe(m_RowContext.Appearance, "RowAppearance")
        End If
    End Sub

    Private Sub mnuRowSelectorAppearance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRowSelectorAppearance.Click
        If Not m_RowContext Is Nothing Then
            Dim frm As New frmAppearancePicker
            frm.ShowMe(m_RowContext.RowSelectorAppearance, "RowSelectorAppearance")
        End If
    End Sub

    Private Sub mnuRowPreviewAppearance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRowPreviewAppearance.Click
        If Not m_RowContext Is Nothing Then
            Dim frm As New frmAppearancePicker
            ' Although this is the row's preview appearance, it is labelled "PreviewAppearance"
            ' rather than the tree's "RowPreviewAppearance".
            frm.ShowMe(m_RowContext.PreviewAppearance, "PreviewAppearance")
        End If
    End Sub

    Private Sub mnuHeaderAppearance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuHeaderAppearance.Click
        If Not m_ColumnHeaderContext Is Nothing Then
            Dim frm As New frmAppearancePicker
            ' The header appearance belongs to the clicked column header only, and its label comes
            ' from resources.
            frm.ShowMe(m_ColumnHeaderContext.Appearance, My.Resources.frmAppearances_ColumnHeader)
        End If
    End Sub

    Private Sub mnuColCellAppearance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuColCellAppearance.Click
        If Not m_ColumnContext Is Nothing Then
            Dim frm As New frmAppearancePicker
            ' The column's CellAppearance affects every cell in that column, unlike
            ' mnuCellAppearance, which targets one cell.
            frm.ShowMe(m_ColumnContext.CellAppearance, My.Resources.frmAppearances_ColumnCell)
        End If
    End Sub

    Private Sub tvwAppearances_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwAppearances.AfterSelect

    End Sub

    ''' <summary>
    ''' Cancelling every collapse keeps the tree fully expanded as ExpandAll left it, so no
    ''' appearance node can be hidden.
    ''' </summary>
    Private Sub tvwAppearances_BeforeCollapse(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles tvwAppearances.BeforeCollapse
        e.Cancel = True
    End Sub

    Private Sub lblDescription_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDescription.Click

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The grid's UseOsThemes follows the checkbox, explicitly True or False, and never reverts
        ' to the default.
        If CheckBox1.Checked = True Then
            gridAppearances.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        Else
            gridAppearances.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        End If
    End Sub

    Private Sub frmAppearances_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Only a user-initiated close is turned into a hide. Any other close reason, such as
        ' shutdown, is allowed to proceed. Args without a close reason fall through to the hide.
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        e.Cancel = True
        ' Hiding keeps the instance and its edited grid, so the explorer can show it again through
        ' ShowMe.
        Me.HideMe()
    End Sub
End Class
End Namespace
