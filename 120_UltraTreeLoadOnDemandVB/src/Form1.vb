Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.AppStyling


Public Class Form1

    ''' <summary>
    ''' One data object serves every lookup made by this form.
    ''' </summary>
    Dim FlightsData As New clsFlightsData("")


    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim styleLibrary As New GetStyleLibrary()

        ' The style library is loaded before the tree and appearances are built.
        Infragistics.Win.AppStyling.StyleManager.Load(styleLibrary.GetIsl())

        InitializeUI()
        LoadNodes()

    End Sub

    'Within the Load event we will initialize our UI
    ' and we'll set up our initial Root Nodes by calling 
    ' LoadNodes()
    Private Sub InitializeUI()

        ' We want to make sure we have some spreading out occuring for our group boxes 
        ' to see just how fast we can load, we're setting the groupbox docking styles to
        ' fill and will delegate the size to the Form
        Me.PassengerInfoGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        ' Both group boxes fill the same space, so only one is meant to be visible at a time.
        Me.FlightInfoGroupBox.Dock = System.Windows.Forms.DockStyle.Fill

        With UltraTree1

            ' Appearances and NodeLevelOverrides.
            .Appearances.Add("SpacePort")
            ' Image indexes 0, 1 and 2 follow the order of TreeImageList, one image per tree
            ' level.
            .Appearances("SpacePort").Image = 0
            .Appearances.Add("Flight")

            With .Appearances("Flight")
                .Image = 1
                .ForeColor = Color.SeaGreen
            End With
            .Appearances.Add("Passenger")

            With .Appearances("Passenger")
                .Image = 2
                .ForeColor = Color.CornflowerBlue
            End With

            ' Setup the node 0 (Space Ports) and 1 (Flights) 
            ' to check for children on expand and allow both drill down and double click to expand
            With .NodeLevelOverrides(0)
                ' CheckOnExpand shows an expander before children exist. If BeforeExpand adds
                ' none, the indicator goes away.
                .ShowExpansionIndicator = ShowExpansionIndicator.CheckOnExpand
                .NodeDoubleClickAction = NodeDoubleClickAction.ToggleExpansionWhenExpansionIndicatorVisible
                .NodeAppearance = UltraTree1.Appearances("SpacePort")
                ' A selected port keeps black text on a clear background instead of the usual
                ' selection highlight.
                .SelectedNodeAppearance.BackColor = Color.Transparent
                .SelectedNodeAppearance.ForeColor = Color.Black

            End With
            With .NodeLevelOverrides(1)
                .ShowExpansionIndicator = ShowExpansionIndicator.CheckOnExpand
                .NodeDoubleClickAction = NodeDoubleClickAction.ToggleExpansionWhenExpansionIndicatorVisible
                .NodeAppearance = UltraTree1.Appearances("Flight")

            End With

            ' Setup the node 2 (Passengers) appearance

            .NodeLevelOverrides(2).NodeAppearance = UltraTree1.Appearances("Passenger")


        End With

    End Sub
    Private Sub LoadNodes(Optional ByVal ParentNode As UltraTreeNode = Nothing)
        '
        'This is an all in One function that, based on whether the
        ' parent node passed in is Nothing or Specifed - determines whether
        ' the Space Port information or children will be loaded.
        'We have no parent node specified if we're adding the base level space port nodes.
        '
        If ParentNode Is Nothing Then
            '
            'Here we will load the specifc children
            'first as Space Ports
            '"SpacePorts" is a query, again, to return a set of records
            '
            Dim SpacePorts As DataTable = FlightsData.SpacePorts

            Dim SpacePort As DataRow
            Dim NodeText, NodeKey As String
            Dim SpacePort_ID, Passenger_ID As Integer
            Dim i As Integer

            ' //  Clear the nodes before you load the nodes.
            UltraTree1.Nodes.Clear()

            ' Loop through the space ports
            '
            For i = 0 To SpacePorts.Rows.Count - 1
                SpacePort = SpacePorts.Rows(i)

                'Set the Node Text
                NodeText = CStr(SpacePort("Name"))

                'Set the node key
                NodeKey = "Departure SpacePort:" & SpacePort("Name")

                'Set the DataKey
                SpacePort_ID = SpacePort("Spaceport_ID")

                ' DataKey holds the row ID. Expanding and activating a node both read it back with
                ' CInt, so it must stay an integer ID.
                UltraTree1.Nodes.Add(NodeKey, NodeText).DataKey = SpacePort_ID
            Next
        Else
            '
            'If the node just activated doesnt have any nodes.
            'populate it.
            '
            If ParentNode.Nodes.Count <= 0 Then
                ' Level 2 (passenger) nodes match no case and never get children. Their level
                ' override does not set CheckOnExpand.
                Select Case ParentNode.Level
                Case 0
                    '
                    '  When expanding a SpacePort node
                    ' we want to add the flights.  The only flights that we will add
                    '  are the ones leaving from the space port we are expanding from
                    '
                    'The function "GetFlightsFromDepartureSpacePortID" is a 
                    ' function to return a set of records which we will loop through.
                    Dim Flights() As DataRow
                    Flights = FlightsData.GetFlightsFromDepartureSpacePortID(CInt(ParentNode.DataKey))
                    Dim Flight As DataRow
                    Dim NodeText, NodeKey As String
                    Dim Flight_ID As Integer
                    Dim i As Integer


                    'Loop through the Flights
                    For i = LBound(Flights) To UBound(Flights)
                        Flight = Flights(i)
                        'Set the nodetext to contain the flightID and the cityname.
                        NodeText = "Flight :" & Flight("Flight_ID") & " to " & FlightsData.GetCityNameFromSpacePortID(CInt(Flight("Arrival_City")))

                        'Set the nodekey to contain the flightid
                        NodeKey = CStr("Flight:" & Flight("Flight_ID"))
                        Flight_ID = CInt(Flight("Flight_ID"))
                        ParentNode.Nodes.Add(NodeKey, NodeText).DataKey = Flight_ID
                    Next
                Case 1
                    Dim Passengers() As DataRow

                    'When a Flight node is expanded populate the Passenger nodes (level two)
                    '"GetPassengersFromFlightID(CInt(ParentNode.DataKey))" is a function that returns a set of records.
                    'We're looping through them and we get passengers on the flight identified in the node
                    Passengers = FlightsData.GetPassengersFromFlightID(CInt(ParentNode.DataKey))
                    Dim Passenger As DataRow
                    Dim NodeText As String
                    Dim NodeKey As String
                    Dim Passenger_ID As Integer
                    Dim i As Integer

                    ' Like flights, an empty passenger array adds no nodes.
                    For i = LBound(Passengers) To UBound(Passengers)
                        Passenger = Passengers(i)
                        NodeText = Passenger("Last_Name") & ", " & Passenger("First_Name")
                        ' The "Passenger:" prefix keeps these keys apart from port and flight keys
                        ' that share the same number.
                        NodeKey = "Passenger:" & Passenger("Passenger_ID")
                        Passenger_ID = CInt(Passenger("Passenger_ID"))
                        ParentNode.Nodes.Add(NodeKey, NodeText).DataKey = Passenger_ID
                    Next
                End Select
            End If
        End If
    End Sub
    ''' <summary>
    ''' Children are added before the node opens, so the expansion shows them at once.
    ''' </summary>
    Private Sub UltraTree1_BeforeExpand(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.CancelableNodeEventArgs) Handles UltraTree1.BeforeExpand
        ' Loading the nodes here, before the node is expanded.
        LoadNodes(e.TreeNode)

    End Sub


    Private Sub UltraTree1_AfterActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles UltraTree1.AfterActivate
        '
        'Determine whether we load the Space Port info, the flight info or the passeng info.
        '
        Select Case e.TreeNode.Level
        ' Choosing a port empties both boxes but leaves whichever one was visible still showing.
        Case 0
            ClearInfo(FlightInfoGroupBox)
            ClearInfo(PassengerInfoGroupBox)
        Case 1
            ' Showing one box and hiding the other keeps them from covering each other, since both
            ' are docked Fill.
            FlightInfoGroupBox.Visible = True
            PassengerInfoGroupBox.Visible = False
            FillFlightInfo(CInt(e.TreeNode.DataKey))
        Case 2
            FlightInfoGroupBox.Visible = False
            PassengerInfoGroupBox.Visible = True
            FillPassengerInfo(CInt(e.TreeNode.DataKey))
        Case Else
        End Select
    End Sub


    ''' <summary>
    ''' Only direct TextBox children are cleared. Labels and controls nested deeper are left as they
    ''' are.
    ''' </summary>
    Private Sub ClearInfo(ByVal GroupBoxToClear As GroupBox)
        'Clear the textboxes in a specified Groupbox
        For Each ctl As Control In GroupBoxToClear.Controls
            If TypeOf ctl Is TextBox Then
                DirectCast(ctl, TextBox).Text = ""
            End If
        Next
    End Sub
    Private Sub FillPassengerInfo(ByVal Passenger_ID As Integer)
        '
        ' //fills the passenger info based on the ID of the row selected
        '

        Dim Passenger As DataRow

        Passenger = FlightsData.GetPassenger(Passenger_ID)

        ' //Only fill the passenger info if we retrieved a row.

        If Not Passenger Is Nothing Then
            Me.FirstNameTextBox.Text = Passenger("First_Name").ToString()
            Me.LastNameTextBox.Text = Passenger("Last_Name").ToString()
            Me.RowTextBox.Text = Passenger("Row").ToString()
            Me.SeatTextBox.Text = Passenger("Seat").ToString()
            Me.WindowTextBox.Text = Passenger("Window").ToString()
            Me.ClassTextBox.Text = Passenger("Class").ToString()
            Me.TicketTextBox.Text = Passenger("Ticket").ToString()

        End If

    End Sub
    Private Sub FillFlightInfo(ByVal Flight_ID As Integer)
        '
        '  //Fills the Flight Info box with the id of the row passed in
        '

        Dim Flight As DataRow



        Flight = FlightsData.GetFlight(Flight_ID)

        ' When no row comes back, the boxes keep the values of the previously picked flight.
        If Not Flight Is Nothing Then
            ' The city columns hold space port IDs, not names.
            Me.DepartureCityTextBox.Text = FlightsData.GetCityNameFromSpacePortID(CInt(Flight("Departure_City"))).ToString()
            Me.DepartureDateTextBox.Text = Flight("Departure_Date").ToString()

            Me.ArrivalCityTextBox.Text = FlightsData.GetCityNameFromSpacePortID(CInt(Flight("Arrival_City"))).ToString()
            Me.ArrivalDateTextBox.Text = Flight("Arrival_Date").ToString()


            Me.CommentTextBox.Text = Flight("Comments").ToString()
        End If

    End Sub
End Class
