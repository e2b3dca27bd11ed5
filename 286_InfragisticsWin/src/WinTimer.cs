using Infragistics.Shared;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win
{
	/// <summary>
	/// A <see cref="T:System.Windows.Forms.Timer"/> that sets an internal flag during calls to
	///  the Enabled setter. This flag can be checked by code to identify if the base Timer's
	///  Enabled setter was called within the call stack.
	/// </summary>
	/// <remarks>
	/// <para class="body">This implementation is necessary because the .NET Framework does not provide an
	/// OnEnabledChanged method that can be overridden and thus developers do not have a
	/// simple way to determine the source of events fired by the class. Since the
	/// Timer.Enabled property is virtual, this implementation allows us to guard our
	/// event handler methods to only continue if the Timer class was the source of the call.</para>
	/// </remarks>
	#region WinTimer
    internal sealed class WinTimer : Timer
	{
		#region Constructors

        internal WinTimer( System.ComponentModel.IContainer container ) : base( container )
        {
        }



		internal WinTimer( ) : base( ) { }
		#endregion //Constructors

		#region Base Class Overrides
        public override bool Enabled
        {
            get
            {
                return base.Enabled;
            }
            set
            {
                try 
                {
                    // A counter rather than a bool, so nested or re-entrant sets stay correct.
                    // Other code treats a nonzero value as being inside a WinTimer Enabled set.
                    // The finally block keeps the count balanced, and any exception from the base
                    // setter is swallowed.
                    Utilities.inWinTimerSetEnabled ++;

                    base.Enabled = value;
                }
                catch 
                { 
                }
                finally
                {
                    Utilities.inWinTimerSetEnabled --;
                }
            }
		}
		#endregion Base Class Overrides
	}
	#endregion //WinTimer
}
