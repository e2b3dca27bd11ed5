' Supplies a component description looked up by key in the project's resource strings;
' ResourceManager.GetString returns Nothing when the key is absent.
Imports System
Imports System.ComponentModel


Namespace Infragistics.Samples

    Public Class LocalDescriptionAttribute
        Inherits DescriptionAttribute

        Public Sub New(ByVal key As String)
            MyBase.New(Localize(key))
        End Sub

        Private Shared Function Localize(ByVal key As String) As String
            Return My.Resources.ResourceManager.GetString(key)
        End Function
    End Class
End Namespace
