' Checks the dialog's starting state and its link to the manager. Run shows the dialog, pumps
' pending messages, runs the test and always closes the dialog. One test reads the title, the
' manager's MDI parent and the two documents, then unchecks the tooltip checkbox to see the
' manager follow. The other clicks Options twice to check that a single owned options dialog is
' reused.
Imports Infragistics.Win.UltraWinTabbedMdi
Imports TabbedMdiManager_Basic_Features
Imports Xunit

' The part's start: the base dialog as MDI parent with the manager, two documents, the settings
' controls and the Options menu item.
Public Class TabbedMdiDialogTests

    Private Shared Sub Run(test As Action(Of TabbedMdiDialog))
        Dim dialog As New TabbedMdiDialog()
        Try
            dialog.Show()
            Application.DoEvents()
            test(dialog)
        Finally
            dialog.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Start_ShowsTwoDocuments_AndTheSettingsOfItsManager()
        Run(Sub(dialog)
                Assert.Equal("UltraTabbedMdiManager Basic Features", dialog.Text)
                Assert.Same(dialog, dialog.Manager.MdiParent)
                ' OfType keeps only MdiChildForm instances, and the expected order is the
                ' children's order in MdiChildren.
                Assert.Equal({"Document 1", "Document 2"}, dialog.MdiChildren.OfType(Of MdiChildForm)().Select(Function(f) f.Text).ToArray())

                Dim general = dialog.Controls.Find("chkShowTooltips", True).Single()
                ' Checked is set in code. The next assertion needs the dialog to pass the change
                ' into ShowToolTips at once.
                DirectCast(general, CheckBox).Checked = False
                Assert.False(dialog.Manager.ShowToolTips)
            End Sub)
    End Sub

    <Fact>
    Public Sub Options_OpensOneOptionsDialog_OnTheManager()
        Run(Sub(dialog)
                Dim options = dialog.MainMenuStrip.Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "Options")
                options.PerformClick()
                ' Single requires exactly one owned OptionsDialog after the first click.
                Dim shown = dialog.OwnedForms.OfType(Of OptionsDialog)().Single()
                Assert.True(shown.Visible)
                Assert.Same(dialog.Manager, shown.propertyGridTabbedMdi.SelectedObject)
                ' A second click must bring back the same instance. A new dialog would make Single
                ' throw or fail the Same check.
                options.PerformClick()
                Assert.Same(shown, dialog.OwnedForms.OfType(Of OptionsDialog)().Single())
            End Sub)
    End Sub

End Class
