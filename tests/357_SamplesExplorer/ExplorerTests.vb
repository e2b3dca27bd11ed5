Imports System.Linq
Imports System.IO
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinTree
Imports SamplesExplorer
Imports Xunit

Public Class ExplorerTests

    ' The data file path is relative, so the explorer reads it from the folder it runs in.
    Private Shared Function NewExplorer() As frmMain
        ' CodeBase, not Location: the runner may run a shadow copy that lacks the data file.
        Environment.CurrentDirectory = Path.GetDirectoryName(New Uri(GetType(frmMain).Assembly.CodeBase).LocalPath)
        Return New frmMain()
    End Function

    Private Shared Function FindSample(ByVal explorer As frmMain, ByVal key As String) As UltraTreeNode
        For Each category As UltraTreeNode In explorer.samplesTree.Nodes
            For Each sample As UltraTreeNode In category.Nodes
                If sample.Key = key Then Return sample
            Next
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub SelectingASampleOpensItsFormInTheExplorer()
        Dim explorer As frmMain = NewExplorer()
        Try
            explorer.Show()
            Dim node As UltraTreeNode = FindSample(explorer, "Sort")
            Assert.NotNull(node)
            explorer.samplesTree.ActiveNode = node
            node.Selected = True
            Dim children As Form() = explorer.MdiChildren
            Assert.Contains(children, Function(f) TypeOf f Is frmSort)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' Choosing an already open sample again brings its tab forward (its form active and in front).
    <Fact>
    Public Sub ChoosingAnOpenSampleAgainBringsItsTabForward()
        Dim explorer As frmMain = NewExplorer()
        Try
            explorer.Show()
            Dim client As MdiClient = explorer.Controls.OfType(Of MdiClient)().Single()
            For Each key As String In New String() {"ExternalFiltering", "Summaries52", "ExternalFiltering"}
                Dim node As UltraTreeNode = FindSample(explorer, key)
                explorer.samplesTree.ActiveNode = node
                node.Selected = True
                Application.DoEvents()
                Assert.Equal(node.Tag.ToString(), explorer.ActiveMdiChild.GetType().ToString())
                Assert.Same(explorer.ActiveMdiChild, client.Controls(0))
            Next
            Assert.Single(explorer.MdiChildren.OfType(Of frmExternalFiltering)())
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
