using System;
using System.Collections;
using System.Windows.Forms;
using Infragistics.Win.UltraWinDataSource;
using Infragistics.Win.UltraWinCalcManager;
using Infragistics.Win.UltraWinGrid;

using System.Threading;

namespace RealTimeUpdating
{
	#region CarStatsGenerator class

	// This class simulates a timer-based car race by
	// updating the the rows in the data source object
	// with the speed and distance of each car.
	
	public class CarStatsGenerator
	{
		#region Member Variables

		private UltraGrid		grid;
		private UltraDataSource dataSource;
		private UltraCalcManager	calcManager;
		private System.Windows.Forms.Timer timer;

		private Hashtable fullyAcceleratedCars = new Hashtable(20);

		#endregion Member Variables



		#region Constructor

		public CarStatsGenerator(UltraGrid grid, UltraDataSource dataSource, UltraCalcManager calcManager)
		{
			this.grid       = grid;
			this.dataSource = dataSource;
			this.calcManager = calcManager;
		}

		#endregion Constructor


		#region OnTimerTick

		private void OnTimerTick(object sender, EventArgs e)
		{
			// Create a random number generator.
			Random rnd = new Random((int)DateTime.Now.Ticks);

			// Update the speed and distance in every row of the data source.
			foreach (UltraDataRow row in this.dataSource.Rows)
			{
                try
                {
                    int currentSpeed = (int)row["CurrentSpeed"];
                    double newSpeed;
                        

                    // once a car is fully accelerated, let it go at a constant speed with
                    // some potential small variations
                    //
                    if (fullyAcceleratedCars.ContainsKey(row["CarNumber"]))
                    {
                        // Next(0, 100) yields 0..99, so values 0..40 (41 of 100) give a decrease
                        // and 41..99 give an increase.
                        bool isPositive = rnd.Next(0, 100) > 40;	// 40% chance of returning a negative value
                        // Next(0, 4) yields 0..3, so a cruising car changes by 0%, 1%, 2% or 3%;
                        // at 100 mph that is at most 3 mph.
                        double speedModifier = rnd.Next(0, 4) / 100.0; // up to 3% variation
                        newSpeed = currentSpeed + ((isPositive) ? 1 : -1) * speedModifier * currentSpeed;
                    }
                    // for each simulation step, increase its speed by 50%
                    //
                    else
                    {
                        // A stopped car gets a random 2..5 mph start, because multiplying zero by
                        // 1.5 would leave it at zero forever.
                        if (currentSpeed == 0)
                            currentSpeed = rnd.Next( 2, 6 );

                        newSpeed = currentSpeed * 1.5;

                        // Example: with MaxSpeed 200 a car stops accelerating at 190; a MaxSpeed
                        // of 10 or less caps it at 0 or below.
                        if ( newSpeed > (int)row["MaxSpeed"] - 10 ) // let it go 10 mph less that max
                        {
                            newSpeed = (int)row["MaxSpeed"] - 10;

                            // Add would throw on a duplicate key, but it only runs for cars not
                            // already in the table; Reset clears the table so cars accelerate
                            // again.
                            fullyAcceleratedCars.Add(row["CarNumber"], row["CarNumber"]);
                        }
                    }

                    // Math.Min clamps the speed to MaxSpeed; Convert.ToInt32 then rounds to the
                    // nearest integer, so a cruising car at 98.5 mph would be stored as 98.
                    int actualSpeed = 
                        Convert.ToInt32(Math.Min(newSpeed, Convert.ToDouble(row["MaxSpeed"]))); // cant exceed max speed

                    // Assign the calculated value.
                    row["CurrentSpeed"] = actualSpeed; 

                    // I'm traveling at this speed for now - need to calculate for the aggregated travel
                    // CurrentSpeed (mph) / 60 (min) / 60 (sec) = fraction/sec * 2 (sec) = fraction per tick
                    //
                    double milesPerTick = (actualSpeed / 3600.0) * (timer.Interval/1000.0);

                    // Reset stores 0.0 rather than 0 so this unbox to double keeps working.
                    double previousMilesTraveled = (double)row["MilesTraveled"];

                    double newMilesTraveled = previousMilesTraveled + milesPerTick;

                    row["MilesTraveled"] = newMilesTraveled;
                }
                catch
                {
                    // this row does not represent a car - its probably the total row
                    //
                }
            }

			// Force the calc to recalalclate
			this.calcManager.ReCalc();

            // refresh the sorting
            //
            this.grid.DisplayLayout.Bands["Cars"].SortedColumns.RefreshSort(false);

            // and select the first i.e., winning row
            //
            this.grid.Rows[0].Selected = true;
		}

		#endregion OnTimerTick

        internal void Reset()
        {
            // Stopping first keeps a tick from running while the rows are being zeroed.
            if (this.Timer.Enabled)
            {
                this.Stop();
            }

            foreach (UltraDataRow row in this.dataSource.Rows)
            {
                row["CurrentSpeed"] = 0;
                row["MilesTraveled"] = 0.0;
            }

            this.fullyAcceleratedCars.Clear();
        }

        internal void Start()
        {
            // The tick length comes from the RefreshInterval named reference on each Start, so
            // milesPerTick follows any change to it.
            Timer.Interval = (int)this.calcManager.NamedReferences["RefreshInterval"].FormulaResult.ToDouble();
            Timer.Start();
        }

        internal void Stop()
        {
            Timer.Stop();
        }

        internal bool RaceInProgress
        {
            get
            {
                return this.Timer.Enabled;
            }
        }

        #region Timer 

		// This property creates a timer (once) and then returns it.
		//
		private System.Windows.Forms.Timer Timer
		{
			get
			{
				// The timer is created lazily, so the Tick handler is attached only once no matter
				// how often Start is called.
				if(this.timer == null)
				{
					this.timer = new System.Windows.Forms.Timer();
					this.timer.Tick += new EventHandler(this.OnTimerTick);
				}
				return this.timer;
			}
		}

		#endregion Timer
	}

	#endregion CarStatsGenerator class
}
