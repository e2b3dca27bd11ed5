' Run invokes a named non-public parameterless method of Form1, so each step of Load can be run
' alone. PatientData builds four tables with one row each, linked by string IDs: the patient's
' physician, hospital and plan IDs are 3, 4 and 5. The patient test puts that data set into
' mvarDataSet and calls InitializeColumnSets before PopulateTreeWithPatientData, so the column
' sets exist before the nodes that use them. The tests on a shown form check node counts, rendered
' node text, cell colours read back through CellColor and AssertNear, and horizontal scrolling.
Imports System.Reflection
Imports Infragistics.Win.UltraWinTree
Imports UltraTree_FreeForm_ViewStyle_VB
Imports Xunit

' The form's Load reads UltraGrid.mdb's tables from the data file that App.config's
' UltraGridDataFile names (Mono has no OleDb); the other tests run Load's steps on a form that is
' not shown, the patient tests with tables of the database's shape.
Public Class Form1Tests

    Private Shared Sub Run(form As Form1, method As String)
        ' Passing Nothing as the arguments means only methods without parameters can be run this
        ' way.
        GetType(Form1).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, Nothing)
    End Sub

    Private Shared Function PatientData() As DataSet
        Dim data As New DataSet()
        Dim patients = data.Tables.Add("Patients")
        ' All of these columns are strings, including the IDs and measurements, so cells compare
        ' with strings such as "3".
        For Each name In {"PatientID", "FirstName", "MiddleName", "LastName", "Address1", "Address2", "City", "State", "ZipCode", "Phone", "Email", "Height", "Weight", "BloodType", "PhysicianID", "HospitalID", "HealthCareID"}
            patients.Columns.Add(name, GetType(String))
        Next
        ' Rows.Add below fills columns in order, so its 17 values cover only the string columns.
        ' The two dates are set afterwards by name.
        patients.Columns.Add("DateOfBirth", GetType(DateTime))
        patients.Columns.Add("DateOfLastPhysical", GetType(DateTime))
        Dim row = patients.Rows.Add("7", "Ann", "B", "Lee", "1 Main St", "", "Springfield", "IL", "62701", "555-0100", "ann@example.com", "170", "60", "A+", "3", "4", "5")
        row("DateOfBirth") = New DateTime(1980, 2, 3)
        row("DateOfLastPhysical") = New DateTime(2020, 6, 7)
        Dim physicians = data.Tables.Add("Physicians")
        physicians.Columns.Add("PhysicianID", GetType(String))
        physicians.Columns.Add("FirstName", GetType(String))
        physicians.Columns.Add("MiddleName", GetType(String))
        physicians.Columns.Add("LastName", GetType(String))
        physicians.Rows.Add("3", "Ian", "J", "Cole")
        Dim hospitals = data.Tables.Add("Hospitals")
        hospitals.Columns.Add("HospitalID", GetType(String))
        hospitals.Columns.Add("Name", GetType(String))
        hospitals.Rows.Add("4", "General")
        Dim plans = data.Tables.Add("HealthPlans")
        plans.Columns.Add("HeathPlanID", GetType(String))
        plans.Columns.Add("Name", GetType(String))
        plans.Rows.Add("5", "Basic")
        Return data
    End Function

    <Fact>
    Public Sub AnimalTree_GivesEachAnimalAColumnSetOfItsAttributes()
        Using form As New Form1()
            ' The animal data needs no data set, so this step runs on a form that is never shown.
            Run(form, "PopulateTreeWithAnimalData")
            Dim tree = form.treeAnimals
            Assert.Equal(ViewStyle.FreeForm, tree.ViewStyle)
            Assert.Equal("Animals", tree.Nodes(0).Text)
            Dim categories = tree.Nodes(0).Nodes
            Assert.Equal(3, categories.Count)
            Assert.Equal("Mammals", categories(0).Text)
            Dim dog = categories(0).Nodes(0)
            Assert.Equal("Dog", dog.Override.ColumnSet.Key)
            Assert.Equal(4, dog.Override.ColumnSet.Columns.Count)
            Assert.Equal("Collie", dog.Cells("breed").Value)
            ' Nodes share the column set from the tree's ColumnSettings by reference. The second
            ' animal of the second category uses the "Penguin" set.
            Assert.Same(tree.ColumnSettings.ColumnSets("Penguin"), categories(1).Nodes(1).Override.ColumnSet)
            Assert.True(categories(2).Expanded)
        End Using
    End Sub

    <Fact>
    Public Sub PatientTree_ShowsEachPatientWithAddressAndStatsNodes()
        Using form As New Form1()
            ' mvarDataSet is a field, so GetField is used here rather than Run.
            GetType(Form1).GetField("mvarDataSet", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(form, PatientData())
            Run(form, "InitializeColumnSets")
            Run(form, "PopulateTreeWithPatientData")
            Dim tree = form.treePatients
            ' One patient row gives one top-level node, with its address node at index 0 and its
            ' stats node at index 1.
            Assert.Equal(1, tree.Nodes.Count)
            Dim patient = tree.Nodes(0)
            Assert.Equal("Lee", patient.Cells("Last Name").Value)
            Dim address = patient.Nodes(0)
            Assert.Equal("Springfield", address.Cells("City").Value)
            Dim stats = patient.Nodes(1)
            Assert.Equal("A+", stats.Cells("Blood Type").Value)
            ' The cell keeps the raw physician ID. Its column uses the physician drop-down as
            ' ValueList, which maps the ID to display text.
            Assert.Equal("3", stats.Cells("Physician").Value)
            Dim statsSet = tree.ColumnSettings.ColumnSets("Stats")
            Assert.Same(form.uddPhysicians, statsSet.Columns("Physician").ValueList)
            Assert.Equal(Color.Chartreuse, statsSet.CellAppearance.BackColor)
            Assert.Equal(Color.Pink, tree.ColumnSettings.ColumnSets("Patients").CellAppearance.BackColor)
            ' CObj makes the call take the value as an Object, and ID "4" should map to the
            ' hospital's name.
            Assert.Equal("General", form.uddHospitals.GetText(CObj("4"), -1))
            Assert.True(patient.Expanded)
        End Using
    End Sub

    <Fact>
    Public Sub Load_ShowsThePatientsOfTheDataFile()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            ' These counts come from the data file that Load reads.
            Assert.Equal(4, form.treePatients.Nodes.Count)
            Assert.Equal(3, DirectCast(form.uddHospitals.DataSource, DataTable).Rows.Count)
            ' In the free-form view the first patient's line shows the name cells of its column set, not its key.
            Dim label = DirectCast(form.treePatients.UIElement.GetDescendant(GetType(NodeTextUIElement)), NodeTextUIElement)
            ' Each caption and its value are joined by ": ", and the pairs are separated by three
            ' spaces.
            Assert.Equal("First Name: Ann   Middle Name: Beth   Last Name: Lee", label.Text)
        Finally
            form.Close()
        End Try
    End Sub

    ' The colour near the top right of the cell's own part (its gradient starts at the top; below a caption line of the given height), the tree drawn into a picture.
    Private Shared Function CellColor(tree As UltraTree, cell As UltraTreeNodeCell, Optional captionHeight As Integer = 0) As Color
        ' Passing the cell as context makes GetDescendant return the UI element drawn for that
        ' cell.
        Dim element = tree.UIElement.GetDescendant(GetType(Infragistics.Win.UIElement), cell)
        Using picture As New Bitmap(tree.Width, tree.Height)
            tree.DrawToBitmap(picture, New Rectangle(Point.Empty, picture.Size))
            Return picture.GetPixel(element.Rect.Right - 3, element.Rect.Y + captionHeight + 1)
        End Using
    End Function

    Private Shared Sub AssertNear(expected As Color, actual As Color)
        ' The sum of the three channel differences must stay under 40, which allows for gradient
        ' shading. For example, Pink (255, 192, 203) against (250, 190, 200) sums to 10.
        Assert.True(Math.Abs(CInt(expected.R) - actual.R) + Math.Abs(CInt(expected.G) - actual.G) + Math.Abs(CInt(expected.B) - actual.B) < 40, expected.Name & " <> " & actual.ToString())
    End Sub

    <Fact>
    Public Sub Load_PaintsTheCellsInTheColoursOfTheirColumnSets()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim patient = form.treePatients.Nodes(0)
            AssertNear(Color.Pink, CellColor(form.treePatients, patient.Cells("First Name")))
            AssertNear(Color.Yellow, CellColor(form.treePatients, patient.Nodes(0).Cells("City")))
            ' Stats cells have their captions above them, so the sample point moves down by the
            ' font's height.
            AssertNear(Color.Chartreuse, CellColor(form.treePatients, patient.Nodes(1).Cells("Blood Type"), form.treePatients.Font.Height))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub WideStatsLines_ScrollSidewaysByTheHorizontalBar()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim tree = form.treePatients
            ' Narrower than the stats lines (their captions above the cells).
            form.Width -= 300
            Application.DoEvents()
            Dim plan = tree.Nodes(0).Nodes(1).Cells("HealthCare Plan")
            ' Before scrolling, the plan cell's right edge lies beyond the client width.
            Assert.True(tree.UIElement.GetDescendant(GetType(Infragistics.Win.UIElement), plan).Rect.Right > tree.ClientSize.Width)
            Dim bar = tree.UIElement.GetDescendant(GetType(HorizontalScrollbarUIElement))
            ' A click right of the thumb scrolls a page to the right.
            Dim click As New MouseEventArgs(MouseButtons.Left, 1, bar.Rect.Right - 3, bar.Rect.Y + bar.Rect.Height \ 2, 0)
            ' The scroll bar is a UI element drawn inside the tree, so the press goes to the tree
            ' at the bar's right end.
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tree, New Object() {click})
            GetType(Control).GetMethod("OnMouseUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tree, New Object() {click})
            Assert.True(tree.UIElement.GetDescendant(GetType(Infragistics.Win.UIElement), plan).Rect.Right <= tree.ClientSize.Width)
        Finally
            form.Close()
        End Try
    End Sub

End Class
