// Stand-in for the vendor control library (not its code): the check box settings of a grid combo's list: the column holding each row's check state.
namespace Infragistics.Win.UltraWinGrid
{
	public class CheckedListSettings : EditorCheckedListSettings
	{
		/// <summary>The key of the (boolean) column that holds each row's check state.</summary>
		public string CheckStateMember { get; set; }

		public override void Reset()
		{
			base.Reset();
			this.CheckStateMember = null;
		}
	}
}
