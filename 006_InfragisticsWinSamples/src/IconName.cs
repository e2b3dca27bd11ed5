using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.Samples
{
	#region IconName

	/// <summary>
	/// Enumerates the available names for the application icons.
	/// </summary>
	public enum IconName
	{ 
		/// <summary>
		/// Members take implicit values in declaration order, so inserting one renumbers every
		/// later member.
		/// </summary>
		Calendar_32,

		Delete_16,

		Find_16,

		Lock_16,						
			
		Mail_16,
            
		Note_16,
						
		Reminder_32,

		Tasks_16,

		/// <summary>
		/// Icon used for a dismiss button for example.
		/// </summary>
		Dismiss_16,
	}
	#endregion //IconName
}
