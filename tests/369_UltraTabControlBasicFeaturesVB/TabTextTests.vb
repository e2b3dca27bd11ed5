' Checks that editing a tab's Text through the property grid's type descriptor both repaints the
' tab control and lays its multi-row tabs out again. The test picks tab 9 in the tabs combo so the
' grid holds it, records the page top, renames the tab, then waits for a Paint event before
' comparing.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinTabs
Imports UltraTabControl_Basic_Features_VB
Imports Xunit

Public Class TabTextTests

    <Fact>
    Public Sub ATabTextSetInThePropertyGrid_IsDrawnAtOnce_AndTheRowsLaidOutAgain()
        Form1Tests.Run(Sub(form)
                           Dim tabs = form.ultraTabControl1
                           form.coTabLayoutStyle.SelectedItem = TabLayoutStyle.MultiRowAutoSize
                           ' Allowing up to 20 visible rows lets the extra row show and push the
                           ' page down instead of scrolling out of view.
                           form.udMaxVisibleTabRows.Value = 20
                           form.optTabs.Checked = True
                           form.coTabs.SelectedItem = tabs.Tabs(9)
                           ' Pumping messages here lets selection and layout settle, so pageTop is
                           ' measured before the rename.
                           Application.DoEvents()
                           Dim pageTop = tabs.SelectedTab.TabPage.Top
                           Dim painted = False
                           ' The handler is attached before the edit so that a paint caused by the
                           ' rename is caught.
                           AddHandler tabs.Paint, Sub(sender, e) painted = True
                           ' The grid's Text row takes a caption that fills a row.
                           Dim tab = form.pgTab.SelectedObject
                           ' Going through TypeDescriptor uses the same property descriptor the
                           ' grid uses, not a direct assignment to the tab's Text.
                           TypeDescriptor.GetProperties(tab)("Text").SetValue(tab, "Renamed: a caption so long that it takes a whole row of the tab control for itself, beside no other tab")
                           ' Messages are pumped until a Paint arrives or ten seconds pass, so a
                           ' missing repaint fails the assertion rather than hanging the run.
                           Dim deadline = DateTime.Now.AddSeconds(10)
                           While Not painted AndAlso DateTime.Now < deadline
                               Application.DoEvents()
                           End While
                           Assert.True(painted)
                           ' The wider tab takes a row more: the page moves down below the rows.
                           Assert.True(tabs.SelectedTab.TabPage.Top > pageTop)
                       End Sub)
    End Sub

End Class
