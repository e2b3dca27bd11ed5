' Loads four database tables into a DataSet and uses them to fill two free-form trees, one of
' patients and one built from an XML file of animals. Form1_Load fixes the order: the style
' library first, then the DataSet, then the column sets, then the patient tree and finally the
' animal tree. InitializeColumnSets needs the DataSet already filled, because it binds three
' dropdowns to its tables. The patient tree relies on the "Patients", "Address" and "Stats" column
' sets that the designer already defines. The physician dropdown gets a computed FullName column,
' added in its layout event and filled row by row.
Imports System.ComponentModel
Imports System.Xml

Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win.AppStyling
Imports System.Globalization

Partial Public Class Form1

#Region "Local variables"

    ''' <summary>
    ''' Supplies each table by name, and its shared DataPath is used to find Animals.xml.
    ''' </summary>
    Private mvarDataHelper As New DataHelper("UltraGrid.mdb")
    ''' <summary>
    ''' Stays Nothing until InitializeDataSet runs, and every later method reads its tables by name.
    ''' </summary>
    Private mvarDataSet As DataSet = Nothing

#End Region

#Region " Windows Form Designer generated code "

    <STAThread()> _
    Shared Sub Main()

        System.Windows.Forms.Application.Run(My.Forms.Form1)
    End Sub


    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Each table is renamed after loading so that the names match the lookups elsewhere, such as
    ''' Tables("Physicians"); a DataSet also refuses two tables with the same name.
    ''' </summary>
    Private Sub InitializeDataSet()
        mvarDataSet = New DataSet()

        Dim table As DataTable = Nothing
        table = mvarDataHelper.GetTable("Patients")
        table.TableName = "Patients"
        mvarDataSet.Tables.Add(table)

        table = mvarDataHelper.GetTable("Physicians")
        table.TableName = "Physicians"
        mvarDataSet.Tables.Add(table)

        table = mvarDataHelper.GetTable("Hospitals")
        table.TableName = "Hospitals"
        mvarDataSet.Tables.Add(table)

        table = mvarDataHelper.GetTable("HealthPlans")
        table.TableName = "HealthPlans"
        mvarDataSet.Tables.Add(table)
    End Sub

    ''' <summary>
    ''' The dropdowns map the IDs stored in Stats cells to readable text: a Physician cell holding 3
    ''' shows the FullName of the physician row whose PhysicianID is 3.
    ''' </summary>
    Private Sub InitializeColumnSets()
        Dim columnSet As Infragistics.Win.UltraWinTree.UltraTreeColumnSet = Nothing

        columnSet = Me.treePatients.ColumnSettings.ColumnSets("Patients")
        columnSet.CellAppearance.BackColor = Color.Pink
        columnSet.CellAppearance.BackColor2 = Color.White
        columnSet.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical

        columnSet = Me.treePatients.ColumnSettings.ColumnSets("Address")
        columnSet.CellAppearance.BackColor = Color.Yellow
        columnSet.CellAppearance.BackColor2 = Color.White
        columnSet.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical

        columnSet = Me.treePatients.ColumnSettings.ColumnSets("Stats")
        columnSet.CellAppearance.BackColor = Color.Chartreuse
        columnSet.CellAppearance.BackColor2 = Color.White
        columnSet.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        ' Uses the current culture's short date pattern, for example "M/d/yyyy" under en-US, so
        ' these dates show without a time part.
        columnSet.Columns("Date Of Birth").Format = CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        columnSet.Columns("Date Of Last Physical").Format = CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        Me.uddPhysicians.DataSource = Me.mvarDataSet.Tables("Physicians")
        Me.uddPhysicians.ValueMember = "PhysicianID"
        Me.uddPhysicians.DisplayMember = "FullName"
        columnSet.Columns("Physician").ValueList = Me.uddPhysicians

        Me.uddHospitals.DataSource = Me.mvarDataSet.Tables("Hospitals")
        Me.uddHospitals.ValueMember = "HospitalID"
        Me.uddHospitals.DisplayMember = "Name"
        columnSet.Columns("Hospital").ValueList = Me.uddHospitals

        Me.uddHealthCarePlans.DataSource = Me.mvarDataSet.Tables("HealthPlans")
        Me.uddHealthCarePlans.ValueMember = "HeathPlanID"
        Me.uddHealthCarePlans.DisplayMember = "Name"
        columnSet.Columns("HealthCare Plan").ValueList = Me.uddHealthCarePlans
    End Sub

    ''' <summary>
    ''' Builds three levels: a root named after the document element, one node per child labelled
    ''' with its "category" attribute, and one node per grandchild element. Each animal gets its own
    ''' new column set keyed by its "type" attribute, with one column per XML attribute, so animals
    ''' with different attributes show different columns.
    ''' </summary>
    Private Sub PopulateTreeWithAnimalData()
        Dim xmlDoc As New XmlDocument()
        ' With no resolver, loading does not fetch external resources such as DTDs or entities.
        xmlDoc.XmlResolver = Nothing
        xmlDoc.Load(DataHelper.DataPath + "\Animals.xml")

        Dim element As XmlElement = Nothing
        element = xmlDoc.DocumentElement

        Me.treeAnimals.ViewStyle = Infragistics.Win.UltraWinTree.ViewStyle.FreeForm
        Me.treeAnimals.Nodes.Clear()

        ' The node is added with no key, and its text is the root element's name.
        Dim rootNode As UltraTreeNode = Me.treeAnimals.Nodes.Add(Nothing, element.Name)

        For Each categoryElement As XmlElement In element.ChildNodes

            Dim label As String = categoryElement.GetAttribute("category")
            Dim categoryNode As UltraTreeNode = rootNode.Nodes.Add(Nothing, label)

            For Each animalElement As XmlElement In categoryElement.ChildNodes

                Dim columnSet As Infragistics.Win.UltraWinTree.UltraTreeColumnSet = New Infragistics.Win.UltraWinTree.UltraTreeColumnSet
                columnSet.Key = animalElement.GetAttribute("type")
                Me.treeAnimals.ColumnSettings.ColumnSets.Add(columnSet)

                Dim animalNode As UltraTreeNode = categoryNode.Nodes.Add(Nothing, animalElement.Name)
                ' The column set is assigned before any cell is touched, because the node's cells
                ' come from its column set.
                animalNode.Override.ColumnSet = columnSet

                For Each attribute As XmlAttribute In animalElement.Attributes
                    'dynamically add the appropriate column to the appropriate column set 
                    Dim col As UltraTreeNodeColumn = columnSet.Columns.Add(attribute.Name)

                    ' The column for this attribute was added just above, so the cell lookup by
                    ' the same name finds it.
                    animalNode.Cells(attribute.Name).Value = attribute.Value
                    ' Resizing after each value is set lets the width fit the values entered so
                    ' far.
                    col.PerformAutoResize(ColumnAutoSizeMode.AllNodes)
                Next
            Next

        Next

        Me.treeAnimals.ExpandAll()

    End Sub

    Private Sub PopulateTreeWithPatientData()
        Me.treePatients.ViewStyle = Infragistics.Win.UltraWinTree.ViewStyle.FreeForm
        ' Root-level patient nodes take the "Patients" set, while their two children override it
        ' with "Address" and "Stats".
        Me.treePatients.NodeLevelOverrides(0).ColumnSet = Me.treePatients.ColumnSettings.ColumnSets("Patients")

        For Each row As DataRow In Me.mvarDataSet.Tables("Patients").Rows
            ' Each DataRow yields one node keyed by PatientID, with an address child and a stats
            ' child.
            Dim node As UltraTreeNode = Me.treePatients.Nodes.Add(row("PatientID").ToString())

            node.Cells("First Name").Value = row("FirstName")
            node.Cells("Middle Name").Value = row("MiddleName")
            node.Cells("Last Name").Value = row("LastName")

            Dim addressNode As UltraTreeNode = node.Nodes.Add()
            addressNode.Override.ColumnSet = Me.treePatients.ColumnSettings.ColumnSets("Address")

            addressNode.Cells("Address Line 1").Value = row("Address1")
            addressNode.Cells("Address Line 2").Value = row("Address2")
            addressNode.Cells("City").Value = row("City")
            addressNode.Cells("State").Value = row("State")
            addressNode.Cells("Zip Code").Value = row("ZipCode")
            addressNode.Cells("Phone Number").Value = row("Phone")
            addressNode.Cells("Email").Value = row("Email")

            Dim statsNode As UltraTreeNode = node.Nodes.Add()
            statsNode.Override.ColumnSet = Me.treePatients.ColumnSettings.ColumnSets("Stats")
            statsNode.Cells("Date Of Birth").Value = row("DateOfBirth")
            statsNode.Cells("Height").Value = row("Height")
            statsNode.Cells("Weight").Value = row("Weight")
            statsNode.Cells("Blood Type").Value = row("BloodType")
            statsNode.Cells("Date Of Last Physical").Value = row("DateOfLastPhysical")
            ' These three cells hold raw IDs, and the value lists attached in InitializeColumnSets
            ' display them as names.
            statsNode.Cells("Physician").Value = row("PhysicianID")
            statsNode.Cells("Hospital").Value = row("HospitalID")
            statsNode.Cells("HealthCare Plan").Value = row("HealthCareID")
        Next

        ' Expanding first, and sizing only after every row is added, lets the auto-resize measure
        ' every node in every column set.
        Me.treePatients.ExpandAll()

        For Each [set] As Infragistics.Win.UltraWinTree.UltraTreeColumnSet In Me.treePatients.ColumnSettings.ColumnSets
            For Each col As UltraTreeNodeColumn In [set].Columns
                col.PerformAutoResize(ColumnAutoSizeMode.AllNodes)
            Next
        Next
    End Sub

#End Region

#Region "Event Handlers"

    ''' <summary>
    ''' The calls run in this order because each step reads what the earlier ones built.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim styleLibrary As New GetStyleLibrary()
        StyleManager.Load(styleLibrary.GetIsl())

        Me.InitializeDataSet()
        Me.InitializeColumnSets()
        Me.PopulateTreeWithPatientData()
        Me.PopulateTreeWithAnimalData()
    End Sub

    ''' <summary>
    ''' Joins the three name parts with single spaces. A DBNull middle name turns into an empty
    ''' string, so "John", DBNull, "Smith" gives "John  Smith" with a double space.
    ''' </summary>
    Private Sub uddPhysicians_InitializeRow( _
        ByVal sender As Object, ByVal e As InitializeRowEventArgs) _
        Handles uddPhysicians.InitializeRow

        e.Row.Cells("FullName").Value = String.Format("{0} {1} {2}", _
            e.Row.Cells("FirstName").Value.ToString, _
            e.Row.Cells("MiddleName").Value.ToString, _
            e.Row.Cells("LastName").Value.ToString)
    End Sub

    ''' <summary>
    ''' FullName is not in the Physicians table. It is added as an unbound string column so
    ''' DisplayMember can point to it, and the Exists check stops a repeated layout event from
    ''' adding it twice.
    ''' </summary>
    Private Sub uddPhysicians_InitializeLayout( _
        ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) _
        Handles uddPhysicians.InitializeLayout

        If Not e.Layout.Bands(0).Columns.Exists("FullName") Then
            e.Layout.Bands(0).Columns.Add("FullName").DataType = GetType(String)
        End If
    End Sub

#End Region


End Class
