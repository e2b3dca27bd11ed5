''' <summary>
''' A demonstration form that shows Infragistics controls in Office 2010 styling and lets the user
''' switch each styling property at run time. On load, each style combo is bound to the members of
''' one enum, the sample tree, option set and list view are filled, and then each combo and the
''' glyph check box are given their Office 2010 choice. Each SelectionChanged handler casts its
''' combo's Value back to that combo's enum and writes it to one or more target controls. The
''' handlers depend on load binding every combo to the matching enum first.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Shared by InitializeControls for every display string. ResourceManager.GetString returns
    ''' Nothing for a key it cannot find.
    ''' </summary>
    Dim rm As System.Resources.ResourceManager = My.Resources.Resources.ResourceManager
#Region "Form Functions"

    Private Sub InitializeControls()

        Me.UltraOptionSet1.Items.Add(rm.GetString("Value1"))
        Me.UltraOptionSet1.Items.Add(rm.GetString("Value2"))
        Me.UltraOptionSet1.Items.Add(rm.GetString("Value3"))

        ' Builds a 10 x 10 x 10 tree of 10 roots, 100 children and 1000 grandchildren, 1110 nodes
        ' in all. Every key carries all of its indices, so no two repeat; for example i=3, j=4,
        ' k=7 gives the GrandchildNode text followed by " 3,4,7".
        For i = 1 To 10
            Dim key As String = rm.GetString("RootNode") + " " + i.ToString
            Dim root As Infragistics.Win.UltraWinTree.UltraTreeNode = Me.UltraTree1.Nodes.Add(key)
            For j = 1 To 10
                key = rm.GetString("ChildNode") + " " + i.ToString + "," + j.ToString
                Dim child As Infragistics.Win.UltraWinTree.UltraTreeNode = root.Nodes.Add(key)
                For k = 1 To 10
                    key = rm.GetString("GrandchildNode") + " " + i.ToString + "," + j.ToString + "," + k.ToString
                    child.Nodes.Add(key)
                Next
            Next
        Next
        ' Each item is added and then reached by position, so indices 0 to 4 match the five Add
        ' calls only if the list view starts empty.
        Me.UltraListView1.Items.Add(rm.GetString("Value1"))
        Me.UltraListView1.Items(0).Value = rm.GetString("Projects")
        Me.UltraListView1.Items.Add(rm.GetString("Value2"))
        Me.UltraListView1.Items(1).Value = rm.GetString("SampleApp")
        Me.UltraListView1.Items.Add(rm.GetString("Value3"))
        Me.UltraListView1.Items(2).Value = rm.GetString("MyMusic")
        Me.UltraListView1.Items.Add(rm.GetString("Value4"))
        Me.UltraListView1.Items(3).Value = rm.GetString("Documents")
        Me.UltraListView1.Items.Add(rm.GetString("Value5"))
        Me.UltraListView1.Items(4).Value = rm.GetString("Favourites")
        Me.UltraListView1.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        ' The integer Image values below are indexes into imageList1, so it must hold at least
        ' five images.
        Me.UltraListView1.ViewSettingsList.ImageList = Me.imageList1
        Me.UltraListView1.Items(0).Appearance.Image = 0
        Me.UltraListView1.Items(1).Appearance.Image = 1
        Me.UltraListView1.Items(2).Appearance.Image = 2
        Me.UltraListView1.Items(3).Appearance.Image = 3
        Me.UltraListView1.Items(4).Appearance.Image = 4


    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Binding to Enum.GetValues makes each combo's Value a boxed enum member, which the
        ' DirectCast calls in the handlers depend on. cmbViewStyle and cmbScrollBarLook share the
        ' ScrollBarViewStyle enum but drive different controls.
        Me.cmbDisplayStyle.DataSource = System.Enum.GetValues(GetType(Infragistics.Win.EmbeddableElementDisplayStyle))
        Me.cmbViewStyle.DataSource = System.Enum.GetValues(GetType(Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle))

        Me.cmbStyle.DataSource = System.Enum.GetValues(GetType(Infragistics.Win.UltraWinToolbars.ToolbarStyle))
        Me.cmbButtonStyle.DataSource = System.Enum.GetValues(GetType(Infragistics.Win.UIElementButtonStyle))
        Me.cmbScrollBarLook.DataSource = System.Enum.GetValues(GetType(Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle))
        ' The sample controls are filled before the Office 2010 choices are assigned below.
        InitializeControls()
        Me.cmbDisplayStyle.Value = Infragistics.Win.EmbeddableElementDisplayStyle.Office2010
        Me.cmbButtonStyle.Value = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cmbViewStyle.Value = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2010
        Me.cmbStyle.Value = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2010
        Me.chkApplyGlyph.Checked = True

        Me.cmbScrollBarLook.Value = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2010

    End Sub

#End Region

#Region "Editors"

#Region "cmbDisplayStyle_SelectionChanged()"

    Private Sub cmbDisplayStyle_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDisplayStyle.SelectionChanged

        ' One display-style choice is applied to all six editors, so they always show the same
        ' style.
        Me.UltraCalculatorDropDown1.DisplayStyle = DirectCast(CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.UltraColorPicker1.DisplayStyle = DirectCast(CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.UltraTimeZoneEditor1.DisplayStyle = DirectCast(CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.UltraDateTimeEditor1.DisplayStyle = DirectCast(CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.UltraFontNameEditor1.DisplayStyle = DirectCast(CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.UltraMaskedEdit1.DisplayStyle = DirectCast(CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value, Infragistics.Win.EmbeddableElementDisplayStyle)

    End Sub
#End Region

    Private Sub cmbViewStyle_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbViewStyle.SelectionChanged

        ' This combo styles only the standalone UltraScrollBar1. UltraScrollBar2 is driven by
        ' cmbButtonStyle, and the tree and list view scroll bars by cmbScrollBarLook.
        Me.UltraScrollBar1.ViewStyle = DirectCast(CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value, Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle)

    End Sub

#End Region

#Region "ToolBars"

#Region "cmbStyle_SelectionChanged()"

    Private Sub cmbStyle_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStyle.SelectionChanged

        ' Office2007UICompatibility is set to False on every selection, before the new Style is
        ' assigned.
        Me.UltraToolbarsManager1.Office2007UICompatibility = False
        Me.UltraToolbarsManager1.Style = DirectCast(CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value, Infragistics.Win.UltraWinToolbars.ToolbarStyle)

    End Sub

#End Region

#End Region

#Region "Buttons"

#Region "cmbButtonStyle_SelectionChanged()"

    Private Sub cmbButtonStyle_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbButtonStyle.SelectionChanged

        ' Each control has OS themes turned off before its ButtonStyle is set, so the chosen
        ' button style governs how it is drawn rather than the system theme. The same pair of
        ' steps is repeated for all four controls.
        Me.UltraButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.UltraButton1.ButtonStyle = DirectCast(CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value, Infragistics.Win.UIElementButtonStyle)

        Me.UltraCurrencyEditor1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.UltraCurrencyEditor1.ButtonStyle = DirectCast(CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value, Infragistics.Win.UIElementButtonStyle)

        Me.UltraCheckEditor1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.UltraCheckEditor1.ButtonStyle = DirectCast(CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value, Infragistics.Win.UIElementButtonStyle)

        Me.UltraScrollBar2.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.UltraScrollBar2.ButtonStyle = DirectCast(CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value, Infragistics.Win.UIElementButtonStyle)

    End Sub
#End Region

#End Region

#Region "Option Set"

#Region "chkApplyGlyph_CheckedChanged()"
    Private Sub chkApplyGlyph_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkApplyGlyph.CheckedChanged

        ' The check box switches two controls together: checked gives the option set Office 2010
        ' radio glyphs and UltraCheckEditor2 Office 2010 check box glyphs, and unchecked gives
        ' both the standard glyphs.
        If Me.chkApplyGlyph.Checked = True Then

            Me.UltraOptionSet1.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010RadioButtonGlyphInfo
            Me.UltraCheckEditor2.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
        Else
            Me.UltraOptionSet1.GlyphInfo = Infragistics.Win.UIElementDrawParams.StandardRadioButtonGlyphInfo
            Me.UltraCheckEditor2.GlyphInfo = Infragistics.Win.UIElementDrawParams.StandardCheckBoxGlyphInfo
        End If

    End Sub
#End Region

#End Region


#Region "ScrollBar Look"

#Region "cmbScrollBarLook_SelectionChanged"

    Private Sub cmbScrollBarLook_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbScrollBarLook.SelectionChanged
        ' One selection sets the embedded scroll bar style of both the tree and the list view.
        Me.UltraTree1.ScrollBarLook.ViewStyle = DirectCast(CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value, Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle)
        Me.UltraListView1.ScrollBarLook.ViewStyle = DirectCast(CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value, Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle)
    End Sub

#End Region

#End Region

End Class
