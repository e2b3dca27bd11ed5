/*
 * Supplies editor-owner behaviour for tree nodes whose Tag holds an ExtendedNodeInfo, and the
 * info's ColumnName decides what each override returns. ShipVia nodes get a three-item shipper
 * value list, date and Freight nodes get an input mask, and OrderDetails nodes pass their payload
 * through GetExtendedInfo. Header areas get their colours resolved from the node's selection
 * state. Contexts that are not UltraTreeNode instances fall back to the base class in the
 * value-list, mask and extended-info overrides.
 */
using System;
using Infragistics.Win;
using Infragistics.Win.UltraWinMaskedEdit;
using Infragistics.Win.UltraWinTree;
using Infragistics.Shared;

namespace EmbeddableEditors
{
	/// <summary>
	/// An abstract EmbeddableEditorOwnerBase that contains stubbed versions for virtual methods that are not used by the renderers in this sample.
	/// </summary>
	public abstract class CustomEditorOwnerBase : EmbeddableEditorOwnerBase
	{
		#region EmbeddableEditorOwnerBase Overrides

		public override bool DesignMode
		{
			get
			{
				return false;
			}
		}

		/// <summary>
		/// The owner supplies no editor, value or editor element here; the renderer reads the
		/// node's data through GetExtendedInfo instead.
		/// </summary>
		public override EmbeddableEditorBase GetEditor(object ownerContext)
		{
			return null;
		}

		public override object GetValue(object ownerContext)
		{
			return null;
		}

		public override EmbeddableUIElementBase GetEditorElement(object ownerContext)
		{
			return null;
		}
		#endregion //EmbeddableEditorOwnerBase Overrides
	}

	/// <summary>
	/// An EmbeddableEditorOwner class used to handle custom rendering requests.
	/// </summary>
	public class CustomEditorOwner : CustomEditorOwnerBase
	{
		#region Shippers

		private ValueList shipperList;
		public ValueList Shippers 
		{
			get
			{
				// The list is built on first access and then reused. Values 1, 2 and 3 map to the
				// three shipping-option resource texts.
				if(this.shipperList == null)
				{
					this.shipperList = new ValueList();
					this.shipperList.ValueListItems.Add(1, EmbeddableEditors.Properties.Resources.ShippingOption1);
					this.shipperList.ValueListItems.Add(2, EmbeddableEditors.Properties.Resources.ShippingOption2);
					this.shipperList.ValueListItems.Add(3, EmbeddableEditors.Properties.Resources.ShippingOption3);
				}
				return this.shipperList;
			}
		}
		#endregion //Shippers

		#region Editor overrides

		public override IValueList GetValueList(object ownerContext)
		{
			UltraTreeNode node = ownerContext as UltraTreeNode;
			if(node == null)
				return base.GetValueList(ownerContext);

			ExtendedNodeInfo info = node.Tag as ExtendedNodeInfo;
			// Only ShipVia nodes get a list. Other tree nodes get null, while non-node contexts
			// defer to the base class.
			if(info != null && info.ColumnName == "ShipVia")
				return this.Shippers;
			return null; 
		}

		public override Type GetDataType(object ownerContext)
		{
			// to control how a value is stored, always return string.  The value can then be parsed as needed.
			return typeof(System.String);
		}

		public override bool GetMaskInfo(object ownerContext, out string mask, out MaskMode dataMode, out MaskMode displayMode, out MaskMode clipMode)
		{
			// initialize the default return values
			dataMode = MaskMode.Raw;
			// The out parameters must be assigned before any normal return. The base call in the
			// non-node branch assigns them again.
			clipMode = MaskMode.Raw;
			displayMode = MaskMode.IncludeLiterals;

			UltraTreeNode node = ownerContext as UltraTreeNode;
			if(node == null)
				return base.GetMaskInfo(ownerContext, out mask, out dataMode, out displayMode, out clipMode);

			ExtendedNodeInfo info = node.Tag as ExtendedNodeInfo;

			mask = null;
			if(info != null)
				switch(info.ColumnName)
				{
					case "OrderDate":
						// Each date mask is a column-specific resource prefix followed by the
						// shared DateFormat resource.
						mask = EmbeddableEditors.Properties.Resources.OrderDateMask + EmbeddableEditors.Properties.Resources.DateFormat;
						break;
					case "RequiredDate":
						mask = EmbeddableEditors.Properties.Resources.RequiredDateMask + EmbeddableEditors.Properties.Resources.DateFormat;
						break;
					case "ShippedDate":
						mask = EmbeddableEditors.Properties.Resources.ShippedDateMask + EmbeddableEditors.Properties.Resources.DateFormat;
						break;
					case "Freight":
						// Freight uses its resource prefix followed by the literal "$nnn.nn".
						mask = EmbeddableEditors.Properties.Resources.Freight + "$nnn.nn";
						break;
				}

			// Returning true tells the caller the mask set above should be used.
			return mask != null;
		}

		public override bool ResolveAppearance(object ownerContext, ref AppearanceData appearance, ref AppearancePropFlags requestedProps, EmbeddableEditorArea area, bool hotTracking, string customArea)
		{
			// Only the "header" custom area of the Editor area is handled. ToLower makes the match
			// case-insensitive, so "Header" also qualifies.
			if(area == EmbeddableEditorArea.Editor && customArea != null && customArea.ToLower() == "header")
			{
				UltraTreeNode node = ownerContext as UltraTreeNode;
				if(node.Selected)
				{
					// For a selected node, the requested back and fore colours become system
					// control colours. Their flags are cleared so they count as already resolved.
					if((requestedProps & AppearancePropFlags.BackColor) == AppearancePropFlags.BackColor)
					{
						appearance.BackColor = System.Drawing.SystemColors.Control;
						requestedProps &= ~AppearancePropFlags.BackColor;
					}
					if((requestedProps & AppearancePropFlags.ForeColor) == AppearancePropFlags.ForeColor)
					{
						appearance.ForeColor = System.Drawing.SystemColors.ControlText;
						requestedProps &= ~AppearancePropFlags.ForeColor;
					}
				}
				else
				{
					// For an unselected node, the node resolves the appearance itself.
					node.ResolveAppearance(ref appearance, ref requestedProps);
				}
				return true;
			}

			return false;
		}

		public override bool GetExtendedInfo(object ownerContext, ref object info)
		{
			UltraTreeNode node = ownerContext as UltraTreeNode;
			if(node == null)
				return base.GetExtendedInfo(ownerContext, ref info);

			ExtendedNodeInfo extNodeInfo = node.Tag as ExtendedNodeInfo;
			// For an OrderDetails node, the Tag payload is returned as info. The order-details
			// renderer casts it to DataRow[] and sizes and lays out one row per entry.
			if(extNodeInfo != null && extNodeInfo.ColumnName == "OrderDetails")
			{
				info = extNodeInfo.Tag;
				return true;
			}
			// Every other tree node reports that it has no extended info.
			return false;
		}

		#endregion //Editor overrides
	}

	internal class ExtendedNodeInfo
	{
		#region Constructor

		public ExtendedNodeInfo(Type dataType, string columnName)
		{
			this.dataType = dataType;
			this.columnName = columnName;
		}
		#endregion Constructor

		#region DataType

		/// <summary>
		/// The constructor overwrites these initial values, so a null argument leaves the property
		/// null.
		/// </summary>
		private System.Type dataType = typeof(System.String);
		public System.Type DataType
		{
			get { return this.dataType; }
		}
		#endregion DataType

		#region ColumnName

		private string columnName = string.Empty;
		public string ColumnName
		{
			get { return this.columnName;}
		}
		#endregion ColumnName

		#region Tag

		/// <summary>
		/// Tag is the only settable member and carries per-node data, such as the order-detail rows
		/// read through GetExtendedInfo.
		/// </summary>
		private object tag;
		public object Tag
		{
			get { return this.tag; }
			set { this.tag = value; }
		}
		#endregion Tag
	}
}
