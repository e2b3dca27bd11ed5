/*
 * A Windows form that browses spaceports, their flights and each flight's passengers in an
 * UltraTree, and shows details for the active node. Form1_Load styles the three node levels and
 * loads only the root level. Each BeforeExpand passes the node to LoadNodes, which queries
 * FlightsData once for that node's children. AfterActivate uses the node's level to pick which
 * read-only group box to show, and fills it by looking up the integer ID stored in the node's
 * DataKey.
 */
namespace UltraTree_Load_On_Demand_CS
{
	// Declare Namespaces Here 
	using System;
	using System.Drawing;
	using System.ComponentModel;
	using System.Windows.Forms;
	using System.Data;
	using Infragistics.Win.UltraWinTree;

	public class Form1 : System.Windows.Forms.Form 
	{
	
		internal System.Windows.Forms.Splitter Splitter1;
		internal System.Windows.Forms.GroupBox PassengerInfoGroupBox;
		internal System.Windows.Forms.TextBox TicketTextBox;
		internal System.Windows.Forms.Label TicketLabel;
		internal System.Windows.Forms.TextBox ClassTextBox;
		internal System.Windows.Forms.Label ClassLabel;
		internal System.Windows.Forms.TextBox WindowTextBox;
		internal System.Windows.Forms.Label WindowLabel;
		internal System.Windows.Forms.TextBox SeatTextBox;
		internal System.Windows.Forms.Label SeatLabel;
		internal System.Windows.Forms.TextBox RowTextBox;
		internal System.Windows.Forms.Label RowLabel;
		internal System.Windows.Forms.TextBox LastNameTextBox;
		internal System.Windows.Forms.Label LastNameLabel;
		internal System.Windows.Forms.TextBox FirstNameTextBox;
		internal System.Windows.Forms.Label FirstNameLabel;

		internal Infragistics.Win.UltraWinTree.UltraTree UltraTree1;
		internal System.Windows.Forms.GroupBox FlightInfoGroupBox;
		internal System.Windows.Forms.TextBox CommentTextBox;
		internal System.Windows.Forms.Label CommentsLabel;
		internal System.Windows.Forms.TextBox ArrivalDateTextBox;
		internal System.Windows.Forms.TextBox DepartureDateTextBox;
		internal System.Windows.Forms.Label DepartingLabel;
		internal System.Windows.Forms.TextBox ArrivalCityTextBox;
		internal System.Windows.Forms.Label ArrivalLabel;
		internal System.Windows.Forms.TextBox DepartureCityTextBox;
		internal System.Windows.Forms.ImageList TreeImageList;
		
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components = null;

		/// <summary>
		/// The single data source behind every tree and detail query; it lives as long as the form.
		/// </summary>
		private clsFlightsData FlightsData = new clsFlightsData();

		public Form1()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
			this.Splitter1 = new System.Windows.Forms.Splitter();
			this.PassengerInfoGroupBox = new System.Windows.Forms.GroupBox();
			this.TicketTextBox = new System.Windows.Forms.TextBox();
			this.TicketLabel = new System.Windows.Forms.Label();
			this.ClassTextBox = new System.Windows.Forms.TextBox();
			this.ClassLabel = new System.Windows.Forms.Label();
			this.WindowTextBox = new System.Windows.Forms.TextBox();
			this.WindowLabel = new System.Windows.Forms.Label();
			this.SeatTextBox = new System.Windows.Forms.TextBox();
			this.SeatLabel = new System.Windows.Forms.Label();
			this.RowTextBox = new System.Windows.Forms.TextBox();
			this.RowLabel = new System.Windows.Forms.Label();
			this.LastNameTextBox = new System.Windows.Forms.TextBox();
			this.LastNameLabel = new System.Windows.Forms.Label();
			this.FirstNameTextBox = new System.Windows.Forms.TextBox();
			this.FirstNameLabel = new System.Windows.Forms.Label();
			this.UltraTree1 = new Infragistics.Win.UltraWinTree.UltraTree();
			this.TreeImageList = new System.Windows.Forms.ImageList(this.components);
			this.FlightInfoGroupBox = new System.Windows.Forms.GroupBox();
			this.CommentTextBox = new System.Windows.Forms.TextBox();
			this.CommentsLabel = new System.Windows.Forms.Label();
			this.ArrivalDateTextBox = new System.Windows.Forms.TextBox();
			this.DepartureDateTextBox = new System.Windows.Forms.TextBox();
			this.DepartingLabel = new System.Windows.Forms.Label();
			this.ArrivalCityTextBox = new System.Windows.Forms.TextBox();
			this.ArrivalLabel = new System.Windows.Forms.Label();
			this.DepartureCityTextBox = new System.Windows.Forms.TextBox();
			this.PassengerInfoGroupBox.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.UltraTree1)).BeginInit();
			this.FlightInfoGroupBox.SuspendLayout();
			this.SuspendLayout();
			// 
			// Splitter1
			// 
			resources.ApplyResources(this.Splitter1, "Splitter1");
			this.Splitter1.Name = "Splitter1";
			this.Splitter1.TabStop = false;
			// 
			// PassengerInfoGroupBox
			// 
			this.PassengerInfoGroupBox.Controls.Add(this.TicketTextBox);
			this.PassengerInfoGroupBox.Controls.Add(this.TicketLabel);
			this.PassengerInfoGroupBox.Controls.Add(this.ClassTextBox);
			this.PassengerInfoGroupBox.Controls.Add(this.ClassLabel);
			this.PassengerInfoGroupBox.Controls.Add(this.WindowTextBox);
			this.PassengerInfoGroupBox.Controls.Add(this.WindowLabel);
			this.PassengerInfoGroupBox.Controls.Add(this.SeatTextBox);
			this.PassengerInfoGroupBox.Controls.Add(this.SeatLabel);
			this.PassengerInfoGroupBox.Controls.Add(this.RowTextBox);
			this.PassengerInfoGroupBox.Controls.Add(this.RowLabel);
			this.PassengerInfoGroupBox.Controls.Add(this.LastNameTextBox);
			this.PassengerInfoGroupBox.Controls.Add(this.LastNameLabel);
			this.PassengerInfoGroupBox.Controls.Add(this.FirstNameTextBox);
			this.PassengerInfoGroupBox.Controls.Add(this.FirstNameLabel);
			resources.ApplyResources(this.PassengerInfoGroupBox, "PassengerInfoGroupBox");
			this.PassengerInfoGroupBox.Name = "PassengerInfoGroupBox";
			this.PassengerInfoGroupBox.TabStop = false;
			// 
			// TicketTextBox
			// 
			resources.ApplyResources(this.TicketTextBox, "TicketTextBox");
			this.TicketTextBox.Name = "TicketTextBox";
			this.TicketTextBox.ReadOnly = true;
			// 
			// TicketLabel
			// 
			resources.ApplyResources(this.TicketLabel, "TicketLabel");
			this.TicketLabel.Name = "TicketLabel";
			// 
			// ClassTextBox
			// 
			resources.ApplyResources(this.ClassTextBox, "ClassTextBox");
			this.ClassTextBox.Name = "ClassTextBox";
			this.ClassTextBox.ReadOnly = true;
			// 
			// ClassLabel
			// 
			resources.ApplyResources(this.ClassLabel, "ClassLabel");
			this.ClassLabel.Name = "ClassLabel";
			// 
			// WindowTextBox
			// 
			resources.ApplyResources(this.WindowTextBox, "WindowTextBox");
			this.WindowTextBox.Name = "WindowTextBox";
			this.WindowTextBox.ReadOnly = true;
			// 
			// WindowLabel
			// 
			resources.ApplyResources(this.WindowLabel, "WindowLabel");
			this.WindowLabel.Name = "WindowLabel";
			// 
			// SeatTextBox
			// 
			resources.ApplyResources(this.SeatTextBox, "SeatTextBox");
			this.SeatTextBox.Name = "SeatTextBox";
			this.SeatTextBox.ReadOnly = true;
			// 
			// SeatLabel
			// 
			resources.ApplyResources(this.SeatLabel, "SeatLabel");
			this.SeatLabel.Name = "SeatLabel";
			// 
			// RowTextBox
			// 
			resources.ApplyResources(this.RowTextBox, "RowTextBox");
			this.RowTextBox.Name = "RowTextBox";
			this.RowTextBox.ReadOnly = true;
			// 
			// RowLabel
			// 
			resources.ApplyResources(this.RowLabel, "RowLabel");
			this.RowLabel.Name = "RowLabel";
			// 
			// LastNameTextBox
			// 
			resources.ApplyResources(this.LastNameTextBox, "LastNameTextBox");
			this.LastNameTextBox.Name = "LastNameTextBox";
			this.LastNameTextBox.ReadOnly = true;
			// 
			// LastNameLabel
			// 
			resources.ApplyResources(this.LastNameLabel, "LastNameLabel");
			this.LastNameLabel.Name = "LastNameLabel";
			// 
			// FirstNameTextBox
			// 
			resources.ApplyResources(this.FirstNameTextBox, "FirstNameTextBox");
			this.FirstNameTextBox.Name = "FirstNameTextBox";
			this.FirstNameTextBox.ReadOnly = true;
			// 
			// FirstNameLabel
			// 
			resources.ApplyResources(this.FirstNameLabel, "FirstNameLabel");
			this.FirstNameLabel.Name = "FirstNameLabel";
			// 
			// UltraTree1
			// 
			resources.ApplyResources(this.UltraTree1, "UltraTree1");
			this.UltraTree1.ImageList = this.TreeImageList;
			this.UltraTree1.Name = "UltraTree1";
			this.UltraTree1.AfterActivate += new Infragistics.Win.UltraWinTree.AfterNodeChangedEventHandler(this.UltraTree1_AfterActivate);
			this.UltraTree1.BeforeExpand += new Infragistics.Win.UltraWinTree.BeforeNodeChangedEventHandler(this.UltraTree1_BeforeExpand);
			// 
			// TreeImageList
			// 
			this.TreeImageList.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("TreeImageList.ImageStream")));
			this.TreeImageList.TransparentColor = System.Drawing.Color.Transparent;
			this.TreeImageList.Images.SetKeyName(0, "");
			this.TreeImageList.Images.SetKeyName(1, "");
			this.TreeImageList.Images.SetKeyName(2, "");
			// 
			// FlightInfoGroupBox
			// 
			this.FlightInfoGroupBox.Controls.Add(this.CommentTextBox);
			this.FlightInfoGroupBox.Controls.Add(this.CommentsLabel);
			this.FlightInfoGroupBox.Controls.Add(this.ArrivalDateTextBox);
			this.FlightInfoGroupBox.Controls.Add(this.DepartureDateTextBox);
			this.FlightInfoGroupBox.Controls.Add(this.DepartingLabel);
			this.FlightInfoGroupBox.Controls.Add(this.ArrivalCityTextBox);
			this.FlightInfoGroupBox.Controls.Add(this.ArrivalLabel);
			this.FlightInfoGroupBox.Controls.Add(this.DepartureCityTextBox);
			resources.ApplyResources(this.FlightInfoGroupBox, "FlightInfoGroupBox");
			this.FlightInfoGroupBox.Name = "FlightInfoGroupBox";
			this.FlightInfoGroupBox.TabStop = false;
			// 
			// CommentTextBox
			// 
			resources.ApplyResources(this.CommentTextBox, "CommentTextBox");
			this.CommentTextBox.Name = "CommentTextBox";
			this.CommentTextBox.ReadOnly = true;
			// 
			// CommentsLabel
			// 
			resources.ApplyResources(this.CommentsLabel, "CommentsLabel");
			this.CommentsLabel.Name = "CommentsLabel";
			// 
			// ArrivalDateTextBox
			// 
			resources.ApplyResources(this.ArrivalDateTextBox, "ArrivalDateTextBox");
			this.ArrivalDateTextBox.Name = "ArrivalDateTextBox";
			this.ArrivalDateTextBox.ReadOnly = true;
			// 
			// DepartureDateTextBox
			// 
			resources.ApplyResources(this.DepartureDateTextBox, "DepartureDateTextBox");
			this.DepartureDateTextBox.Name = "DepartureDateTextBox";
			this.DepartureDateTextBox.ReadOnly = true;
			// 
			// DepartingLabel
			// 
			resources.ApplyResources(this.DepartingLabel, "DepartingLabel");
			this.DepartingLabel.Name = "DepartingLabel";
			// 
			// ArrivalCityTextBox
			// 
			resources.ApplyResources(this.ArrivalCityTextBox, "ArrivalCityTextBox");
			this.ArrivalCityTextBox.Name = "ArrivalCityTextBox";
			this.ArrivalCityTextBox.ReadOnly = true;
			// 
			// ArrivalLabel
			// 
			resources.ApplyResources(this.ArrivalLabel, "ArrivalLabel");
			this.ArrivalLabel.Name = "ArrivalLabel";
			// 
			// DepartureCityTextBox
			// 
			resources.ApplyResources(this.DepartureCityTextBox, "DepartureCityTextBox");
			this.DepartureCityTextBox.Name = "DepartureCityTextBox";
			this.DepartureCityTextBox.ReadOnly = true;
			// 
			// Form1
			// 
			resources.ApplyResources(this, "$this");
			this.Controls.Add(this.FlightInfoGroupBox);
			this.Controls.Add(this.Splitter1);
			this.Controls.Add(this.PassengerInfoGroupBox);
			this.Controls.Add(this.UltraTree1);
			this.Name = "Form1";
			this.Load += new System.EventHandler(this.Form1_Load);
			this.PassengerInfoGroupBox.ResumeLayout(false);
			this.PassengerInfoGroupBox.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.UltraTree1)).EndInit();
			this.FlightInfoGroupBox.ResumeLayout(false);
			this.FlightInfoGroupBox.PerformLayout();
			this.ResumeLayout(false);

		}
		#endregion

		/// <summary>
		/// The main entry point for the application.
		/// </summary>
		[STAThread]
		static void Main() 
		{

			// The application style library is loaded before Application.Run, so the form is
			// styled from its first display.
			Infragistics.StyleLibrary.GetStyleLibrary objGetStyleLibrary = new Infragistics.StyleLibrary.GetStyleLibrary();
			Infragistics.Win.AppStyling.StyleManager.Load(objGetStyleLibrary.GetIsl());

			Application.Run(new Form1());
		}

		private void Form1_Load(object sender, System.EventArgs e)
		{
			// InitializeUI sets the per-level overrides before any node exists; passing null to
			// LoadNodes selects the root-level branch.
			InitializeUI();
			LoadNodes(null);
		}

		private void InitializeUI()
		{
			// Style the Group boxes 
			PassengerInfoGroupBox.Dock = DockStyle.Fill;
			// Both boxes fill the same area, so AfterActivate toggles Visible to show only one of
			// them at a time.
			FlightInfoGroupBox.Dock = DockStyle.Fill;

			// Create Appearances
			UltraTree1.Appearances.Add("SpacePort").Image = 0;
			Infragistics.Win.Appearance myFlightAppearance = UltraTree1.Appearances.Add("Flight");
			myFlightAppearance.Image = 1;
			myFlightAppearance.ForeColor = Color.SeaGreen;

			Infragistics.Win.Appearance myPassengerAppearance = UltraTree1.Appearances.Add("Passenger");
			myPassengerAppearance.Image = 2;
			myPassengerAppearance.ForeColor = Color.CornflowerBlue;

			// Set up the node levels 
			UltraTree1.NodeLevelOverrides[0].ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnExpand;
			UltraTree1.NodeLevelOverrides[0].NodeDoubleClickAction = Infragistics.Win.UltraWinTree.NodeDoubleClickAction.ToggleExpansionWhenExpansionIndicatorVisible;
			UltraTree1.NodeLevelOverrides[0].NodeAppearance = UltraTree1.Appearances["SpacePort"];
			// Selecting a spaceport node gets no highlight colour, because level 0 only clears the
			// detail boxes.
			UltraTree1.NodeLevelOverrides[0].SelectedNodeAppearance.BackColor = Color.Transparent;
			UltraTree1.NodeLevelOverrides[0].SelectedNodeAppearance.ForeColor = Color.Black;

			// Like level 0, flight nodes use CheckOnExpand, so an expansion indicator shows before
			// any children are loaded; trying to expand fires BeforeExpand and so LoadNodes.
			UltraTree1.NodeLevelOverrides[1].ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnExpand;
			UltraTree1.NodeLevelOverrides[1].NodeDoubleClickAction = Infragistics.Win.UltraWinTree.NodeDoubleClickAction.ToggleExpansionWhenExpansionIndicatorVisible;
			UltraTree1.NodeLevelOverrides[1].NodeAppearance = UltraTree1.Appearances["Flight"];

			// Passengers are leaf nodes, and LoadNodes has no case that gives them children.
			UltraTree1.NodeLevelOverrides[2].NodeAppearance = UltraTree1.Appearances["Passenger"];

		}

		// Here we'll load all of our nodes, depending on what is being loaded.  We'll look at the passed ParentNode, and
		// what the current node level is, then query our data-access code for the proper information, and then
		// populate the tree.  
		private void LoadNodes(Infragistics.Win.UltraWinTree.UltraTreeNode ParentNode)
		{
			// Null means the initial load, which builds the root level rather than one node's
			// children.
			if (ParentNode == null)
			{
				// This is our first call -- we'll want to populate top level nodes, so go ahead.
				DataTable myData = FlightsData.SpacePorts;
				// Clearing first means a repeat call rebuilds the root level instead of appending
				// to it.
				UltraTree1.Nodes.Clear();
				foreach (DataRow R in myData.Rows)
				{
					string text = R["Name"].ToString();
					// For a row whose Name is "Alpha", the text is "Alpha", the key is "Departure
					// SpacePort:Alpha", and the DataKey keeps Spaceport_ID for later flight
					// queries.
					string key = "Departure SpacePort:" + R["Name"];
					int datakey = (int)R["Spaceport_ID"];
					UltraTree1.Nodes.Add(key, text).DataKey = datakey;
				}
			}
			else
			{
				// Existing children are the only marker that a node is already loaded, so a node
				// whose query returned no rows is queried again on each expand.
				if (ParentNode.Nodes.Count > 0)
				{
					// We've already expanded this level -- there's no work to do here.
					return;
				}
				else
				{
					// We want to populate this level
					DataRow[] myDataRows;
					// The parent's level decides what to load: 0 means spaceport (load flights)
					// and 1 means flight (load passengers); any other level adds nothing.
					switch (ParentNode.Level)
					{
						case 0:
							// Get the flights
							myDataRows = FlightsData.GetFlightsFromDepartureSpacePortID((int)ParentNode.DataKey);
							foreach (DataRow R in myDataRows)
							{

								// The arrival column holds a spaceport ID that is turned into a
								// city name; for Flight_ID 7 the text reads "Flight :7 to "
								// followed by that name.
								string text = "Flight :" + R["Flight_ID"] + " to " + FlightsData.GetCityNameFromSpacePortID((int)R["Arrival_City"]);
								string key = "Flight:" + R["Flight_ID"];
								int datakey = (int)R["Flight_ID"];
								ParentNode.Nodes.Add(key, text).DataKey = datakey;
							}
							break;
						case 1:
							// Get the passengers
							myDataRows = FlightsData.GetPassengersFromFlightID((int)ParentNode.DataKey);
							foreach (DataRow R in myDataRows)
							{
								// Passenger text is "Last, First", while the DataKey keeps
								// Passenger_ID for FillPassengerInfo.
								string text = R["Last_Name"] + ", " + R["First_Name"];
								string key = "Passenger:" + R["Passenger_ID"];
								int datakey = (int)R["Passenger_ID"];
								ParentNode.Nodes.Add(key, text).DataKey = datakey;
							}
							break;
					}
				}
			}
		}

		private void UltraTree1_BeforeExpand(object sender, Infragistics.Win.UltraWinTree.CancelableNodeEventArgs e)
		{
			// The expansion is not cancelled, so it goes ahead after the children have been added.
			LoadNodes(e.TreeNode);
		}

		private void UltraTree1_AfterActivate(object sender, Infragistics.Win.UltraWinTree.NodeEventArgs e)
		{
			// Level 0 empties both boxes but leaves their visibility alone, so whichever box was
			// showing stays visible and blank.
			switch (e.TreeNode.Level)
			{
				case 0:
					ClearInfo(FlightInfoGroupBox);
					ClearInfo(PassengerInfoGroupBox);
					break;
				case 1:
					// We've got to turn on flights
					FlightInfoGroupBox.Visible = true;
					PassengerInfoGroupBox.Visible = false;
					FillFlightInfo((int)e.TreeNode.DataKey);
					break;
				case 2:
					// We've got to turn on passengers
					FlightInfoGroupBox.Visible = false;
					PassengerInfoGroupBox.Visible = true;
					FillPassengerInfo((int)e.TreeNode.DataKey);
					break;
			}

		}

		private void ClearInfo(System.Windows.Forms.GroupBox GroupBoxToClear)
		{
			foreach (System.Windows.Forms.Control C in GroupBoxToClear.Controls)
			{
				// Only text boxes are blanked; labels keep their captions.
				if (C is TextBox)
				{
					((TextBox)C).Text = "";
				}
			}
		}

		private void FillPassengerInfo(int Passenger_ID)
		{
			DataRow myDataRow;
			myDataRow = FlightsData.GetPassenger(Passenger_ID);
			// For an unknown ID the method returns early, so the boxes keep whatever they showed
			// before.
			if (myDataRow == null) return;
			FirstNameTextBox.Text = myDataRow["First_Name"].ToString();
			LastNameTextBox.Text = myDataRow["Last_Name"].ToString();
			RowTextBox.Text = myDataRow["Row"].ToString();
			SeatTextBox.Text = myDataRow["Seat"].ToString();
			WindowTextBox.Text = myDataRow["Window"].ToString();
			ClassTextBox.Text = myDataRow["Class"].ToString();
			TicketTextBox.Text = myDataRow["Ticket"].ToString();
		}

		private void FillFlightInfo(int Flight_ID)
		{
			DataRow myDataRow;
			myDataRow = FlightsData.GetFlight(Flight_ID);
			if (myDataRow == null) return;

			// Departure_City and Arrival_City hold spaceport IDs, which are turned into city names
			// the same way the flight node text is built.
			DepartureCityTextBox.Text = FlightsData.GetCityNameFromSpacePortID((int)myDataRow["Departure_City"]);
			DepartureDateTextBox.Text = myDataRow["Departure_Date"].ToString();
			ArrivalCityTextBox.Text = FlightsData.GetCityNameFromSpacePortID((int)myDataRow["Arrival_City"]);
			ArrivalDateTextBox.Text = myDataRow["Arrival_Date"].ToString();
			CommentTextBox.Text = myDataRow["Comments"].ToString();

		}
	}
}
