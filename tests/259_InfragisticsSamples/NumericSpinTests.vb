Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

' "Add spin buttons" shows the numeric editor's spin buttons and unticking hides them.
Public Class NumericSpinTests

    <Fact>
    Public Sub SpinCheckBox_ShowsAndHidesTheNumericEditorsSpinButtons()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim numeric = DirectCast(form.Controls.Find("ultraNumericEditor", True).Single(), UltraNumericEditor)
            Dim check = DirectCast(form.Controls.Find("chkAddSpinButton", True).Single(), UltraCheckEditor)
            ' The editor is on the second tab, shown as the user picks it.
            Dim tabs = DirectCast(form.Controls.Find("tabControl1", True).Single(), Infragistics.Win.UltraWinTabControl.UltraTabControl)
            tabs.SelectedTab = tabs.Tabs(1)
            Application.DoEvents()
            ' The up-down's arrows are its one child that is no text box.
            Dim arrows = Function() numeric.Controls.Cast(Of Control)().Count(Function(c) Not TypeOf c Is TextBoxBase AndAlso c.Visible)
            Assert.Equal(0, arrows())
            check.Checked = True
            Assert.Equal(1, arrows())
            check.Checked = False
            Assert.Equal(0, arrows())
        Finally
            form.Close()
        End Try
    End Sub

End Class
