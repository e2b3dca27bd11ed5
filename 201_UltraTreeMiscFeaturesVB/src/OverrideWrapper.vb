''' <summary>
''' Pairs an UltraTree Override with a display label, both fixed in the constructor. ToString
''' returns the label, so the wrapper can be listed in a control while the Override itself is read
''' back through the property.
''' </summary>
Public Class OverrideWrapper

    Private overrideVal As Infragistics.Win.UltraWinTree.Override = Nothing
    Private descriptionVal As String = String.Empty

    Public Sub New(ByVal overrideVal As Infragistics.Win.UltraWinTree.Override, ByVal description As String)
        Me.overrideVal = overrideVal
        Me.descriptionVal = description
    End Sub

    Public ReadOnly Property [Override]() As Infragistics.Win.UltraWinTree.Override
        Get
            Return Me.overrideVal
        End Get
    End Property

    Public ReadOnly Property Description() As String
        Get
            Return Me.descriptionVal
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return Me.Description
    End Function
End Class
