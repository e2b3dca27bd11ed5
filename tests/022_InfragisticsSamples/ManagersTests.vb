' Checks that the samples library gives Nothing, both for the data folder path when the folder is
' not registered and for an icon that is not embedded.
Imports Infragistics.Samples
Imports Xunit

Public Class ManagersTests

    <Fact>
    Public Sub DataPath_IsNothing_WhenTheSamplesFolderIsNotRegistered()
        Assert.Null(Common.DataPath)
    End Sub

    <Fact>
    Public Sub GetBitmap_ForAnIconThatIsNotEmbedded_ReturnsNothing()
        Using icons As New IconManager()
            Assert.Null(icons.GetBitmap(IconGroup.Customers, IconSize.Medium))
        End Using
    End Sub

End Class
