Imports System.Reflection
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinTree

''' <summary>
''' Drives the explorer's forms the way a user does: finds their controls by name and raises the
''' control events the forms handle.
''' </summary>
Friend Module Ui

    Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return DirectCast(parent.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>Raises a control event through its protected On... method (OnClick, OnMouseEnter ...).</summary>
    Sub Raise(ByVal control As Control, ByVal method As String)
        Dim onEvent As MethodInfo = control.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, New Type() {GetType(EventArgs)}, Nothing)
        onEvent.Invoke(control, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Shows a form and lets it handle its Load.</summary>
    Function Show(Of T As Form)(ByVal form As T) As T
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Function Child(Of T As Form)(ByVal main As Form) As T
        Return main.MdiChildren.OfType(Of T)().SingleOrDefault()
    End Function

    ''' <summary>The navigation tree of the explorer's only product group.</summary>
    Function Tree(ByVal main As SamplesExplorerMain) As UltraTree
        Dim bar As UltraExplorerBar = Find(Of UltraExplorerBar)(main, "ultraExplorerBar1")
        Return bar.Groups("UltraChart").Container.Controls.OfType(Of UltraTree)().Single()
    End Function

    ''' <summary>The picture box of the gallery tile whose Tag names the catalogue entry.</summary>
    Function Tile(ByVal gallery As Form, ByVal tag As String) As Infragistics.Win.UltraWinEditors.UltraPictureBox
        Return AllControls(gallery).OfType(Of Infragistics.Win.UltraWinEditors.UltraPictureBox)().Single(Function(p) CStr(p.Tag) = tag)
    End Function

    Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Dim list As New List(Of Control)
        For Each c As Control In parent.Controls
            list.Add(c)
            list.AddRange(AllControls(c))
        Next
        Return list
    End Function

    Sub Close(ByVal form As Form)
        If form IsNot Nothing AndAlso Not form.IsDisposed Then
            form.Close()
            form.Dispose()
        End If
    End Sub

End Module
