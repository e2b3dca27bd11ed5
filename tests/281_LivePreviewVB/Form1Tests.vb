' Tests the live preview form's ribbon galleries with xUnit, mostly by calling non-public members
' through reflection with the Instance flags. Hover and ShownItem work on the tool strips the
' ribbon shows: they find the drop-down button by caption, open it, and raise mouse-enter on an
' item. Click and Hover's leave path call the toolbars manager directly instead. Every test shows
' a new Form1 and closes it in Finally, except the exit test, where the tool closes the form
' itself.
Imports System.Reflection
Imports Infragistics.Win.UltraWinToolbars
Imports LivePreview_VB
Imports Xunit

Public Class Form1Tests

    ''' <summary>
    ''' The binding used for every reflected call in this class: non-public instance members.
    ''' </summary>
    Private Const Instance As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    ' The form reads igMenu.png and exit.png from the folder above the running exe; under the test
    ' runner that is the runner's package folder, so blank images are put there if none are.
    Shared Sub New()
        ' The inner GetDirectoryName gives the exe's folder, and the outer one gives that folder's
        ' parent.
        Dim folder = IO.Path.GetDirectoryName(IO.Path.GetDirectoryName(Application.ExecutablePath))
        For Each name In {"igMenu.png", "exit.png"}
            Dim path = IO.Path.Combine(folder, name)
            ' Existing files are left as they are; only missing ones get a blank 16 by 16 PNG.
            If Not IO.File.Exists(path) Then
                Using image As New Bitmap(16, 16)
                    image.Save(path, Imaging.ImageFormat.Png)
                End Using
            End If
        Next
    End Sub

    ' The item showing the text on the ribbon's strips.
    Private Shared Function ShownItem(root As Control, text As String) As ToolStripItem
        ' Searches child controls depth-first and returns the first match. A ToolStrip is searched
        ' by item text only and is not descended into.
        For Each child As Control In root.Controls
            Dim strip = TryCast(child, ToolStrip)
            Dim item = If(strip IsNot Nothing, strip.Items.Cast(Of ToolStripItem)().FirstOrDefault(Function(i) i.Text = text), ShownItem(child, text))
            If item IsNot Nothing Then Return item
        Next
        ' Nothing means no strip shows the text. Callers cast and use the result directly, so they
        ' fail on that use.
        Return Nothing
    End Function

    ' Rests the mouse on the gallery's item in its drop-down on the ribbon (Nothing: leaves the gallery), or clicks it.
    Private Shared Sub Hover(form As Form1, galleryKey As String, itemKey As String)
        Dim gallery = DirectCast(form.UltraToolbarsManager1.Tools(galleryKey), PopupGalleryTool)
        ' The leave path needs no shown UI, so it returns before DoEvents and before any drop-down
        ' is opened.
        If itemKey Is Nothing Then
            GetType(UltraToolbarsManager).GetMethod("ActivateGalleryItem", Instance).Invoke(form.UltraToolbarsManager1, {gallery, Nothing})
            Return
        End If
        ' DoEvents first, so the ribbon's strips exist before the search.
        Application.DoEvents()
        ' The button is found by the gallery's caption, or by its key when the caption is Nothing.
        ' Likewise, the drop-down item is found by the item's title, or by its key.
        Dim button = DirectCast(ShownItem(form, If(gallery.SharedProps.Caption, gallery.Key)), ToolStripDropDownItem)
        button.ShowDropDown()
        Dim item = button.DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Text = If(gallery.Items(itemKey).Title, itemKey))
        ' Raising OnMouseEnter on the item is what triggers the preview, without a real mouse.
        GetType(ToolStripItem).GetMethod("OnMouseEnter", Instance).Invoke(item, {EventArgs.Empty})
    End Sub

    Private Shared Sub Click(form As Form1, galleryKey As String, itemKey As String)
        Dim gallery = DirectCast(form.UltraToolbarsManager1.Tools(galleryKey), PopupGalleryTool)
        ' Unlike Hover, the click goes straight to the manager with the gallery item object, and
        ' no drop-down is shown.
        GetType(UltraToolbarsManager).GetMethod("ClickGalleryItem", Instance).Invoke(form.UltraToolbarsManager1, {gallery, gallery.Items(itemKey)})
    End Sub

    <Fact>
    Public Sub Ribbon_HoldsTheThreeGalleries_FilledWithColorsFamiliesAndHalfPointSizes()
        Dim form As New Form1()
        Try
            form.Show()
            Dim group = form.UltraToolbarsManager1.Ribbon.Tabs("Home").Groups(0)
            Assert.Equal("Format", group.Key)
            Assert.Equal(3, group.Tools.Count)
            Dim sizes = DirectCast(form.UltraToolbarsManager1.Tools("FontSize"), PopupGalleryTool)
            ' The size gallery holds 39 items. The item keyed 12.5 carries the Single 12.5 in its
            ' Tag, so half-point sizes are present.
            Assert.Equal(39, sizes.Items.Count)
            Assert.Equal(12.5F, CSng(sizes.Items("12.5").Tag))
            Dim colors = DirectCast(form.UltraToolbarsManager1.Tools("FontColor"), PopupGalleryTool)
            Assert.Equal("R = 255, G = 0, B = 0", colors.Items("Red").Description)
            Assert.True(DirectCast(form.UltraToolbarsManager1.Tools("FontFamily"), PopupGalleryTool).Items.Count > 0)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub HoveringAnItem_PreviewsItOnTheSelection_AndAClickAppliesIt()
        Dim form As New Form1()
        Try
            form.Show()
            form.RichTextBox1.Select(0, 6)
            ' (Taking a preview back is the rich text box's Undo, which Mono's does not do for formatting.)
            Hover(form, "FontSize", "20")
            Assert.Equal(20.0F, form.RichTextBox1.SelectionFont.Size)
            Dim sizes = DirectCast(form.UltraToolbarsManager1.Tools("FontSize"), PopupGalleryTool)
            ' A hover changes the text but must not change the gallery's selected key.
            Assert.NotEqual("20", sizes.SelectedItemKey)

            Click(form, "FontSize", "12")
            Assert.Equal(12.0F, form.RichTextBox1.SelectionFont.Size)
            Assert.Equal("12", sizes.SelectedItemKey)
            ' After a click the caption carries the chosen size; for example, item 12 gives Size:
            ' 12.
            Assert.Equal("Size: 12", sizes.SharedProps.Caption)

            Click(form, "FontColor", "Red")
            Assert.Equal(Color.Red, form.RichTextBox1.SelectionColor)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ColorGallery_DropsDownColorTiles_AndAClickedTileColorsTheSelection()
        Dim form As New Form1()
        Try
            form.Show()
            form.RichTextBox1.Select(0, 6)
            Application.DoEvents()
            Dim colors = DirectCast(form.UltraToolbarsManager1.Tools("FontColor"), PopupGalleryTool)
            Dim button = DirectCast(ShownItem(form, colors.SharedProps.Caption), ToolStripDropDownItem)
            button.ShowDropDown()
            ' The drop-down's first item hosts a control whose children are Labels, one per color
            ' item in item order. That ordering is why the Red item's index picks the Red tile.
            Dim tiles = DirectCast(button.DropDownItems(0), ToolStripControlHost).Control.Controls.Cast(Of Label)().ToArray()
            Assert.Equal(colors.Items.Count, tiles.Length)
            Dim red = tiles(colors.Items.ToList().FindIndex(Function(i) i.Key = "Red"))
            Assert.Equal(Color.Red, red.BackColor)
            ' Clicking the tile must both close the drop-down and color the selected text.
            GetType(Control).GetMethod("OnClick", Instance).Invoke(red, {EventArgs.Empty})
            Assert.False(button.DropDown.Visible)
            Assert.Equal(Color.Red, form.RichTextBox1.SelectionColor)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub KeyTips_AltThenTheTabsAndTheToolsKeys_DropTheColorGalleryDown()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            ' The ribbon view is found by its type name and driven as a message filter, so key
            ' messages reach it without real keyboard input.
            Dim ribbon = DirectCast(AllControls(form).Single(Function(c) c.GetType().Name = "RibbonView"), IMessageFilter)
            Dim target = form.RichTextBox1.Handle
            ' Alt pressed and let go alone, then H (the Home tab's key tip) and C (the font color gallery's).
            For Each keyMessage In {Message.Create(target, &H104, New IntPtr(Keys.Menu), IntPtr.Zero), Message.Create(target, &H105, New IntPtr(Keys.Menu), IntPtr.Zero),
                                 Message.Create(target, &H100, New IntPtr(Keys.H), IntPtr.Zero), Message.Create(target, &H100, New IntPtr(Keys.C), IntPtr.Zero)}
                ribbon.PreFilterMessage(keyMessage)
            Next
            ' After the key-tip sequence, the font color gallery's drop-down must be open. It is
            ' closed before the form closes.
            Dim button = DirectCast(ShownItem(form, form.UltraToolbarsManager1.Tools("FontColor").SharedProps.Caption), ToolStripDropDownItem)
            Assert.True(button.DropDown.Visible)
            button.DropDown.Close()
        Finally
            form.Close()
        End Try
    End Sub

    Private Shared Function AllControls(root As Control) As Control()
        Return root.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c))).ToArray()
    End Function

    <Fact>
    Public Sub ExitTool_ClosesTheForm()
        Dim form As New Form1()
        form.Show()
        ' There is no Finally here: the asserted outcome is that clicking the Exit tool has
        ' already disposed the form.
        GetType(UltraToolbarsManager).GetMethod("ClickTool", Instance).Invoke(form.UltraToolbarsManager1, {form.UltraToolbarsManager1.Tools("Exit")})
        Assert.True(form.IsDisposed)
    End Sub

End Class
