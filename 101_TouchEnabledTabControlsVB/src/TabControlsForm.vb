' Builds a demo form that applies a Metro application style and lets the user change a tab control
' and a tab strip control through combo and check editors. Each editor's change handler writes one
' display property, such as scroll buttons, close button location, style or the tab list button,
' to its target control. The load handler sets the starting selections, and the handlers apply
' them. A button turns the touch provider on and off, and the tab strip reports its selected tab
' in a text editor.
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.UltraWinTabs
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win
Imports Infragistics.Win.Touch
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc

Public Class TabControlsForm

    Private Sub TabControlsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The style library is loaded into StyleManager before the editors are set, so the styled
        ' look applies while the starting values take effect.
        Dim styleLibrary = New GetStyleLibraryMetro()
        StyleManager.Load(styleLibrary.GetIsl())

        ' Setting SelectedIndex on each editor fires its ValueChanged handler below, so these
        ' lines also push the starting values onto the two tab controls. Which option each index
        ' picks depends on the item order in the editors.
        Me.ultraComboEditor_Tab_ScrollButtons.SelectedIndex = 2
        Me.ultraComboEditor_Tab_CloseButtons.SelectedIndex = 1
        Me.ultraComboEditor_Tab_Style.SelectedIndex = 0

        Me.ultraComboEditor_TabStrip_ScrollButtons.SelectedIndex = 2
        Me.ultraComboEditor_TabStrip_CloseButtons.SelectedIndex = 1
        Me.ultraComboEditor_TabStrip_Style.SelectedIndex = 0
    End Sub

    Private Sub btnEnableTouch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEnableTouch.Click
        ' The provider's Enabled flag is the only touch state. The caption is chosen from the new
        ' value, so once touch is enabled the button offers to disable it, and the reverse.
        Me.UltraTouchProvider1.Enabled = Not Me.UltraTouchProvider1.Enabled
        Me.btnEnableTouch.Text = If(Me.UltraTouchProvider1.Enabled, My.Resources.Button_Disable_Touch, My.Resources.Button_Enable_Touch)
    End Sub

#Region "Tab Tab"

    Private Sub UltraComboEditor_Tab_ScrollButton_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ultraComboEditor_Tab_ScrollButtons.ValueChanged
        ' The handler reads its editor field directly rather than the sender, so it only ever acts
        ' on this one editor.
        Dim ultraEditor As UltraComboEditor = Me.ultraComboEditor_Tab_ScrollButtons

        If ultraEditor IsNot Nothing AndAlso ultraEditor.SelectedItem IsNot Nothing Then
            ' Items are matched by their exact display text. Any text not listed here, or a change
            ' in spelling or case, leaves ScrollButtonTypes unchanged without an error.
            Select Case ultraEditor.SelectedItem.DisplayText
                Case "Default"
                    Me.UltraTabControl1.ScrollButtonTypes = ScrollButtonTypes.Default
                    Exit Select
                Case "FirstLast"
                    Me.UltraTabControl1.ScrollButtonTypes = ScrollButtonTypes.FirstLast
                    Exit Select
                Case "NextPrevious"
                    Me.UltraTabControl1.ScrollButtonTypes = ScrollButtonTypes.NextPrevious
                    Exit Select
                Case "NextPagePreviousPage"
                    Me.UltraTabControl1.ScrollButtonTypes = ScrollButtonTypes.NextPagePreviousPage
                    Exit Select
                Case "None"
                    Me.UltraTabControl1.ScrollButtonTypes = ScrollButtonTypes.None
                    Exit Select
                Case "Thumb"
                    Me.UltraTabControl1.ScrollButtonTypes = ScrollButtonTypes.Thumb
                    Exit Select
            End Select
        End If

    End Sub

    Private Sub UltraComboEditor_Tab_CloseButton_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ultraComboEditor_Tab_CloseButtons.ValueChanged
        Dim ultraEditor As UltraComboEditor = Me.ultraComboEditor_Tab_CloseButtons

        If ultraEditor IsNot Nothing AndAlso ultraEditor.SelectedItem IsNot Nothing Then
            ' The index is cast straight to the enum, so the editor's items must be in the same
            ' order as the enum's underlying values. For example, index 1 becomes the
            ' TabCloseButtonLocation member whose value is 1. An index with no matching member is
            ' still assigned as a raw value.
            Me.UltraTabControl1.CloseButtonLocation = CType(ultraEditor.SelectedIndex, TabCloseButtonLocation)
        End If
    End Sub

    Private Sub UltraComboEditor_Tab_Style_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ultraComboEditor_Tab_Style.ValueChanged
        Dim ultraEditor As UltraComboEditor = Me.ultraComboEditor_Tab_Style

        If ultraEditor IsNot Nothing AndAlso ultraEditor.SelectedItem IsNot Nothing Then
            ' As with scroll buttons, only the three listed display texts change Style, and any
            ' other text is ignored.
            Select Case ultraEditor.SelectedItem.DisplayText
                Case "Default"
                    Me.UltraTabControl1.Style = UltraTabControlStyle.Default
                    Exit Select
                Case "NotePage"
                    Me.UltraTabControl1.Style = UltraTabControlStyle.NotePage
                    Exit Select
                Case "NotePageFlat"
                    Me.UltraTabControl1.Style = UltraTabControlStyle.NotePageFlat
                    Exit Select
            End Select
        End If
    End Sub

    Private Sub UltraCheckEditor_Tab_ShowListButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ultraCheckEditor_Tab_ShowListButton.CheckedChanged
        ' The new value comes from the property, not from the check state. It toggles between True
        ' and Default, so it matches the checkbox only while both start in step. If the property
        ' starts as False, the first click sets True.
        Me.UltraTabControl1.ShowTabListButton = If(Me.UltraTabControl1.ShowTabListButton <> DefaultableBoolean.[True], DefaultableBoolean.[True],
                                                   DefaultableBoolean.[Default])
    End Sub

#End Region

#Region "Tab Strip"

    Private Sub UltraComboEditor_TabStrip_ScrollButton_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ultraComboEditor_TabStrip_ScrollButtons.ValueChanged
        ' This is the same text-to-enum mapping as the tab control handler, applied to the tab
        ' strip. The two must be kept in step if options are added.
        Dim ultraEditor As UltraComboEditor = Me.ultraComboEditor_TabStrip_ScrollButtons

        If ultraEditor IsNot Nothing AndAlso ultraEditor.SelectedItem IsNot Nothing Then
            Select Case ultraEditor.SelectedItem.DisplayText
                Case "Default"
                    Me.UltraTabStripControl1.ScrollButtonTypes = ScrollButtonTypes.Default
                    Exit Select
                Case "FirstLast"
                    Me.UltraTabStripControl1.ScrollButtonTypes = ScrollButtonTypes.FirstLast
                    Exit Select
                Case "NextPrevious"
                    Me.UltraTabStripControl1.ScrollButtonTypes = ScrollButtonTypes.NextPrevious
                    Exit Select
                Case "NextPagePreviousPage"
                    Me.UltraTabStripControl1.ScrollButtonTypes = ScrollButtonTypes.NextPagePreviousPage
                    Exit Select
                Case "None"
                    Me.UltraTabStripControl1.ScrollButtonTypes = ScrollButtonTypes.None
                    Exit Select
                Case "Thumb"
                    Me.UltraTabStripControl1.ScrollButtonTypes = ScrollButtonTypes.Thumb
                    Exit Select
            End Select
        End If
    End Sub

    Private Sub UltraComboEditor_TabStrip_CloseButton_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ultraComboEditor_TabStrip_CloseButtons.ValueChanged
        Dim ultraEditor As UltraComboEditor = Me.ultraComboEditor_TabStrip_CloseButtons

        If ultraEditor IsNot Nothing AndAlso ultraEditor.SelectedItem IsNot Nothing Then
            ' As for the tab control, the editor's item order must match TabCloseButtonLocation's
            ' values, because the index is cast directly.
            Me.UltraTabStripControl1.CloseButtonLocation = CType(ultraEditor.SelectedIndex, TabCloseButtonLocation)
        End If
    End Sub

    Private Sub UltraComboEditor_TabStrip_Style_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ultraComboEditor_TabStrip_Style.ValueChanged
        Dim ultraEditor As UltraComboEditor = Me.ultraComboEditor_TabStrip_Style

        If ultraEditor IsNot Nothing AndAlso ultraEditor.SelectedItem IsNot Nothing Then
            ' Only Default, NotePage and NotePageFlat are recognised, and any other display text
            ' leaves the strip's Style as it is.
            Select Case ultraEditor.SelectedItem.DisplayText
                Case "Default"
                    Me.UltraTabStripControl1.Style = UltraTabControlStyle.Default
                    Exit Select
                Case "NotePage"
                    Me.UltraTabStripControl1.Style = UltraTabControlStyle.NotePage
                    Exit Select
                Case "NotePageFlat"
                    Me.UltraTabStripControl1.Style = UltraTabControlStyle.NotePageFlat
                    Exit Select
            End Select
        End If
    End Sub

    Private Sub UltraCheckEditor_TabStrip_ShowListButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ultraCheckEditor_TabStrip_ShowListButton.CheckedChanged
        ' This toggles between True and Default from the current property value, ignoring the
        ' checkbox's Checked state.
        Me.UltraTabStripControl1.ShowTabListButton = If(Me.UltraTabStripControl1.ShowTabListButton <> DefaultableBoolean.[True], DefaultableBoolean.[True],
                                                        DefaultableBoolean.[Default])
    End Sub

    Private Sub UltraTabStripControl1_TabStrip_SelectedTabChanged(ByVal sender As Object, ByVal e As SelectedTabChangedEventArgs) Handles UltraTabStripControl1.SelectedTabChanged
        ' Tab.Index is zero-based, so one is added to show a one-based position. For example,
        ' selecting the third tab, index 2, shows "3".
        Dim textTest As Integer = e.Tab.Index + 1
        Me.ultraTextEditor_TabStrip.Text = textTest.ToString()
    End Sub

#End Region

End Class
