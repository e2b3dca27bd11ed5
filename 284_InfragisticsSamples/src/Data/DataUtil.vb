Imports System.Data

Namespace Data

    ''' <summary>
    ''' The sample's data: the Categories table of a data set whose Products table is related to it by
    ''' CategoryID, so a grid bound to it shows the products of each category as child rows.
    ''' </summary>
    Friend NotInheritable Class DataUtil

        Private Shared ReadOnly categories As Object()() = {
            New Object() {1, "Beverages", "Soft drinks, coffees, teas, beers, and ales"},
            New Object() {2, "Condiments", "Sweet and savory sauces, relishes, spreads, and seasonings"},
            New Object() {3, "Confections", "Desserts, candies, and sweet breads"},
            New Object() {4, "Dairy Products", "Cheeses"},
            New Object() {5, "Grains/Cereals", "Breads, crackers, pasta, and cereal"},
            New Object() {6, "Meat/Poultry", "Prepared meats"},
            New Object() {7, "Produce", "Dried fruit and bean curd"},
            New Object() {8, "Seafood", "Seaweed and fish"}
        }

        Private Shared ReadOnly products As Object()() = {
            New Object() {1, "Chai", 1, "10 boxes x 20 bags", 18D, 39},
            New Object() {2, "Chang", 1, "24 - 12 oz bottles", 19D, 17},
            New Object() {3, "Aniseed Syrup", 2, "12 - 550 ml bottles", 10D, 13},
            New Object() {4, "Chef Anton's Cajun Seasoning", 2, "48 - 6 oz jars", 22D, 53},
            New Object() {5, "Grandma's Boysenberry Spread", 2, "12 - 8 oz jars", 25D, 120},
            New Object() {6, "Pavlova", 3, "32 - 500 g boxes", 17.45D, 29},
            New Object() {7, "Teatime Chocolate Biscuits", 3, "10 boxes x 12 pieces", 9.2D, 25},
            New Object() {8, "Queso Cabrales", 4, "1 kg pkg.", 21D, 22},
            New Object() {9, "Queso Manchego La Pastora", 4, "10 - 500 g pkgs.", 38D, 86},
            New Object() {10, "Gustaf's Knäckebröd", 5, "24 - 500 g pkgs.", 21D, 104},
            New Object() {11, "Tunnbröd", 5, "12 - 250 g pkgs.", 9D, 61},
            New Object() {12, "Mishi Kobe Niku", 6, "18 - 500 g pkgs.", 97D, 29},
            New Object() {13, "Alice Mutton", 6, "20 - 1 kg tins", 39D, 0},
            New Object() {14, "Uncle Bob's Organic Dried Pears", 7, "12 - 1 lb pkgs.", 30D, 15},
            New Object() {15, "Tofu", 7, "40 - 100 g pkgs.", 23.25D, 35},
            New Object() {16, "Ikura", 8, "12 - 200 ml jars", 31D, 31},
            New Object() {17, "Konbu", 8, "2 kg box", 6D, 24}
        }

        Private Sub New()
        End Sub

        ''' <summary>A new data set each time; the Categories table is returned.</summary>
        Public Shared ReadOnly Property CategoriesAndProducts As DataTable
            Get
                Dim dataSet As New DataSet("CategoriesAndProducts")

                Dim categoryTable As DataTable = dataSet.Tables.Add("Categories")
                categoryTable.Columns.Add("CategoryID", GetType(Integer))
                categoryTable.Columns.Add("CategoryName", GetType(String))
                categoryTable.Columns.Add("Description", GetType(String))
                For Each category As Object() In categories
                    categoryTable.Rows.Add(category)
                Next

                Dim productTable As DataTable = dataSet.Tables.Add("Products")
                productTable.Columns.Add("ProductID", GetType(Integer))
                productTable.Columns.Add("ProductName", GetType(String))
                productTable.Columns.Add("CategoryID", GetType(Integer))
                productTable.Columns.Add("QuantityPerUnit", GetType(String))
                productTable.Columns.Add("UnitPrice", GetType(Decimal))
                productTable.Columns.Add("UnitsInStock", GetType(Integer))
                For Each product As Object() In products
                    productTable.Rows.Add(product)
                Next

                dataSet.Relations.Add("CategoriesProducts", categoryTable.Columns("CategoryID"), productTable.Columns("CategoryID"))
                Return categoryTable
            End Get
        End Property

    End Class

End Namespace
