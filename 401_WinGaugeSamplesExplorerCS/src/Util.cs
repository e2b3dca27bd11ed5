/*
 * Creates one Random instance and a counter for total processor time, once, in the static
 * constructor. CpuUsage reads that counter, or returns a fixed value if the counter could not be
 * created.
 */
using System;
using System.Diagnostics;


namespace WinGaugeSamplesExplorerCS
{
	#region Util Class

	public class Util
	{
		#region Private Members

		static private PerformanceCounter _CpuCounter;
		static private Random _Randomizer;

		#endregion //Private Members

		#region Constructor

		static Util()
		{
			_Randomizer = new Random();
			// Any failure while creating the counter is caught and leaves _CpuCounter null, so
			// only CpuUsage's fallback is affected.
			try
			{
				_CpuCounter = new PerformanceCounter("Processor", "% Processor Time");
				// "_Total" combines all processors into one reading.
				CpuCounter.InstanceName = "_Total";	

			}
			catch (Exception ex)
			{
			}
		}
        private Util()
		{

		}

		#endregion //Constructor	

		#region CpuCounter
		
		static private PerformanceCounter CpuCounter
		{
			get
			{
				return _CpuCounter;
			}
		}

		#endregion //CpuCounter	
    
		#region CpuUsage

		static public float CpuUsage( )
		{
			if(CpuCounter != null)
			{
				return CpuCounter.NextValue();
			}
				
			return 13.13f;
		}

		#endregion //CpuCounter	
    
		#region Randomizer

		static public Random Randomizer
		{
			get
			{
				return _Randomizer;
			}
		}

		#endregion //Randomizer	
    
	}

	#endregion //Util Class	
}
