using System;
using System.Data;
using System.Globalization;

namespace UltraTree_Load_On_Demand_CS
{
	/// <summary>
	/// The shuttle flights the sample browses: space ports, the flights leaving each port and the
	/// passengers of each flight, held in a data set built in memory (the data of the VB twin 120's
	/// class of the same name).
	/// </summary>
	public class clsFlightsData
	{
		private readonly DataSet data = new DataSet("Flights");

		public clsFlightsData()
		{
			DataTable ports = data.Tables.Add("SpacePorts");
			ports.Columns.Add("Spaceport_ID", typeof(int));
			ports.Columns.Add("Name", typeof(string));
			ports.Columns.Add("City", typeof(string));
			ports.Rows.Add(1, "Canaveral Port", "Orlando");
			ports.Rows.Add(2, "Mojave Port", "Los Angeles");
			ports.Rows.Add(3, "Baikonur Port", "Moscow");

			DataTable flights = data.Tables.Add("Flights");
			flights.Columns.Add("Flight_ID", typeof(int));
			flights.Columns.Add("Departure_City", typeof(int));
			flights.Columns.Add("Arrival_City", typeof(int));
			flights.Columns.Add("Departure_Date", typeof(DateTime));
			flights.Columns.Add("Arrival_Date", typeof(DateTime));
			flights.Columns.Add("Comments", typeof(string));
			flights.Rows.Add(101, 1, 2, new DateTime(2026, 3, 1, 8, 0, 0), new DateTime(2026, 3, 1, 11, 30, 0), "Morning shuttle");
			flights.Rows.Add(102, 1, 3, new DateTime(2026, 3, 2, 9, 0, 0), new DateTime(2026, 3, 2, 19, 0, 0), "Long haul");
			flights.Rows.Add(201, 2, 1, new DateTime(2026, 3, 3, 14, 0, 0), new DateTime(2026, 3, 3, 17, 30, 0), "Return shuttle");
			flights.Rows.Add(301, 3, 1, new DateTime(2026, 3, 4, 6, 0, 0), new DateTime(2026, 3, 4, 16, 0, 0), "");

			DataTable passengers = data.Tables.Add("Passengers");
			passengers.Columns.Add("Passenger_ID", typeof(int));
			passengers.Columns.Add("Flight_ID", typeof(int));
			passengers.Columns.Add("First_Name", typeof(string));
			passengers.Columns.Add("Last_Name", typeof(string));
			passengers.Columns.Add("Row", typeof(int));
			passengers.Columns.Add("Seat", typeof(string));
			passengers.Columns.Add("Window", typeof(bool));
			passengers.Columns.Add("Class", typeof(string));
			passengers.Columns.Add("Ticket", typeof(string));
			passengers.Rows.Add(1, 101, "Ada", "Lovelace", 3, "A", true, "First", "T-1001");
			passengers.Rows.Add(2, 101, "Charles", "Babbage", 3, "B", false, "First", "T-1002");
			passengers.Rows.Add(3, 102, "Grace", "Hopper", 12, "F", true, "Economy", "T-1003");
			passengers.Rows.Add(4, 201, "Alan", "Turing", 7, "C", false, "Business", "T-1004");
			passengers.Rows.Add(5, 301, "Katherine", "Johnson", 1, "A", true, "First", "T-1005");
		}

		/// <summary>All space ports.</summary>
		public DataTable SpacePorts
		{
			get { return data.Tables["SpacePorts"]; }
		}

		/// <summary>The flights leaving the space port (none: an empty array).</summary>
		public DataRow[] GetFlightsFromDepartureSpacePortID(int spacePortID)
		{
			return data.Tables["Flights"].Select("Departure_City = " + spacePortID.ToString(CultureInfo.InvariantCulture));
		}

		/// <summary>The passengers of the flight (none: an empty array).</summary>
		public DataRow[] GetPassengersFromFlightID(int flightID)
		{
			return data.Tables["Passengers"].Select("Flight_ID = " + flightID.ToString(CultureInfo.InvariantCulture));
		}

		/// <summary>The city of the space port (an empty string for an unknown port).</summary>
		public string GetCityNameFromSpacePortID(int spacePortID)
		{
			DataRow[] rows = data.Tables["SpacePorts"].Select("Spaceport_ID = " + spacePortID.ToString(CultureInfo.InvariantCulture));
			return rows.Length == 0 ? string.Empty : (string)rows[0]["City"];
		}

		/// <summary>The flight's row, or null.</summary>
		public DataRow GetFlight(int flightID)
		{
			DataRow[] rows = data.Tables["Flights"].Select("Flight_ID = " + flightID.ToString(CultureInfo.InvariantCulture));
			return rows.Length == 0 ? null : rows[0];
		}

		/// <summary>The passenger's row, or null.</summary>
		public DataRow GetPassenger(int passengerID)
		{
			DataRow[] rows = data.Tables["Passengers"].Select("Passenger_ID = " + passengerID.ToString(CultureInfo.InvariantCulture));
			return rows.Length == 0 ? null : rows[0];
		}
	}
}
