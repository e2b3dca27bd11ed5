/*
 * Tests the load-on-demand sample, in which the tree starts with one collapsed node for each space
 * port and fills in children only when a node is expanded: flights under a port, then passengers
 * under a flight. Activating a node fills either the flight or the passenger details group box,
 * and activating a port clears them. The last test calls clsFlightsData directly to check the
 * lookups for IDs that do not exist. Each test builds and disposes its own form.
 */
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinTree;
using UltraTree_Load_On_Demand_CS;
using Xunit;

public class Form1Tests
{
    /// <summary>
    /// Searches nested controls as well, and throws unless exactly one control has the name.
    /// </summary>
    static T Find<T>(Form form, string name) where T : Control
    {
        return (T)form.Controls.Find(name, true).Single();
    }

    [Fact]
    public void Load_AddsOneCollapsedNodePerSpacePort()
    {
        using (var form = new Form1())
        {
            form.Show();
            var tree = Find<UltraTree>(form, "UltraTree1");
            Assert.Equal(3, tree.Nodes.Count);
            Assert.Equal("Canaveral Port", tree.Nodes[0].Text);
            // DataKey holds the port's ID, which is later used to look up its flights.
            Assert.Equal(1, (int)tree.Nodes[0].DataKey);
            // There are no children before expansion. Flights are added only when the port is
            // expanded.
            Assert.Equal(0, tree.Nodes[0].Nodes.Count);
        }
    }

    [Fact]
    public void ExpandingAPort_LoadsItsFlights_ThenAFlightItsPassengers()
    {
        using (var form = new Form1())
        {
            form.Show();
            var tree = Find<UltraTree>(form, "UltraTree1");
            var port = tree.Nodes[0];
            port.Expanded = true;
            Assert.Equal(2, port.Nodes.Count);
            // The flight text is "Flight :", then the flight number, then " to ", then the city,
            // spacing exactly as shown.
            Assert.Equal("Flight :101 to Los Angeles", port.Nodes[0].Text);
            var flight = port.Nodes[0];
            flight.Expanded = true;
            // Expanding a flight loads its passengers one level further down, in the same way.
            Assert.Equal(2, flight.Nodes.Count);
            Assert.Equal("Lovelace, Ada", flight.Nodes[0].Text);
            // Expanding again adds nothing: the node already has its children.
            port.Expanded = false;
            port.Expanded = true;
            Assert.Equal(2, port.Nodes.Count);
        }
    }

    [Fact]
    public void ASelectedFlight_ShowsItsTextInTheHighlightsTextColour()
    {
        using (var form = new Form1())
        {
            form.Show();
            var tree = Find<UltraTree>(form, "UltraTree1");
            tree.Nodes[0].Expanded = true;
            var flight = tree.Nodes[0].Nodes[0];
            flight.Selected = true;
            Application.DoEvents();
            var appearance = new Infragistics.Win.AppearanceData();
            var requested = Infragistics.Win.AppearancePropFlags.BackColor | Infragistics.Win.AppearancePropFlags.ForeColor;
            // Both colours are requested in one call, so a single resolve shows the whole selected
            // look.
            flight.ResolveAppearance(ref appearance, ref requested);
            // Selection replaces the flight's own colours with the system highlight pair.
            Assert.Equal(System.Drawing.SystemColors.Highlight, appearance.BackColor);
            Assert.Equal(System.Drawing.SystemColors.HighlightText, appearance.ForeColor);
            // An unselected flight keeps its sea green.
            appearance = new Infragistics.Win.AppearanceData();
            requested = Infragistics.Win.AppearancePropFlags.ForeColor;
            tree.Nodes[0].Nodes[1].ResolveAppearance(ref appearance, ref requested);
            // The second flight is not selected, so its own sea-green fore colour is resolved.
            Assert.Equal(System.Drawing.Color.SeaGreen, appearance.ForeColor);
        }
    }

    [Fact]
    public void ActivatingAFlight_ShowsItsDetails()
    {
        using (var form = new Form1())
        {
            form.Show();
            var tree = Find<UltraTree>(form, "UltraTree1");
            tree.Nodes[1].Expanded = true;
            tree.ActiveNode = tree.Nodes[1].Nodes[0];
            // A flight shows only the flight group box. The passenger box stays hidden.
            Assert.True(Find<GroupBox>(form, "FlightInfoGroupBox").Visible);
            Assert.False(Find<GroupBox>(form, "PassengerInfoGroupBox").Visible);
            Assert.Equal("Los Angeles", Find<TextBox>(form, "DepartureCityTextBox").Text);
            Assert.Equal("Orlando", Find<TextBox>(form, "ArrivalCityTextBox").Text);
            Assert.Equal("Return shuttle", Find<TextBox>(form, "CommentTextBox").Text);
        }
    }

    [Fact]
    public void ActivatingAPassenger_ShowsTheirSeat_AndAPortClearsTheDetails()
    {
        using (var form = new Form1())
        {
            form.Show();
            var tree = Find<UltraTree>(form, "UltraTree1");
            var port = tree.Nodes[0];
            port.Expanded = true;
            port.Nodes[1].Expanded = true;
            // The passenger is the first one on the port's second flight, so both levels are
            // expanded first.
            tree.ActiveNode = port.Nodes[1].Nodes[0];
            Assert.True(Find<GroupBox>(form, "PassengerInfoGroupBox").Visible);
            Assert.Equal("Hopper", Find<TextBox>(form, "LastNameTextBox").Text);
            Assert.Equal("12", Find<TextBox>(form, "RowTextBox").Text);
            Assert.Equal("Economy", Find<TextBox>(form, "ClassTextBox").Text);
            tree.ActiveNode = port;
            // Activating a port, which is neither a flight nor a passenger, empties the passenger
            // fields.
            Assert.Equal("", Find<TextBox>(form, "LastNameTextBox").Text);
        }
    }

    [Fact]
    public void FlightsData_FindsRowsByTheirIds_AndNothingForUnknownOnes()
    {
        var data = new clsFlightsData();
        // Port 2 has exactly one departing flight.
        Assert.Single(data.GetFlightsFromDepartureSpacePortID(2));
        Assert.Empty(data.GetPassengersFromFlightID(999));
        Assert.Null(data.GetFlight(999));
        // An unknown port ID gives an empty string rather than null or an exception.
        Assert.Equal(string.Empty, data.GetCityNameFromSpacePortID(42));
    }
}
