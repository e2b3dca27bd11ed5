' Supplies a DescriptionAttribute whose text comes from a resource key. The constructor resolves
' the key through the project's resource manager before the base attribute stores the text.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Infragistics
Imports Infragistics.Win

Public Class LocalDescriptionAttribute
    Inherits System.ComponentModel.DescriptionAttribute
    Public Sub New(ByVal key As String)
        MyBase.New(Localize(key))
    End Sub

    Private Shared Function Localize(ByVal key As String) As String

        Return CType(My.Resources.Resources.ResourceManager.GetString(key), String)

    End Function
End Class
