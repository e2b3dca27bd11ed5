// Stand-in for the vendor control library (not its code): the style editor's segment listing the resources a state uses.
namespace Infragistics.Win.AppStyling.Runtime
{
	public class StateEditorSegmentResources : AppStylingControlBase
	{
		public event RolePropertyChangedEventHandler RolePropertyChanged;

		public StateEditorSegmentResources()
		{
			this.Name = "SegmentResources";
		}

		public void RefreshResourceList()
		{
		}

		protected virtual void OnRolePropertyChanged(RolePropertyChangedEventArgs e)
		{
			RolePropertyChangedEventHandler handler = this.RolePropertyChanged;
			if (handler != null)
				handler(this, e);
		}
	}
}
