' Tests the main form's print path: showing MainForm opens a filled calendar child, the File
' menu's first item previews that child's document, and the selected tab changes how many pages it
' prints. The preview is caught by a timer started before the click. The timer polls
' Application.OpenForms, records the preview dialog's Document and closes the dialog, so the
' assertion after PerformClick has something to compare.
Imports System.Windows.Forms
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinSchedule
Imports PrintPreview_Basic_Features
Imports Xunit

Public Class PrintStartTests

    <Fact>
    Public Sub Start_OpensTheFilledChild_AndPreviewsItsDocument()
        Dim form As New MainForm()
        Dim previewed As Object = Nothing
        ' 200 ms polling; the handler stops the timer before closing the dialog, so it acts only
        ' on the first preview it finds.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms
                                       If TypeOf open Is UltraPrintPreviewDialog Then
                                           timer.Stop()
                                           previewed = CType(open, UltraPrintPreviewDialog).Document
                                           open.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        Try
            form.Show()
            Dim child = CType(form.ActiveMdiChild, ISupportPrint)
            ' The active child starts filled with 220 appointments before anything is printed.
            Assert.Equal(220, CType(child.PrintDocument, UltraSchedulePrintDocument).CalendarInfo.Appointments.Count)
            timer.Start()
            ' The menu is found by its text including the ampersand mnemonic; Single throws unless
            ' exactly one top-level item matches.
            form.MainMenuStrip.Items.OfType(Of ToolStripMenuItem)().Single(Function(i) i.Text = "&File").DropDownItems(0).PerformClick()
            ' The preview must show the child's own document instance, not a copy.
            Assert.Same(child.PrintDocument, previewed)
        Finally
            ' Disposed even when no preview appeared and the timer never stopped itself.
            timer.Dispose()
            form.Close()
        End Try
    End Sub

    ' The Day tab prints a heading for each day of appointments, the Month tab one for each month: Day's print takes more pages.
    <Fact>
    Public Sub DayTab_PrintsMorePagesThanMonthTab()
        Dim form As New MainForm()
        Try
            form.Show()
            ' Find with True searches nested controls, so the tab control is found wherever it
            ' sits in the child.
            Dim tabs = CType(form.ActiveMdiChild.Controls.Find("ultraTabControl1", True).Single(), Infragistics.Win.UltraWinTabControl.UltraTabControl)
            Dim pages = Function(key As String) As Integer
                            tabs.SelectedTab = tabs.Tabs(key)
                            ' The pages as the preview dialog prints them (no printer is installed here).
                            Dim print = GetType(UltraPrintDocument).GetMethod("PrintToImages", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                            ' PrintToImages is non-public on UltraPrintDocument, so it is invoked
                            ' by reflection on the active child's document; the size of the
                            ' returned collection is the page count.
                            Return CType(print.Invoke(CType(form.ActiveMdiChild, ISupportPrint).PrintDocument, Nothing), ICollection).Count
                        End Function
            Dim month = pages("Month")
            ' The Month count is passed as the failure message, so a failing run shows it.
            Assert.True(pages("Day") > month, month.ToString())
        Finally
            form.Close()
        End Try
    End Sub

End Class
