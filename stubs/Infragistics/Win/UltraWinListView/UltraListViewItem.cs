// Stand-in for the vendor control library (not its code): an item of the list view: its value, sub-items, group and state.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinListView
{
	public class UltraListViewItem : UltraListViewItemBase
	{
		private readonly UltraListViewSubItemsCollection subItems;
		private readonly object[] subItemValues;

		public UltraListViewItem() : this(null, null)
		{
		}

		/// <summary>The sub-item values go to the sub-item columns in order once the item is in a list view.</summary>
		public UltraListViewItem(object value, object[] subItemValues)
		{
			this.Value = value;
			this.subItemValues = subItemValues;
			this.subItems = new UltraListViewSubItemsCollection(this);
		}

		/// <summary>An item with its own appearance (none given: a new one).</summary>
		public UltraListViewItem(object value, object[] subItemValues, Appearance appearance) : this(value, subItemValues)
		{
			if (appearance != null)
				this.Appearance = appearance;
		}

		public string Key { get; set; }

		/// <summary>Whether the item is among the list view's selected items.</summary>
		public bool IsSelected
		{
			get { return this.Control != null && this.Control.SelectedItems.Contains(this); }
		}

		/// <summary>The item's text: its value as text.</summary>
		public string Text
		{
			get { return this.Value == null ? string.Empty : this.Value.ToString(); }
		}

		private System.Windows.Forms.CheckState checkState;

		/// <summary>The item's check box state; a change raises the list view's ItemCheckStateChanged.</summary>
		public System.Windows.Forms.CheckState CheckState
		{
			get { return this.checkState; }
			set
			{
				if (this.checkState == value)
					return;
				this.checkState = value;
				if (this.Control != null)
					this.Control.OnItemCheckStateChanged(this);
			}
		}
		public Appearance Appearance { get; set; } = new Appearance();
		public bool Enabled { get; set; } = true;
		public bool Visible { get; set; } = true;
		public DefaultableBoolean HotTracking { get; set; }
		public UltraListViewGroup Group { get; set; }

		/// <summary>The list view the item was added to.</summary>
		public UltraListView Control { get; internal set; }

		/// <summary>Whether the item's text is being edited (BeginEdit).</summary>
		public bool IsInEditMode { get; internal set; }

		/// <summary>Puts the item into edit mode (raising the list view's ItemEnteringEditMode).</summary>
		public void BeginEdit()
		{
			if (this.Control != null && !this.IsInEditMode)
				this.IsInEditMode = this.Control.EnterEditMode(this);
		}

		public UltraListViewSubItemsCollection SubItems
		{
			get { return this.subItems; }
		}

		internal object[] SubItemValues
		{
			get { return this.subItemValues; }
		}

		public bool IsActive
		{
			get { return this.Control != null && this.Control.ActiveItem == this; }
		}

		/// <summary>Makes an enabled item the list view's active item.</summary>
		public bool Activate()
		{
			if (this.Control == null || !this.Control.ItemSettingsResolved.IsEnabled(this))
				return false;
			this.Control.ActiveItem = this;
			return true;
		}

		/// <summary>The position among the list view's visible items (-1 when not visible).</summary>
		public int VisibleIndex
		{
			get { return this.Control == null ? -1 : this.Control.VisibleItems.IndexOf(this); }
		}

		/// <summary>The position among the group's visible items (-1 when not visible or in no group).</summary>
		public int VisibleIndexInGroup
		{
			get { return this.Group == null ? -1 : this.Group.VisibleItems.IndexOf(this); }
		}

		/// <summary>The element showing the item, when the list view laid one out.</summary>
		public UltraListViewItemUIElement UIElement
		{
			get { return this.Control == null ? null : this.Control.UIElement.GetDescendant(typeof(UltraListViewItemUIElement), this) as UltraListViewItemUIElement; }
		}

		/// <summary>The stand-in measures no items.</summary>
		internal bool IsMeasuring
		{
			get { return false; }
		}

		/// <summary>The stand-in keeps no item states.</summary>
		internal ItemStates GetItemState(bool includeHotTracking)
		{
			return ItemStates.None;
		}
	}
}
