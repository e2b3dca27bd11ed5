Imports System.Threading
Imports Xunit

' Rebuilding the sample data many times (each grid sample asks for it anew) must not run out of order IDs.
Public Class DataMakerTests

    <Fact>
    Public Sub ManyRebuilds_Finish()
        Dim worker As New Thread(Sub()
                                     For i As Integer = 1 To 1000
                                         Dim cs As Data.DataSet = Global.System.Data.Testing.DataMaker.TwoBands
                                         Dim vb As Data.DataSet = SamplesExplorer.DataMaker.TwoBands
                                     Next
                                 End Sub)
        worker.IsBackground = True
        worker.Start()
        Assert.True(worker.Join(TimeSpan.FromSeconds(120)), "the rebuilds never finished")
    End Sub

End Class
