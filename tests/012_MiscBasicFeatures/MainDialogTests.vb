Imports MiscBasicFeatures
Imports Xunit

Public Class MainDialogTests

    <Fact>
    Public Sub MainDialog_OpensWithItsTabs()
        Dim dialog As New MainDialog()
        Try
            dialog.Show()
            Assert.Equal("Misc Basic Features", dialog.Text)
            Assert.NotEmpty(dialog.Controls.Find("tabButtonOptions", True))
        Finally
            dialog.Close()
        End Try
    End Sub

End Class
