Imports System.Drawing
Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Imports SamplesExplorer

' Helpers the form tests share.
Friend Module TestHelpers

    Friend Function NewExplorer() As frmMain
        ' The data files are relative to the exe's folder.
        Dim folder As String = Path.GetDirectoryName(New Uri(GetType(frmMain).Assembly.CodeBase).LocalPath)
        Environment.CurrentDirectory = folder
        ' The sample pictures are found from the exe's folder; under the test runner the exe is
        ' the runner, so the path is pointed at the part's Graphics folder beside the tested assembly.
        GetType(clsSamplesPath).GetField("samplesGraphicsPath", BindingFlags.Static Or BindingFlags.NonPublic).SetValue(Nothing, Path.Combine(folder, "Graphics"))
        Return New frmMain()
    End Function

    ''' <summary>Shows the explorer, selects the sample's node and returns the form it opened; the texts of message boxes shown meanwhile go to shown.</summary>
    Friend Function OpenSample(Of T As Form)(ByVal explorer As frmMain, ByVal key As String, ByVal shown As List(Of String)) As T
        explorer.Show()
        shown.AddRange(CloseDialogsWhile(
            Sub()
                For Each category As UltraTreeNode In explorer.samplesTree.Nodes
                    For Each sample As UltraTreeNode In category.Nodes
                        If sample.Key = key Then
                            explorer.samplesTree.ActiveNode = sample
                            sample.Selected = True
                        End If
                    Next
                Next
            End Sub))
        Application.DoEvents()
        Return explorer.MdiChildren.OfType(Of T)().LastOrDefault()
    End Function

    ''' <summary>A non-public member of the form (a WithEvents control is a property over a field).</summary>
    Friend Function Field(Of T)(ByVal owner As Object, ByVal name As String) As T
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim p As PropertyInfo = owner.GetType().GetProperty(name, flags)
        If p IsNot Nothing Then Return DirectCast(p.GetValue(owner, Nothing), T)
        Return DirectCast(owner.GetType().GetField(name, flags).GetValue(owner), T)
    End Function

    ''' <summary>The bounds of the row's element (the row as drawn), empty while it isn't shown.</summary>
    Friend Function RowBounds(ByVal grid As UltraGrid, ByVal row As UltraGridRow) As Rectangle
        grid.Refresh()
        Dim element As Infragistics.Win.UIElement = grid.DisplayLayout.UIElement.GetDescendant(GetType(RowUIElement), row)
        Return If(element Is Nothing, Rectangle.Empty, element.Rect)
    End Function

    Friend Sub Invoke(ByVal owner As Object, ByVal name As String, ByVal ParamArray args As Object())
        owner.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(owner, args)
    End Sub

    ''' <summary>Runs the action while a timer closes the modal dialogs (message boxes) it opens; returns their texts.</summary>
    Friend Function CloseDialogsWhile(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim closer As New Timer() With {.Interval = 100}
        AddHandler closer.Tick, Sub(s, e)
                                    For Each open As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                        texts.Add(open.Text & " " & String.Join(" ", open.Controls.Cast(Of Control)().Select(Function(c) c.Text)))
                                        open.DialogResult = DialogResult.Cancel
                                        open.Close()
                                    Next
                                End Sub
        closer.Start()
        Try
            action()
        Finally
            closer.Dispose()
        End Try
        Return texts
    End Function

End Module
