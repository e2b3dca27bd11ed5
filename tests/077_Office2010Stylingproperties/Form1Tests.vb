' Shows Form1 so its load handling has filled the tree and list and applied the starting styles.
' Each test then changes a style selector's Value and checks the properties that reach the
' editors, buttons, scroll bars, toolbars and glyphs. Property checks are paired with rendering
' checks: ShowsBlue and Pixels draw a control into an off-screen bitmap with DrawToBitmap, and the
' ribbon test reads the ribbon view's BackColor after forcing an idle pass. Each test builds and
' disposes its own form, so no state carries from one test to the next.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinScrollBar
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Office2010_Styling_properties
Imports Xunit

Public Class Form1Tests

    <Fact>
    Public Sub Load_FillsTreeAndListAndAppliesTheOffice2010Look()
        Using form As New Form1()
            form.Show()
            ' There are ten top-level nodes, and the texts give one-based positions along the
            ' path, so Nodes(2).Nodes(4) is "Child 3,5" and its tenth child ends in 10.
            Assert.Equal(10, form.UltraTree1.Nodes.Count)
            Dim child = form.UltraTree1.Nodes(2).Nodes(4)
            Assert.Equal("Child 3,5", child.Text)
            Assert.Equal("Grandchild 3,5,10", child.Nodes(9).Text)
            Assert.Equal(5, form.UltraListView1.Items.Count)
            Assert.Equal("My Music", form.UltraListView1.Items(2).Value)
            Assert.Equal(EmbeddableElementDisplayStyle.Office2010, form.UltraColorPicker1.DisplayStyle)
            Assert.Equal(UIElementButtonStyle.Office2010Button, form.UltraButton1.ButtonStyle)
            Assert.Equal(ToolbarStyle.Office2010, form.UltraToolbarsManager1.Style)
            Assert.Equal(ScrollBarViewStyle.Office2010, form.UltraTree1.ScrollBarLook.ViewStyle)
            ' Assert.Same requires the very shared glyph instance the draw params expose, not an
            ' equal copy.
            Assert.Same(UIElementDrawParams.Office2010RadioButtonGlyphInfo, form.UltraOptionSet1.GlyphInfo)
        End Using
    End Sub

    <Fact>
    Public Sub DisplayStyleCombo_StylesEveryEditor()
        Using form As New Form1()
            form.Show()
            form.cmbDisplayStyle.Value = EmbeddableElementDisplayStyle.OfficeXP
            ' The array is built after the assignment, so each entry holds the style the combo
            ' pushed to that editor.
            For Each style In {form.UltraCalculatorDropDown1.DisplayStyle, form.UltraColorPicker1.DisplayStyle, form.UltraTimeZoneEditor1.DisplayStyle,
                               form.UltraDateTimeEditor1.DisplayStyle, form.UltraFontNameEditor1.DisplayStyle, form.UltraMaskedEdit1.DisplayStyle}
                Assert.Equal(EmbeddableElementDisplayStyle.OfficeXP, style)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ButtonStyleCombo_StylesTheButtonsWithoutOsThemes()
        Using form As New Form1()
            form.Show()
            form.cmbButtonStyle.Value = UIElementButtonStyle.Popup
            Assert.Equal(UIElementButtonStyle.Popup, form.UltraButton1.ButtonStyle)
            Assert.Equal(UIElementButtonStyle.Popup, form.UltraCurrencyEditor1.ButtonStyle)
            Assert.Equal(UIElementButtonStyle.Popup, form.UltraCheckEditor1.ButtonStyle)
            Assert.Equal(UIElementButtonStyle.Popup, form.UltraScrollBar2.ButtonStyle)
            ' Besides taking the style, the scroll bar must have OS theming switched off.
            Assert.Equal(DefaultableBoolean.False, form.UltraScrollBar2.UseOsThemes)
        End Using
    End Sub

    <Fact>
    Public Sub ScrollBarAndToolbarCombos_SetTheirStyles()
        Using form As New Form1()
            form.Show()
            form.cmbViewStyle.Value = ScrollBarViewStyle.Office2007
            Assert.Equal(ScrollBarViewStyle.Office2007, form.UltraScrollBar1.ViewStyle)
            form.cmbStyle.Value = ToolbarStyle.Office2003
            Assert.Equal(ToolbarStyle.Office2003, form.UltraToolbarsManager1.Style)
            ' Choosing a non-2007 toolbar style must leave the 2007 compatibility flag cleared.
            Assert.False(form.UltraToolbarsManager1.Office2007UICompatibility)
            form.cmbScrollBarLook.Value = ScrollBarViewStyle.Standard
            Assert.Equal(ScrollBarViewStyle.Standard, form.UltraTree1.ScrollBarLook.ViewStyle)
            Assert.Equal(ScrollBarViewStyle.Standard, form.UltraListView1.ScrollBarLook.ViewStyle)
        End Using
    End Sub

    <Fact>
    Public Sub GlyphCheckBox_SwitchesBetweenOffice2010AndStandardGlyphs()
        Using form As New Form1()
            form.Show()
            form.chkApplyGlyph.Checked = False
            Assert.Same(UIElementDrawParams.StandardRadioButtonGlyphInfo, form.UltraOptionSet1.GlyphInfo)
            Assert.Same(UIElementDrawParams.StandardCheckBoxGlyphInfo, form.UltraCheckEditor2.GlyphInfo)
            form.chkApplyGlyph.Checked = True
            Assert.Same(UIElementDrawParams.Office2010CheckBoxGlyphInfo, form.UltraCheckEditor2.GlyphInfo)
        End Using
    End Sub

    ' Whether the control, as it paints itself, shows a blue pixel (the Office glyphs' ring and dot).
    Private Shared Function ShowsBlue(control As Control) As Boolean
        Using bitmap As New Bitmap(control.Width, control.Height)
            control.DrawToBitmap(bitmap, New Rectangle(Point.Empty, control.Size))
            For x = 0 To bitmap.Width - 1
                For y = 0 To bitmap.Height - 1
                    Dim c = bitmap.GetPixel(x, y)
                    ' A pixel counts as blue when its blue channel is above 120 and exceeds red by
                    ' more than 60. For example, (R 40, G 90, B 200) qualifies, while a grey of
                    ' 150, 150, 150 does not. The scan stops at the first match.
                    If c.B > 120 AndAlso c.B > c.R + 60 Then Return True
                Next
            Next
        End Using
        Return False
    End Function

    <Fact>
    Public Sub GlyphCheckBox_DrawsTheOffice2010GlyphsBlue_AndTheStandardOnesPlain()
        Using form As New Form1()
            form.Show()
            Application.DoEvents()
            ' Checking the box makes its glyph draw the checked mark, which carries the colour
            ' being looked for.
            form.UltraCheckEditor2.Checked = True
            Assert.True(ShowsBlue(form.UltraOptionSet1))
            Assert.True(ShowsBlue(form.UltraCheckEditor2))
            form.chkApplyGlyph.Checked = False
            Assert.False(ShowsBlue(form.UltraOptionSet1))
            Assert.False(ShowsBlue(form.UltraCheckEditor2))
        End Using
    End Sub

    ' The control as it paints itself.
    Private Shared Function Pixels(control As Control) As Integer()
        Using bitmap As New Bitmap(control.Width, control.Height)
            control.DrawToBitmap(bitmap, New Rectangle(Point.Empty, control.Size))
            ' The pixels are flattened row by row: index i maps to column i Mod Width and row i \
            ' Width, so on a bitmap 4 pixels wide, index 9 is (1, 2). Packed ARGB integers let
            ' NotEqual compare two renderings element by element.
            Return Enumerable.Range(0, bitmap.Width * bitmap.Height).Select(Function(i) bitmap.GetPixel(i Mod bitmap.Width, i \ bitmap.Width).ToArgb()).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub StyleCombos_DrawEachChoiceDifferently()
        Using form As New Form1()
            form.Show()
            Application.DoEvents()
            ' The view style combo starts at its Office 2010 look (the number 6 the form sets).
            Assert.Equal(ScrollBarViewStyle.Office2010, form.cmbViewStyle.Value)
            ' Each step snapshots a control, changes one combo, and requires the new rendering to
            ' differ from the snapshot somewhere.
            Dim before = Pixels(form.UltraScrollBar1)
            form.cmbViewStyle.Value = ScrollBarViewStyle.Office2007
            Assert.NotEqual(before, Pixels(form.UltraScrollBar1))
            before = Pixels(form.UltraCalculatorDropDown1)
            form.cmbDisplayStyle.Value = EmbeddableElementDisplayStyle.OfficeXP
            Assert.NotEqual(before, Pixels(form.UltraCalculatorDropDown1))
            before = Pixels(form.UltraButton1)
            form.cmbButtonStyle.Value = UIElementButtonStyle.Popup
            Assert.NotEqual(before, Pixels(form.UltraButton1))
            before = Pixels(form.UltraTree1)
            form.cmbScrollBarLook.Value = ScrollBarViewStyle.Standard
            Assert.NotEqual(before, Pixels(form.UltraTree1))
        End Using
    End Sub

    <Fact>
    Public Sub ToolbarStyleCombo_ShowsTheStylesColoursOnTheRibbon()
        Using form As New Form1()
            form.Show()
            Application.DoEvents()
            ' The ribbon view is found by its runtime type name, and Single fails unless the top
            ' dock area holds exactly one such control.
            Dim view = form._Form1_Toolbars_Dock_Area_Top.Controls.Cast(Of Control)().Single(Function(c) c.GetType().Name = "RibbonView")
            form.cmbStyle.Value = ToolbarStyle.Office2013
            ' (The ribbon takes changes up while the application is idle.)
            Application.RaiseIdle(EventArgs.Empty)
            ' Colours are compared as ARGB values, so a named colour and an unnamed one with the
            ' same components count as equal.
            Assert.Equal(Color.White.ToArgb(), view.BackColor.ToArgb())
            form.cmbStyle.Value = ToolbarStyle.Office2010
            Application.RaiseIdle(EventArgs.Empty)
            Assert.NotEqual(Color.White.ToArgb(), view.BackColor.ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub ListItemsHaveOneKeyEach()
        Using form As New Form1()
            form.Show()
            Assert.Equal("Value 5", form.UltraListView1.Items(4).Key)
            ' The five item keys must give five distinct values, so no two items share a key.
            Assert.Equal(5, form.UltraListView1.Items.Select(Function(i) i.Key).Distinct().Count())
        End Using
    End Sub

End Class
