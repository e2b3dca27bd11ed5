' Drives the ToolbarNotificationBadges form's option controls and checks the badge settings of the
' toolbars manager it hosts. F finds a control by name anywhere in the form. Manager digs the
' UltraToolbarsManager out of the control hosted two levels below PanelCenter. RedOn draws a tool
' strip to a bitmap and counts the badge-red pixels over one tool, which shows whether a badge was
' actually painted. Each test uses a fresh form that Using disposes.
Imports Infragistics.Samples
Imports Infragistics.Win
Imports Infragistics.Win.Notifications
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Xunit

Public Class ToolbarNotificationBadgesTests

    ''' <summary>
    ''' Controls.Find searches all descendants. Single throws when the name is missing or appears
    ''' twice, so a renamed control fails the test at lookup.
    ''' </summary>
    Private Shared Function F(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Shared Function Manager(form As Form) As UltraToolbarsManager
        Dim panel = form.Controls.Find("PanelCenter", True).Single()
        ' The ToolbarManagerControl sits among PanelCenter's grandchildren, not its direct
        ' children. SelectMany flattens that one extra level.
        Dim host = panel.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.Cast(Of Control)()).OfType(Of ToolbarManagerControl)().Single()
        Return host.ToolbarsManager
    End Function

    <Fact>
    Public Sub Load_BuildsTheRibbonAndToolbar_WithBadgesOnTheTools()
        Using form As New ToolbarNotificationBadges()
            form.Show()
            Dim m = Manager(form)
            ' After Load, the tabs are Home and Office in that order, and badges start shown on
            ' tabs and toolbars but hidden on the application menu and the quick access toolbar.
            Assert.Equal({"Home", "Office"}, m.Ribbon.Tabs.Select(Function(t) t.Key))
            Assert.Equal({"Cut", "Copy", "Paste"}, m.Ribbon.Tabs("Home").Groups(0).Tools.Cast(Of ToolBase)().Select(Function(t) t.Key))
            Assert.Equal(10, m.Toolbars("AlignmentToolbar").Tools.Count)
            Assert.Equal("One", m.Tools("LeftAlign").SharedProps.NotificationBadgeText)
            Assert.Equal("Four", m.Tools("Justify").SharedProps.NotificationBadgeText)
            Assert.Equal(5, m.Ribbon.QuickAccessToolbar.Tools.Count)
            Assert.Equal(NotificationBadgeVisibility.Show, m.Ribbon.Tabs(0).NotificationBadgeSettings.Visibility)
            Assert.Equal(NotificationBadgeVisibility.Show, m.Toolbars(0).NotificationBadgeSettings.Visibility)
            Assert.Equal(NotificationBadgeVisibility.DoNotShow, m.Ribbon.ApplicationMenu2010.NotificationBadgeSettings.Visibility)
            Assert.Equal(NotificationBadgeVisibility.DoNotShow, m.Ribbon.QuickAccessToolbar.NotificationBadgeSettings.Visibility)
        End Using
    End Sub

    <Fact>
    Public Sub AreaCheckBoxes_ShowAndHideTheBadgesOfTheirArea()
        Using form As New ToolbarNotificationBadges()
            form.Show()
            Dim m = Manager(form)
            ' As the assertions show, box 4 turns on the quick access toolbar's badges, clearing
            ' box 1 hides every tab's badges, and box 5 turns on the badge shadow.
            F(Of UltraCheckEditor)(form, "ultraCheckEditor4").Checked = True
            Assert.Equal(NotificationBadgeVisibility.Show, m.Ribbon.QuickAccessToolbar.NotificationBadgeSettings.Visibility)
            F(Of UltraCheckEditor)(form, "ultraCheckEditor1").Checked = False
            Assert.True(m.Ribbon.Tabs.All(Function(t) t.NotificationBadgeSettings.Visibility = NotificationBadgeVisibility.DoNotShow))
            F(Of UltraCheckEditor)(form, "ultraCheckEditor5").Checked = True
            Assert.Equal(DefaultableBoolean.True, m.NotificationBadgeSettings.DisplayShadow)
        End Using
    End Sub

    <Fact>
    Public Sub Combos_SetPositionAreaAndBorder()
        Using form As New ToolbarNotificationBadges()
            form.Show()
            Dim settings = Manager(form).NotificationBadgeSettings
            ' The settings are read straight after the assignments, so the test relies on each
            ' combo's value change being applied to the manager within the assignment itself.
            F(Of UltraComboEditor)(form, "ultraComboEditor1").Value = DisplayPosition.BottomLeft
            F(Of UltraComboEditor)(form, "ultraComboEditor2").Value = DisplayArea.Text
            F(Of UltraComboEditor)(form, "ultraComboEditor3").Value = UIElementBorderStyle.Solid
            Assert.Equal(DisplayPosition.BottomLeft, settings.PreferredDisplayPosition)
            Assert.Equal(DisplayArea.Text, settings.PreferredDisplayArea)
            Assert.Equal(UIElementBorderStyle.Solid, settings.BorderStyle)
        End Using
    End Sub

    <Fact>
    Public Sub AppearancePickers_ColourTheBadges_AndSetTheirFont()
        Using form As New ToolbarNotificationBadges()
            form.Show()
            Dim appearance = Manager(form).NotificationBadgeSettings.Appearance
            F(Of UltraColorPicker)(form, "ultraColorPicker1").Color = Color.Navy
            F(Of UltraColorPicker)(form, "ultraColorPicker3").Color = Color.Gold
            Assert.Equal(Color.Navy, appearance.BackColor)
            Assert.Equal(Color.Gold, appearance.BorderColor)
            Dim fonts = F(Of UltraFontNameEditor)(form, "ultraFontNameEditor1")
            ' Index 0 picks whatever font the machine lists first. The assertion therefore
            ' compares with the editor's own value rather than a fixed font name.
            fonts.SelectedIndex = 0
            Assert.Equal(CStr(fonts.Value), appearance.FontData.Name)
        End Using
    End Sub

    ''' <summary>The red pixels the strip that shows the tool draws over the tool.</summary>
    Private Shared Function RedOn(form As Form, caption As String) As Integer
        ' The first strip with an item of that caption is used, then the first such item. Captions
        ' must be unique among strip items, or another tool's pixels are counted.
        Dim strip = AllStrips(form).First(Function(s) s.Items.Cast(Of ToolStripItem)().Any(Function(i) i.Text = caption))
        Dim item = strip.Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = caption)
        Using image As New Bitmap(strip.Width, strip.Height)
            ' The strip is drawn at its own size, and item.Bounds are relative to the strip, so
            ' the bounds index the bitmap directly.
            strip.DrawToBitmap(image, New Rectangle(Point.Empty, strip.Size))
            Dim red = 0
            For x = item.Bounds.Left To item.Bounds.Right - 1
                For y = item.Bounds.Top To item.Bounds.Bottom - 1
                    Dim c = image.GetPixel(x, y)
                    ' A pixel counts as red when R is above 200 and both G and B are below 80. For
                    ' example, (230, 40, 40) counts and (230, 120, 40) does not.
                    If c.R > 200 AndAlso c.G < 80 AndAlso c.B < 80 Then red += 1
                Next
            Next
            Return red
        End Using
    End Function

    Private Shared Function AllStrips(root As Control) As ToolStrip()
        ' Recursion stops at each ToolStrip and returns it without looking inside; every other
        ' control is searched down through its children.
        Return root.Controls.Cast(Of Control)().SelectMany(Function(c) If(TypeOf c Is ToolStrip, {DirectCast(c, ToolStrip)}, AllStrips(c))).ToArray()
    End Function

    <Fact>
    Public Sub Badges_ShowOnTheToolsOfTheAreasChecked()
        Using form As New ToolbarNotificationBadges()
            form.Show()
            ' DoEvents lets the form finish showing before the strips are drawn and sampled.
            Application.DoEvents()
            Dim m = Manager(form)
            Dim left = m.Tools("LeftAlign").SharedProps.Caption
            ' More than 20 red pixels is taken as a badge being drawn. Clearing box 3 must bring
            ' the count to exactly 0.
            Assert.True(RedOn(form, left) > 20)
            F(Of UltraCheckEditor)(form, "ultraCheckEditor3").Checked = False
            Assert.Equal(0, RedOn(form, left))
            ' The quick access toolbar's tools get theirs when its box is checked.
            Dim save = m.Tools("Save").SharedProps.Caption
            ' Load leaves the quick access toolbar's badges hidden, so Save shows no red until box
            ' 4 is checked.
            Assert.Equal(0, RedOn(form, save))
            F(Of UltraCheckEditor)(form, "ultraCheckEditor4").Checked = True
            Assert.True(RedOn(form, save) > 20)
        End Using
    End Sub

End Class
