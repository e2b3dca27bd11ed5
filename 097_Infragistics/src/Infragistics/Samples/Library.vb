' Builds an in-memory data set of two tables, MovieCategory and Movie, joined on CategoryID by the
' relation CategoryMovies, and fills it with three categories and seven movies; callers get the
' category table and reach each category's movies through the relation.
Namespace Infragistics.Samples

    ''' <summary>
    ''' The sample's data set: movie categories, each with its movies (the relation
    ''' "CategoryMovies" gives a category's movies).
    ''' </summary>
    Public Class Library
        Inherits DataSet

        Public Sub New()
            MyBase.New("Library")
            Dim categories As DataTable = Me.Tables.Add("MovieCategory")
            categories.Columns.Add("Name", GetType(String))
            categories.Columns.Add("CategoryID", GetType(Integer))
            Dim movies As DataTable = Me.Tables.Add("Movie")
            movies.Columns.Add("Title", GetType(String))
            movies.Columns.Add("Year", GetType(Integer))
            movies.Columns.Add("CategoryID", GetType(Integer))
            ' Adding the relation also makes CategoryID unique in MovieCategory and a foreign key
            ' in Movie, so every movie's CategoryID must name an existing category.
            Me.Relations.Add("CategoryMovies", categories.Columns("CategoryID"), movies.Columns("CategoryID"))

            ' Categories go in before movies because a movie added ahead of its category would
            ' break the foreign key; "The General" carries 1, which is Comedy.
            categories.Rows.Add("Comedy", 1)
            categories.Rows.Add("Drama", 2)
            categories.Rows.Add("Science Fiction", 3)
            movies.Rows.Add("The General", 1926, 1)
            movies.Rows.Add("Modern Times", 1936, 1)
            movies.Rows.Add("Casablanca", 1942, 2)
            movies.Rows.Add("Citizen Kane", 1941, 2)
            movies.Rows.Add("The Grapes of Wrath", 1940, 2)
            movies.Rows.Add("Metropolis", 1927, 3)
            movies.Rows.Add("Forbidden Planet", 1956, 3)
        End Sub

        ''' <summary>The categories (their movies through the relation).</summary>
        Public ReadOnly Property MovieCategory() As DataTable
            Get
                Return Me.Tables("MovieCategory")
            End Get
        End Property

    End Class

End Namespace
