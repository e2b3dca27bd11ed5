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

		/// <summary>Raised by the grid once the column's filter menu has its items, which the handler can change.</summary>
		internal void OnAfterMenuPopulate(AfterMenuPopulateEventArgs e)
		{
			if (this.AfterMenuPopulate != null)
				this.AfterMenuPopulate(this, e);
		}

		/// <summary>Raised by the grid when a button item of the filter menu is clicked.</summary>
		internal void OnButtonToolClick(ButtonToolClickEventArgs e)
		{
			if (this.ButtonToolClick != null)
				this.ButtonToolClick(this, e);
		}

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
