''' <summary>
''' Supplies a description attribute whose text is read from the project's resources by key when the
''' attribute is constructed, not written in literally.
''' </summary>
Public Class LocalDescriptionAttribute
    Inherits System.ComponentModel.DescriptionAttribute

#Region "Constructor"

    Public Sub New(ByVal key As String)
        MyBase.New(LocalDescriptionAttribute.Localize(key))
    End Sub

#End Region ' Constructor

#Region "Methods"

    Private Shared Function Localize(ByVal key As String) As String
        Return My.Resources.ResourceManager.GetString(key)
    End Function

#End Region ' Methods
End Class
