Imports Infragistics.Win
Imports Infragistics.Win.UltraWinDock


Public Class MainDialogBase
    Inherits Form

#Region "ComponentName"
    ''' <summary>
    ''' Empty by default. Derived dialogs override it to name their component in the title label and
    ''' caption.
    ''' </summary>
    Public Overridable ReadOnly Property ComponentName() As String
        Get
            Return String.Empty
        End Get
    End Property
#End Region ' ComponentName

#Region "OnLoad"
    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        Me.lblComponent.Text = Me.ComponentName
        ' This runs after MyBase.OnLoad, so a Load handler's caption is replaced. The name fills
        ' placeholder 0 of the BasicFeatures format resource.
        Me.Text = String.Format(My.Resources.BasicFeatures, Me.ComponentName)
    End Sub
#End Region ' OnLoad

End Class

#Region " TitlePanel Class "

Public Class TitlePanel
    Inherits Panel
    Implements IDockingArea
    ' This panel class will handle the docking requests of the UltraDockManager.
    ' Because it implements the IDockingArea interface, it will dock things 
    ' inside it the same way the ClientArea would. 
    '
    ' The PriorityLevel property sets this object at a higher priority 
    ' than the ClientArea (0). A higher number means a higher priority, meaning
    ' this object will grab docking requests over the ClientArea and other
    ' IDockingAreas in the form.
    '
    Public ReadOnly Property PriorityLevel() As Integer Implements IDockingArea.PriorityLevel
        Get
            Return 700
        End Get
    End Property
End Class

#End Region ' TitlePanel Class
