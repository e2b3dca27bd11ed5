using System;
using System.Collections;
using System.Data;

namespace System.Data.Testing
{
	/// <summary>
	/// This class creates sample datasets in memory.
	/// </summary>
	public sealed class DataMaker
	{
		static private DataTable tblCust;
		static private DataTable tblOrd;
		static private DataTable tblProd;
		/// <summary>
		/// Holds the order IDs handed out for the current orders table. It is cleared on each
		/// rebuild, so IDs stay unique within one table.
		/// </summary>
		static private ArrayList ordIDs = new ArrayList( );
		static private Random rnd = new Random( );

        /// <summary>
        /// Class constructor
        /// </summary>
		static DataMaker()
		{
			// This builds the tables once on first use. The public getters rebuild them again
			// anyway.
			CreateTables( );
		}

        /// <summary>
        /// OneBand property of the DataMaker class.
        /// </summary>
        /// <remarks>Returns a DataSet with just one table in it.</remarks>
		static public DataSet OneBand
		{
			get
			{
				// Each call rebuilds all three tables. A DataTable can belong to only one DataSet,
				// so the same instances cannot be added to a second DataSet. Each rebuild also
				// draws new random orders and stock.
				CreateTables( );

				DataSet ds = new DataSet( "CustInfo" );
				ds.Tables.Add( tblCust );
				return ds;
			}
		}


        /// <summary>
        /// TwoBands property of the DataMaker class.
        /// </summary>
        /// <remarks>Returns a DataSet with two tables in it.</remarks>
		static public DataSet TwoBands
		{
			get
			{
				DataSet ds = OneBand;
				ds.Tables.Add( tblOrd );

				// Customers are the parent and orders the child. Passing false adds no unique or
				// foreign key constraints.
				DataRelation rel = new DataRelation( "custID_custID", 
					ds.Tables["customers"].Columns["custID"], ds.Tables["orders"].Columns["custID"], false );
				ds.Relations.Add( rel );
				return ds;
			}
		}


        /// <summary>
        /// ThreeBands property of the DataMaker class.
        /// </summary>
        /// <remarks>Returns a DataSet with three tables in it.</remarks>
		static public DataSet ThreeBands
		{
			get
			{
				DataSet ds = TwoBands;
				ds.Tables.Add( tblProd );

				// Orders are the parent and products the child here, so each order row links to
				// its one product. No constraints are created.
				DataRelation rel = new DataRelation( "prodID_prodID", 
					ds.Tables["orders"].Columns["prodID"], ds.Tables["products"].Columns["prodID"], false );
				ds.Relations.Add( rel );
				return ds;
			}
		}


        /// <summary>
        /// Create the three tables used in the DataMaker class.
        /// </summary>
		static private void CreateTables()
		{
			CreateCustomersTable( );
			FillCustomersTable( );

			CreateOrdersTable( );
			FillOrdersTable( );

			CreateProductsTable( );
			FillProductsTable( );
		}


        /// <summary>
        /// Create the customers table.
        /// </summary>
		static private void CreateCustomersTable()
		{
			tblCust = new DataTable( "customers" );

			DataColumn dc;
			dc = new DataColumn( "custID", typeof( int ) );
			tblCust.Columns.Add( dc );

			tblCust.PrimaryKey = new DataColumn[] { dc };

			dc = new DataColumn( "fname", typeof( string ) );
			tblCust.Columns.Add( dc );
			dc = new DataColumn( "lname", typeof( string ) );
			tblCust.Columns.Add( dc );

			dc = new DataColumn( "firstContact", typeof( DateTime ) );
			tblCust.Columns.Add( dc );
		}


        /// <summary>
        /// Insert the sample customers into the customers table.
        /// </summary>
		static private void FillCustomersTable()
		{
			string[] rows = new string[ ]{ 
				"Mike Finnigan",
				"Claudia Vanst",
				"Paul Forrest",
				"Dirk Spiggler",
				"Abraham Lincoln"};

			// Dates are relative to the moment of the rebuild. There is one per customer, in the
			// same order as rows, so both arrays must keep the same length.
			DateTime[] cntctDts = new DateTime[ ]{ 
                                                    DateTime.Now.AddYears(-2), 
												    DateTime.Now.AddMonths(-1).AddMinutes(19).AddSeconds(2), 
												    DateTime.Now.AddHours(-4).AddMinutes(3).AddSeconds(7), 
												    DateTime.Now.AddDays(-1).AddMinutes(123).AddSeconds(12), 
												    DateTime.Now.AddMonths(-1).AddMinutes(19).AddSeconds(3)};

			string[] names;
			DataRow dr;
			char[] sep = { ' ' };
			for ( int i = 0; i < rows.Length; i++ )
			{
				dr = tblCust.NewRow( );
				// Each entry must hold exactly one space, or names[1] is missing or the surname is
				// cut short.
				names = rows[ i ].Split( sep );
				// IDs run from 1 to 5 by position. Orders copy these values.
				dr[ "custID" ] = i + 1;
				dr[ "fname" ] = names[ 0 ];
				dr[ "lname" ] = names[ 1 ];
				dr[ "firstContact" ] = cntctDts[ i ];

				tblCust.Rows.Add( dr );
			}
		}


        /// <summary>
        /// Create the orders table.
        /// </summary>
		static private void CreateOrdersTable()
		{
			tblOrd = new DataTable( "orders" );
			ordIDs.Clear( );

			DataColumn dc;
			dc = new DataColumn( "ordID", typeof( int ) );
			tblOrd.Columns.Add( dc );

			tblOrd.PrimaryKey = new DataColumn[] { dc };

			dc = new DataColumn( "custID", typeof( int ) );
			tblOrd.Columns.Add( dc );
			dc = new DataColumn( "prodID", typeof( int ) );
			tblOrd.Columns.Add( dc );

			dc = new DataColumn( "quantity", typeof( int ) );
			tblOrd.Columns.Add( dc );
			dc = new DataColumn( "shipped", typeof( bool ) );
			tblOrd.Columns.Add( dc );
		}


        /// <summary>
        /// Fill the orders table with all orders for all customers.
        /// </summary>
		static private void FillOrdersTable()
		{
			DataRow dr;
			foreach ( DataRow custRow in tblCust.Rows )
			{
				// The upper bound is exclusive, so each customer gets 1 to 4 orders.
				int rnd = DataMaker.rnd.Next( 1, 5 );

				for ( int i = 0; i < rnd; i++ )
				{
					dr = tblOrd.NewRow( );
					dr[ "ordID" ] = NewOrderID;

					dr[ "custID" ] = Convert.ToInt32( custRow[ "custID" ] );
					// Gives 1 to 5, matching the five product IDs so each order finds its product
					// through the prodID relation.
					dr[ "prodID" ] = DataMaker.rnd.Next( 1, 6 );

					// Quantity ranges from 1 to 199.
					dr[ "quantity" ] = DataMaker.rnd.Next( 1, 200 );
					// Next(1001) gives 0..1000, so 500 of the 1001 values mean shipped.
					dr[ "shipped" ] = ( DataMaker.rnd.Next( 1001 ) < 500 ) ? true : false;
					tblOrd.Rows.Add( dr );
				}
			}
		}


        /// <summary>
        /// Returns the next valid order ID, unique.
        /// </summary>
		static private int NewOrderID
		{
			get
			{
				int returnMe = -1;
				// -1 is the "not yet drawn" marker, since Next never returns a negative value. IDs
				// fall in 0..9998 and are redrawn until unused.
				while ( returnMe == -1 || ordIDs.Contains( returnMe ) )
					returnMe = rnd.Next( 9999 );

				ordIDs.Add( returnMe );

				return returnMe;
			}
		}

        
        /// <summary>
        /// Create the products table in memory.
        /// </summary>
		static private void CreateProductsTable()
		{
			tblProd = new DataTable( "products" );

			DataColumn dc;
			dc = new DataColumn( "prodID", typeof( int ) );
			tblProd.Columns.Add( dc );
			tblProd.PrimaryKey = new DataColumn[] { dc };

			dc = new DataColumn( "name", typeof( string ) );
			tblProd.Columns.Add( dc );

			dc = new DataColumn( "numInStock", typeof( int ) );
			tblProd.Columns.Add( dc );
		}


        /// <summary>
        /// Fill the products table with the sample products.
        /// </summary>
		static private void FillProductsTable()
		{
			string[] names = new string[ ]{ 
				"Wonder Gizmo",
				"Aunt Betsy's Secret Recipe Book",
				"Sparkling Cat Leash",
				"Braintwister",
				"Doug's Super Hot Sauce"};

			DataRow dr;
			for ( int i = 0; i < names.Length; i++ )
			{
				dr = tblProd.NewRow( );
				// IDs run from 1 to 5, the range orders draw prodID from.
				dr[ "prodID" ] = i + 1;
				dr[ "name" ] = names[ i ];
				// Stock ranges from 0 to 9998.
				dr[ "numInStock" ] = DataMaker.rnd.Next( 9999 );

				tblProd.Rows.Add( dr );
			}
		}
	}
}
