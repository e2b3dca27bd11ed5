Imports System.Data

Namespace Data

    ''' <summary>
    ''' The sample's data: the Categories table of a data set whose Products table is related to it by
    ''' CategoryID (the shared CategoriesAndProductsData of the sample framework).
    ''' </summary>
    Friend NotInheritable Class DataUtil

        Private Sub New()
        End Sub

        ''' <summary>A new data set each time; the Categories table is returned.</summary>
        Public Shared ReadOnly Property CategoriesAndProducts As DataTable
            Get
                Return Infragistics.Extension.Models.CategoriesAndProductsData.CategoriesAndProducts
            End Get
        End Property

    End Class

End Namespace
