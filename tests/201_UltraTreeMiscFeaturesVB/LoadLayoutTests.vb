' Checks that loading an XML file which is not a tree layout reports an error and leaves the tree
' as it was. The test writes a small configuration document and picks the XML option in the saving
' and loading panel, then presses Load. A timer answers the open-file dialog with the file's path
' and closes the message box that follows, keeping its caption. After the panel closes, the
' caption and the unchanged node counts are asserted.
Imports Infragistics.Win.UltraWinTree
Imports UltraTree_MiscFeatures_VB
Imports Xunit

Public Class LoadLayoutTests

    Private Shared Function AllControls(parent As Control) As IEnumerable(Of Control)
        ' Flattens the control tree depth first, each control followed by all of its descendants.
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    <Fact>
    Public Sub LoadLayout_OfAnXmlFileThatHoldsNoTreeLayout_ShowsTheMessage_AndKeepsTheTree()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "tree201_" & Guid.NewGuid().ToString("N") & ".config")
        ' Well-formed XML that holds no tree layout, so the load reaches the form's error path
        ' rather than a file-not-found case.
        IO.File.WriteAllText(file, "<?xml version=""1.0""?><configuration><startup><supportedRuntime version=""v4.0"" /></startup></configuration>")
        Dim main As New frmMain()
        Dim caption As String = Nothing
        ' Answers the file dialog with the file, and closes the message box, keeping its caption.
        Dim answerer As New Timer() With {.Interval = 200}
        ' The Windows Forms timer ticks on the UI thread, including inside the modal loops of the
        ' dialog and the message box.
        AddHandler answerer.Tick, Sub()
                                      ' ToList takes a snapshot because closing a form changes
                                      ' OpenForms during the loop; the control panel is modal too,
                                      ' but UsePanel closes it, so it is skipped.
                                      For Each open As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso Not TypeOf f Is frmControlPanel).ToList()
                                          Dim controls = AllControls(open).ToList()
                                          ' The open-file dialog is told apart from the message
                                          ' box by its editable combo box for the file name.
                                          Dim name = controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                                          If name IsNot Nothing Then
                                              name.Text = file
                                              ' First throws if the dialog has no button captioned
                                              ' Open.
                                              controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                                          Else
                                              caption = open.Text
                                              open.Close()
                                          End If
                                      Next
                                  End Sub
        Try
            main.Show()
            Application.DoEvents()
            Dim tree = FeatureControlPanelTests.Find(Of UltraTree)(main, "ultraTree1")
            ' Started only now so its ticks meet the dialogs opened by Load and not an earlier
            ' form.
            answerer.Start()
            FeatureControlPanelTests.UsePanel(main, NewFeatureType.SavingLoadingLayouts,
                Sub(panel)
                    FeatureControlPanelTests.Find(Of RadioButton)(panel, "optXml").Checked = True
                    FeatureControlPanelTests.Find(Of Button)(panel, "cmdLoad").PerformClick()
                End Sub)
            Assert.Equal("Load error", caption)
            ' Ten roots and ten children under the first root are the loaded tree's counts, so the
            ' failed load changed nothing.
            Assert.Equal(10, tree.Nodes.Count)
            Assert.Equal(10, tree.Nodes(0).Nodes.Count)
        Finally
            ' Disposing the timer stops its ticks before the form closes and the file is deleted.
            answerer.Dispose()
            main.Close()
            IO.File.Delete(file)
        End Try
    End Sub

End Class
