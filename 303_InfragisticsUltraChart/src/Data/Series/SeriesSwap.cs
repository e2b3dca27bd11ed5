using System;
using Infragistics.UltraChart.Resources.Appearance;
using Infragistics.UltraChart.Shared.Styles;
using System.Reflection;
using System.Collections.Generic;

namespace Infragistics.UltraChart.Data.Series
{

	/// <summary>
	/// Transposes series and points within each series type: point i of every series of that type
	/// becomes series i of the result.
	/// </summary>
	internal class SeriesSwap
	{
		private SeriesSwap( )
		{
		}

		/// <summary>
		/// Returns a new collection. The input series are not changed, except that grouping them
		/// through Add can assign a generated key to any series whose key is empty.
		/// </summary>
		internal static SeriesCollection Swap( SeriesCollection input )
		{
			SeriesCollection newSeries = new SeriesCollection( );
			// Grouping uses the exact runtime type. Hashtable enumeration order is unspecified, so
			// the order of the type groups in the result is too.
			System.Collections.Hashtable types = new System.Collections.Hashtable( );

			// copy the input series in a hashtable
			// with the hashkey equal to the series type
            foreach (SeriesBase series in input)
            {
                Type key = series.GetType();
                if (types[key] == null)
                    types[key] = new SeriesCollection();
                (types[key] as SeriesCollection).Add(series);
            }
			
			// now iterate the different types of series
			foreach ( Type key in types.Keys )
			{

				// extract the collection that relates to a particular	
				// type of series  
				SeriesCollection sameSeries = types[key] as SeriesCollection; 
				if ( sameSeries.Count > 0 )
				{
					// and create data point collection
					IProvideDataPoints[] pointCollection = new IProvideDataPoints[sameSeries.Count];
					PaintElementCollection[] peCollection = new PaintElementCollection[sameSeries.Count];
					string[] seriesLabels = new string[sameSeries.Count];
					// The longest series sets how many swapped series are built. Shorter series
					// simply contribute no point at the positions they lack.
					int max = -1;
					for ( int i = 0; i < sameSeries.Count; i++ )
					{
						pointCollection[i] = sameSeries[i].GetPoints( );
						peCollection[i] = sameSeries[i].PEs;
						seriesLabels[i] = sameSeries[i].Label;
						if ( pointCollection[i].Count > max )
							max = pointCollection[i].Count;
					}

					if ( max > 0 ) // range
					{
						for ( int i = 0; i < max; i++ )
						{
							// handle one PointCollection. Add strings to 
							// the point collection in the same order they appear
							// in the series.
							// Use this PointCollection to create a new 
							// ISeries object that will eventually
							// be associated with a PaintElement, label
							// and legend item    
							ISeries swappedSeries = key.GetConstructor( new Type[ 0 ] ).Invoke( null ) as ISeries;
							if ( swappedSeries != null )
							{
                                List<string> pointKeys = new List<string>(5);
								int counter = 0;
								for ( int j = 0; j < pointCollection.Length; j++ )
								{
									IProvideDataPoints currentCollection = pointCollection[j];

									if ( i < currentCollection.Count )
									{
										// add the string part to the ISeries
										IDataPoint ipd = currentCollection[i];
										if ( ipd != null )
										{
											// Point labels are trimmed and deduplicated, keeping
											// the order they were first seen. They later form the
											// new series label.
											if ( ipd.Label != null && ipd.Label.Trim().Length > 0 )
											{
                                                string pointKey = ipd.Label.Trim();
											    // collect keys for the series
                                                if (!pointKeys.Contains(pointKey))
                                                    pointKeys.Add(pointKey);
											}

											// The point is copied through its own Clone method,
											// found by reflection, so the original point is left
											// unchanged.
											IDataPoint idNew = ipd.GetType( ).InvokeMember( "Clone", BindingFlags.InvokeMethod,
												null, ipd, null ) as IDataPoint;
											if ( idNew != null )
											{
												// Each new point is labelled with the name of the
												// series it came from.
												idNew.Label = seriesLabels[j];
												// If IDataPoint has a PE, use it
												// otherwise, use the series PE
												if ( ipd.PE != null && ipd.PE.ElementType != PaintElementType.None )
													idNew.PE = ipd.PE;
												else if ( ( peCollection.Length > 0 ) &&
													( peCollection[j % peCollection.Length] != null &&
													( peCollection[j % peCollection.Length].Count > 0 ) ) )
												{
													PaintElementCollection pec = peCollection[j % peCollection.Length];
													// When the point has no paint element of its own,
													// the series' paint elements are used, wrapping
													// around by index. For example, point 3 (j = 3) of a
													// series with 2 paint elements uses element 1.
													idNew.PE = pec[j % pec.Count];
												}

												( swappedSeries.GetPoints( ) as DataPointCollection ).AddPointInternal( idNew );
												counter++;
											}
										}
									}
								}

								// A position where no series produced a point yields no series at
								// all. If no labels were collected, the label stays null.
								if ( counter > 0 )
								{
									// now associate the created ISeries object with a PaintElement, a label and
									// a legend item
									string seriesKey = null;
									int aCounter = 0;
									foreach ( string str in pointKeys )
									{
										// Joins the labels with ", ". For example, "Q1" and "Q2"
										// give "Q1, Q2".
										seriesKey += ( aCounter == 0 ? "" : ", " ) + str;
										aCounter++;
									}
									swappedSeries.Label = seriesKey;
									newSeries.Add( swappedSeries );
								}
							}
						}
					}
				}
			}
			return newSeries;
		}
	}
}
