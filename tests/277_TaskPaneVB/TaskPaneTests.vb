' Tests the task pane control hosted in a plain form, docked left. Run passes the pane and its
' NewDocument group to each test. Click calls the pane's private item click handler as the
' explorer bar would, and TitleOfDialogShownBy runs an action while a timer closes any modal
' dialog it opens. The caller gets the dialog's title, or Nothing when no dialog appeared.
Imports System.Reflection
Imports Infragistics.Win.UltraWinExplorerBar
Imports TaskPane.VB
Imports Xunit

Public Class TaskPaneTests

    Private Shared Sub Run(test As Action(Of igTaskPane, UltraExplorerBarGroup))
        Dim host As New Form()
        Dim pane As New igTaskPane() With {.Dock = DockStyle.Left}
        host.Controls.Add(pane)
        Try
            host.Show()
            test(pane, pane.explorerBar.Groups("NewDocument"))
        Finally
            host.Close()
        End Try
    End Sub

    Private Shared Function Item(group As UltraExplorerBarGroup, key As String) As UltraExplorerBarItem
        Return group.Items.Cast(Of UltraExplorerBarItem)().Single(Function(i) i.Key = key)
    End Function

    ''' <summary>Clicks the item as the bar's ItemClick hands it to the pane, closing any file dialog it opens (as a cancel).</summary>
    Private Shared Function Click(pane As igTaskPane, item As UltraExplorerBarItem) As String
        ' The explorer bar itself is passed as the sender, with the clicked item wrapped in
        ' ItemEventArgs.
        Return TitleOfDialogShownBy(Sub() GetType(igTaskPane).GetMethod("explorerBar_ItemClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(pane, New Object() {pane.explorerBar, New ItemEventArgs(item)}))
    End Function

    ''' <summary>Runs the action, closing any modal dialog it opens (as a cancel); gives that dialog's title.</summary>
    Private Shared Function TitleOfDialogShownBy(action As Action) As String
        Dim dialogTitle As String = Nothing
        ' A blocking ShowDialog keeps pumping messages, so this timer's Tick runs inside the
        ' dialog's loop and can close it, letting the action return.
        Dim closer As New Timer() With {.Interval = 300}
        AddHandler closer.Tick, Sub()
                                    ' The open forms are copied to a list first, because closing a
                                    ' form changes the collection being walked.
                                    For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        ' Only modal forms are closed, so the host form stays
                                        ' open.
                                        If open.Modal Then
                                            dialogTitle = open.Text
                                            open.Close()
                                        End If
                                    Next
                                End Sub
        closer.Start()
        Try
            action()
        Finally
            ' Stopped in Finally so the timer cannot close a later dialog.
            closer.Stop()
        End Try
        Return dialogTitle
    End Function

    <Fact>
    Public Sub Load_BuildsTheTaskGroup_WithItsLinksAndImages()
        Run(Sub(pane, group)
                ' The pane loads six images for its links.
                Assert.Equal(6, pane.imageList1.Images.Count)
                Dim keys = group.Items.Cast(Of UltraExplorerBarItem)().Select(Function(i) i.Key).ToArray()
                Assert.Equal("OpenDocument", keys(0))
                Assert.Contains("Document4", keys)
                Assert.Contains("PlayVideoFile", keys)
                ' Labels and separators are styled as such, and the document link is indented 36.
                Assert.Equal(ItemStyle.Label, Item(group, "OpenDocument").Settings.Style)
                Assert.Equal(ItemStyle.Separator, Item(group, "Separator1").Settings.Style)
                Assert.Equal("Document 3", Item(group, "Document3").Text)
                Assert.Equal(36, Item(group, "Document3").Settings.Indent)
                Assert.NotNull(Item(group, "MoreDocuments").Settings.AppearancesSmall.Appearance.Image)
                Assert.Equal(UltraExplorerBarStyle.Listbar, pane.explorerBar.Style)
            End Sub)
    End Sub

    <Fact>
    Public Sub LabelsSeparatorsAndTheEmailLink_DoNothing()
        Run(Sub(pane, group)
                ' None of these three items opens a dialog, so no title comes back.
                Assert.Null(Click(pane, Item(group, "OpenDocument")))
                Assert.Null(Click(pane, Item(group, "Separator1")))
                Assert.Null(Click(pane, Item(group, "BlankEmail")))
            End Sub)
    End Sub

    <Theory>
    <InlineData("MoreDocuments", "Open a Text Document", "txt")>
    <InlineData("PlayWaveFile", "Open a Wave File", "wav")>
    <InlineData("PlayVideoFile", "Open a Video File", "avi")>
    Public Sub FileLinks_AskForTheirKindOfFile_AndACancelledDialogOpensNothing(key As String, title As String, extension As String)
        Run(Sub(pane, group)
                Assert.Equal(title, Click(pane, Item(group, key)))
                ' Each link sets the dialog's default extension; after the cancel no file name is
                ' kept and only single selection is allowed.
                Assert.Equal(extension, pane.openFileDialog1.DefaultExt)
                Assert.Equal("", pane.openFileDialog1.FileName)
                Assert.False(pane.openFileDialog1.Multiselect)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheLastLink_ScrolledIntoViewWithTheWheel_OpensTheVideoDialog()
        Run(Sub(pane, group)
                Dim bar = pane.explorerBar
                Dim raise = Sub(name As String, e As MouseEventArgs) GetType(Control).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, New Object() {e})
                ' The group is taller than the bar, so the last link is hidden until it is
                ' scrolled into view.
                Assert.True(bar.Controls.OfType(Of VScrollBar)().Single().Visible)
                ' Ten wheel notches downward at (20, 100), then a left press 12 pixels above the
                ' bar's bottom edge.
                For i = 1 To 10
                    raise("OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 20, 100, -120))
                Next
                ' The last link now lies at the bottom of the bar.
                Assert.Equal("Open a Video File", TitleOfDialogShownBy(Sub() raise("OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 20, bar.ClientSize.Height - 12, 0))))
            End Sub)
    End Sub

End Class
