// Stand-in for the vendor control library (not its code): the list bar group an event is about.
namespace Infragistics.Win.UltraWinListBar
{
	public class GroupEventArgs : System.EventArgs
	{
		public GroupEventArgs(Group group)
		{
			this.Group = group;
		}

		public Group Group { get; private set; }
	}
}
