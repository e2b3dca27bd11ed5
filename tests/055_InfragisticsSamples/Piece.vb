Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinToolbars

''' <summary>Reaches the part's forms and their private controls and handlers.</summary>
Friend Module Piece

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>The part's type of the name (RTFDocumentForm and WhiteBoardForm are also 287's names).</summary>
    Friend Function PartType(name As String) As Type
        Return GetType(Launcher).Assembly.GetType("Infragistics.Samples." & name, True)
    End Function

    Friend Function Shown(name As String) As Form
        Dim form As Form = CType(Activator.CreateInstance(PartType(name)), Form)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>The control or component of the name (WithEvents fields carry a leading underscore).</summary>
    Friend Function Field(Of T)(target As Object, name As String) As T
        Dim type As Type = target.GetType()
        Dim found As FieldInfo = If(type.GetField(name, Flags), type.GetField("_" & name, Flags))
        Return CType(found.GetValue(target), T)
    End Function

    Friend Sub Handle(target As Object, handler As String, ParamArray args() As Object)
        target.GetType().GetMethod(handler, Flags).Invoke(target, args)
    End Sub

    ''' <summary>Calls the form's tool click handler with the tool of the key on its ultraToolbarsManager1.</summary>
    Friend Sub Click(form As Form, handler As String, key As String)
        Dim manager As UltraToolbarsManager = Field(Of UltraToolbarsManager)(form, "ultraToolbarsManager1")
        Handle(form, handler, manager, New ToolClickEventArgs(manager.Tools(key)))
    End Sub

End Module
