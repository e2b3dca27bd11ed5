Imports System.Data
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid


''' <summary>
''' Master/detail screen: spaceports with their flights in one tree, the current flight's
''' passengers in a second tree, and the current passenger's fields in editors.
''' </summary>
Public Class Form1

#Region " Private member variables "

    ''' <summary>
    ''' This is the one data source for every bound control. Its relations are added with
    ''' createConstraints False, so a flight whose Departure_City matches no SpacePort_ID loads
    ''' without error and appears under no spaceport.
    ''' </summary>
    Private mvarDataSet As New DataSet
    Private mvarDataHelper As New DataHelper("Flights.mdb")

#End Region

#Region " Constructor "

    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

#Region " Private methods "

    ''' <summary>
    ''' Initializes the dataset.
    ''' </summary>
    Private Sub InitializeDataSet()

        '
        ' Add the Spaceports table.
        '
        mvarDataSet.Tables.Add(mvarDataHelper.GetTable("SpacePorts"))

        '
        ' Add the Flights table.
        '
        mvarDataSet.Tables.Add(mvarDataHelper.GetTable("Flights"))

        '
        ' Add the Passengers table.
        '
        mvarDataSet.Tables.Add(mvarDataHelper.GetTable("Passengers"))

        '
        ' Add a relationship between SpacePorts and Flights. This defines the
        '
        ' logical master/detail relationship to the child objects
        mvarDataSet.Relations.Add("Flights", _
                                    mvarDataSet.Tables("SpacePorts").Columns("SpacePort_ID"), _
                                    mvarDataSet.Tables("Flights").Columns("Departure_City"), _
                                    False)

        '
        ' Add a relationship between Flights and Passengers. This defines the
        '
        ' logical master/detail relationship to the child objects
        mvarDataSet.Relations.Add("Passengers", _
                                    mvarDataSet.Tables("Flights").Columns("Flight_ID"), _
                                    mvarDataSet.Tables("Passengers").Columns("Flight_ID"), _
                                    False)

    End Sub

#End Region


#Region " Event handlers "

    '*******************************************************************
    ' <summary>
    '		Handles initializing column set for the flights tree view.
    ' </summary>
    ' <param name="sender"></param>
    ' <param name="e"></param>
    '*******************************************************************
    Private Sub ultraTreeFlights_ColumnSetGenerated(ByVal sender As Object, _
                                                    ByVal e As Infragistics.Win.UltraWinTree.ColumnSetGeneratedEventArgs) Handles ultraTreeFlights.ColumnSetGenerated

        '
        ' Manipulate column sets of interest.
        '
        Select Case e.ColumnSet.Key

            '
            ' Setup our space ports column set.
            '
            Case "SpacePorts"

                '
                ' Set the name of the SpacePort to the node text.
                '
                e.ColumnSet.NodeTextColumn = e.ColumnSet.Columns("Name")

            ' The "Passengers" column key matches the relation name added in
            ' InitializeDataSet. Renaming that relation makes this lookup fail.
            Case "Flights"

                '
                ' Remove the Passenger column from our Flights.
                '
                e.ColumnSet.Columns.Remove(e.ColumnSet.Columns("Passengers"))

                '
                ' Use the datasource filled by our spaceport
                ' data to setup the Arrival_City value list.
                '
                e.ColumnSet.Columns("Arrival_City").ValueList = uddSpacePorts

                '
                ' Set the arrival city to the node text.
                '
                e.ColumnSet.NodeTextColumn = e.ColumnSet.Columns("Arrival_City")

        End Select

    End Sub

    '*******************************************************************
    ' <summary>
    '		Handles initializing column set for the passengers tree view.
    ' </summary>
    ' <param name="sender"></param>
    ' <param name="e"></param>
    '*******************************************************************
    Private Sub ultraTreePassengers_ColumnSetGenerated(ByVal sender As Object, _
                                                        ByVal e As Infragistics.Win.UltraWinTree.ColumnSetGeneratedEventArgs) Handles ultraTreePassengers.ColumnSetGenerated

        '
        ' Add the columns used for the full name node text.
        '
        e.ColumnSet.Columns.Add("Full Name")

        '
        ' Set its data type.
        '
        e.ColumnSet.Columns("Full Name").DataType = GetType(System.String)

        '
        ' Set the display column.
        '
        e.ColumnSet.NodeTextColumn = e.ColumnSet.Columns("Full Name")

    End Sub

    ''' <summary>
    ''' Event fired when an individual node is created
    ''' allowing to set the column values.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ultraTreePassengers_InitializeDataNode(ByVal sender As Object, _
                                                        ByVal e As Infragistics.Win.UltraWinTree.InitializeDataNodeEventArgs) Handles ultraTreePassengers.InitializeDataNode

        '
        ' Set the full name.
        '
        Dim fullName As String = String.Format("{0} {1}", _
                                                   e.Node.Cells("First_Name").Value.ToString(), _
                                                   e.Node.Cells("Last_Name").Value.ToString())

        '
        ' We'll use the Full Name column that we added in
        ' the ultraTreePassengers_ColumnSetGenerated method as
        ' the display column.
        '
        e.Node.Cells("Full Name").Value = fullName

    End Sub


    ''' <summary>
    ''' The dataset and its relations must exist before any SetDataBinding call, because the
    ''' binding paths name the relations. The drop down gets its value and display members
    ''' before the trees are bound, so Arrival_City IDs can be shown as spaceport names.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '
        ' Load the application style library.
        '
        Dim styleLibrary As New GetStyleLibrary

        '
        ' Go ahead and load the preset style library to format
        '
        '	our UltraTree.
        ' 
        StyleManager.Load(styleLibrary.GetIsl())

        '
        ' Initialize the dataset.
        '
        InitializeDataSet()

        '
        ' Data bind our drop down.
        ' 
        Me.uddSpacePorts.SetDataBinding(Me.mvarDataSet, "SpacePorts")

        '
        ' Set the value member.
        '
        Me.uddSpacePorts.ValueMember = "Spaceport_ID"

        '
        ' Set the display member.
        '
        Me.uddSpacePorts.DisplayMember = "Name"

        '
        ' Set the UltraTree data binding.
        '
        Me.ultraTreeFlights.SetDataBinding(Me.mvarDataSet, "SpacePorts")

        '
        ' Set the UltraTree data binding.
        '
        Me.ultraTreePassengers.SetDataBinding(Me.mvarDataSet, "SpacePorts.Flights.Passengers")

        '
        ' Synchronize the currency managers.
        '
        Me.ultraTreeFlights.SynchronizeCurrencyManager = True
        ' Both trees move the shared CurrencyManager when the active node changes. The
        ' passengers tree and the editors bind through the same DataSet and the path
        ' "SpacePorts.Flights.Passengers", so they follow the current flight.
        Me.ultraTreePassengers.SynchronizeCurrencyManager = True

        '
        ' Set the active color to a more dramatic color.
        '
        Me.ultraTreeFlights.Override.ActiveNodeAppearance.BackColor = Color.Chartreuse
        ' Black text stays readable on the bright active back color.
        Me.ultraTreeFlights.Override.ActiveNodeAppearance.ForeColor = Color.Black

        '
        ' Set the active color to a more dramatic color.
        '
        Me.ultraTreePassengers.Override.ActiveNodeAppearance.BackColor = Color.Yellow
        Me.ultraTreePassengers.Override.ActiveNodeAppearance.ForeColor = Color.Black

        '
        ' Only show expansion indicators for child nodes that have children.
        '
        Me.ultraTreePassengers.Override.ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnDisplay

        '
        ' Only show expansion indicators for child nodes that have children.
        '
        Me.ultraTreeFlights.Override.ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnDisplay

        '
        ' Format like treeview (windows).
        '
        Me.ultraTreeFlights.ViewStyle = Infragistics.Win.UltraWinTree.ViewStyle.Standard

        '
        ' Format like treeview (windows).
        '
        Me.ultraTreePassengers.ViewStyle = Infragistics.Win.UltraWinTree.ViewStyle.Standard

        '
        ' Bind the individual controls to the dataset.
        '
        Me.txtFirstName.DataBindings.Add("Text", Me.mvarDataSet, "SpacePorts.Flights.Passengers.First_Name")
        ' Each editor uses the full relation path, not just "Passengers.<column>", so it
        ' shares the passengers tree's CurrencyManager. A shorter path would get its own
        ' position and ignore selection.
        Me.txtLastName.DataBindings.Add("Text", Me.mvarDataSet, "SpacePorts.Flights.Passengers.Last_Name")
        Me.txtRow.DataBindings.Add("Text", Me.mvarDataSet, "SpacePorts.Flights.Passengers.Row")
        Me.txtSeat.DataBindings.Add("Text", Me.mvarDataSet, "SpacePorts.Flights.Passengers.Seat")
        Me.chkWindowSeat.DataBindings.Add("CheckedValue", Me.mvarDataSet, "SpacePorts.Flights.Passengers.Window")
        Me.txtClass.DataBindings.Add("Text", Me.mvarDataSet, "SpacePorts.Flights.Passengers.Class")
        Me.txtTicket.DataBindings.Add("Text", Me.mvarDataSet, "SpacePorts.Flights.Passengers.Ticket")

    End Sub

#End Region

#Region " Main "

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for OLE features such as the clipboard
    ''' and drag and drop.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' This runs the default instance of Form1.
        Application.Run(My.Forms.Form1)
    End Sub

#End Region

End Class
