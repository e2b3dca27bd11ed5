// Stand-in for the vendor control library (not its code): a component that gives a grid its filter user interface.
using System.ComponentModel;
using Infragistics.Win.UltraWinGrid;

namespace Infragistics.Win.SupportDialogs.FilterUIProvider
{
	public class UltraGridFilterUIProvider : Component, IFilterUIProvider
	{
		public OperandListFilterBehavior OperandListFilterBehavior { get; set; }
		public event System.EventHandler<AfterMenuPopulateEventArgs> AfterMenuPopulate;
		public event System.EventHandler<ButtonToolClickEventArgs> ButtonToolClick;

		public UltraGridFilterUIProvider()
		{
		}

		public UltraGridFilterUIProvider(IContainer container)
			: this()
		{
			if (container != null)
				container.Add(this);
		}
	}
}
