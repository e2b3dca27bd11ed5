' The test first shows a Modeless template and cancels it. It then switches to Modal and calls
' EndedWhileHeld twice: once ending with OK after typing a last name, and once closing the host
' window after typing another name. EndedWhileHeld arms a 100 ms Windows Forms timer before
' ShowEditTemplate, because a modal template blocks that call until its dialog closes. The tick
' runs inside the dialog's message loop and checks that the dialog is holding the grid. It then
' either runs the finish action or cancels, so the call returns. After each round the explorer and
' grid must be enabled again.
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' frmRowEditTemplate, Display Mode Modal: OK or the window's close box ends the template's dialog and gives the program back, also after a Modeless one.
Public Class ModalRowEditTemplateTests

    <Fact>
    Public Sub ModalEndsAndGivesTheProgramBack()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmRowEditTemplate = OpenSample(Of frmRowEditTemplate)(explorer, "RowEditTemplate", New List(Of String))
            Dim mode As UltraComboEditor = Field(Of UltraComboEditor)(form, "cboDisplayMode")
            Dim g As UltraGrid = Field(Of UltraGrid)(form, "ultraGrid1")
            Dim lastName As Control = Field(Of Control)(form, "ugcpLastName1").Controls(0)
            mode.Value = RowEditTemplateDisplayMode.Modeless
            Assert.True(g.Rows(3).ShowEditTemplate())
            Field(Of Button)(form, "btnCancel1").PerformClick()
            mode.Value = RowEditTemplateDisplayMode.Modal
            Assert.True(EndedWhileHeld(form, g.Rows(6), Sub(host)
                                                            lastName.Text = "Fullerton"
                                                            Field(Of Button)(form, "btnOK1").PerformClick()
                                                        End Sub))
            Assert.True(explorer.Enabled AndAlso g.Enabled)
            Assert.Equal("Fullerton", g.Rows(6).Cells("LastName").Text)
            Assert.True(EndedWhileHeld(form, g.Rows(6), Sub(host)
                                                            lastName.Text = "Closed"
                                                            host.Close()
                                                        End Sub))
            Assert.True(explorer.Enabled AndAlso g.Enabled)
            ' The cell still reads Fullerton, so "Closed", typed before the close box ended the
            ' dialog, was not written to the row.
            Assert.Equal("Fullerton", g.Rows(6).Cells("LastName").Text)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ''' <summary>Opens the row's template and, while its dialog holds the grid with OK answering, ends it by finish (else by its DialogResult); whether it was held and has ended.</summary>
    Private Shared Function EndedWhileHeld(ByVal form As frmRowEditTemplate, ByVal row As UltraGridRow, ByVal finish As Action(Of Form)) As Boolean
        Dim held As Boolean = False
        ' The timer is started before ShowEditTemplate because a modal template does not return
        ' from that call until its dialog ends. The tick is the only code that runs while the
        ' dialog is up.
        Dim whileShown As New Timer() With {.Interval = 100}
        AddHandler whileShown.Tick, Sub(s, e)
                                        whileShown.Stop()
                                        Dim host As Form = Field(Of Control)(form, "retEmployees").FindForm()
                                        held = host.Modal AndAlso Not Field(Of UltraGrid)(form, "ultraGrid1").Enabled AndAlso Field(Of Button)(form, "btnOK1").Enabled
                                        ' When the dialog is not held, setting DialogResult to
                                        ' Cancel still ends it. ShowEditTemplate then returns and
                                        ' the test fails on held instead of hanging.
                                        If held Then finish(host) Else host.DialogResult = DialogResult.Cancel
                                    End Sub
        whileShown.Start()
        Assert.True(row.ShowEditTemplate())
        whileShown.Dispose()
        ' held stays False if the tick never ran. For example, a template that returns at once
        ' gets its timer disposed before any tick.
        Return held AndAlso Not Field(Of Control)(form, "retEmployees").Visible
    End Function

End Class
