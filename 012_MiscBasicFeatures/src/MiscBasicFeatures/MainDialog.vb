' Declares a Windows Forms dialog class that imports the Infragistics Misc namespace and holds one
' component container field.
#Region "Imports"
Imports Infragistics.Win.Misc
#End Region
Namespace MiscBasicFeatures
Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

    #Region "Interface Components"
    ''' <summary>
    ''' Holds the form's components; as a reference field it stays Nothing until something assigns
    ''' it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#End Region	' Interface Components

#Region "Windows Form Designer generated code"

#End Region	' Windows Form Designer generated code

End Class
End Namespace
