// Stand-in for the vendor control library (not its code): a panel laid out by the user that a grid shows to edit one row.
using System;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGridRowEditTemplate : System.Windows.Forms.Panel, System.ComponentModel.ISupportInitialize, System.ComponentModel.ICustomTypeDescriptor, System.Windows.Forms.IMessageFilter
	{
		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}

		public int BandHierarchyLevel { get; set; }
		public string BandKey { get; set; }
		public List<ColumnDescriptorData> ColumnData { get; } = new List<ColumnDescriptorData>();
		public RowEditTemplateDialogSettings DialogSettings { get; } = new RowEditTemplateDialogSettings();
		/// <summary>The row shown; setting it makes the controls bound to the template (through its band properties) read their values again.</summary>
		public UltraGridRow Row
		{
			get { return this.row; }
			set
			{
				this.row = value;
				ReadBoundValues(this, this);
			}
		}
		private UltraGridRow row;

		private static void ReadBoundValues(System.Windows.Forms.Control control, UltraGridRowEditTemplate template)
		{
			foreach (System.Windows.Forms.Control child in control.Controls)
			{
				foreach (System.Windows.Forms.Binding binding in child.DataBindings)
					if (binding.DataSource == template && binding.IsBinding)
						binding.ReadValue();
				ReadBoundValues(child, template);
			}
		}
		public RowEditTemplateDisplayMode DisplayMode { get; set; }

		/// <summary>The grid that showed the template (ShowEditTemplate of one of its rows).</summary>
		internal UltraGrid Grid { get; set; }

		/// <summary>Hides the template; with saveChanges the row's edits are written to the data source (unless a cell refuses its text), else dropped. A template a grid showed
		/// raises the grid's BeforeRowEditTemplateClosed first (forced when the edits are dropped; a cancel keeps an unforced one open) and AfterRowEditTemplateClosed after.</summary>
		public void Close(bool saveChanges)
		{
			UltraGrid grid = this.Grid;
			// A text a cell's type refuses keeps the template open with the grid's data error.
			if (saveChanges && this.Row != null)
				foreach (UltraGridCellProxy proxy in Proxies(this))
					if (!proxy.CanSaveToCell())
						return;
			if (grid != null && grid.OnBeforeRowEditTemplateClosed(this, !saveChanges))
				return;
			if (this.Row != null)
			{
				if (saveChanges)
				{
					foreach (UltraGridCellProxy proxy in Proxies(this))
						proxy.SaveToCell();
					this.Row.Update();
				}
				else
					this.Row.CancelUpdate();
			}
			this.Visible = false;
			if (this.host != null && this.Parent == this.host)
			{
				System.Windows.Forms.Application.RemoveMessageFilter(this);
				this.Parent = this.homeParent;
				this.Bounds = this.homeBounds;
				// Closed, not hidden: Mono gives a dialog's disabled forms back only when it closes.
				this.host.Close();
			}
			this.Grid = null;
			if (grid != null)
				grid.OnAfterRowEditTemplateClosed(this);
		}

		private System.Windows.Forms.Form host;
		private System.Windows.Forms.Control homeParent;
		private System.Drawing.Rectangle homeBounds;

		/// <summary>Shows the template where it was laid out; where that place is hidden (e.g. a tab page not selected),
		/// in a window of its own titled with the dialog caption, until Close puts it back (a window closed otherwise drops the edits, as Cancel does). By the DisplayMode
		/// the window is modeless, or Modal: a dialog that holds the grid's form until it closes; Popup: closed as by Cancel at a press outside it; AnchoredToRow: placed under the row.</summary>
		internal void Display()
		{
			this.Visible = true;
			this.BringToFront();
			if (this.Visible || (this.host != null && this.Parent == this.host))
			{
				if (this.host != null && this.Parent == this.host)
					this.host.Text = this.DialogSettings.Caption;
				return;
			}
			if (this.host == null)
			{
				// The window goes with the form the template was laid out on.
				System.Windows.Forms.Form home = this.FindForm();
				if (home != null)
					home.Disposed += (sender, e) => this.Dispose();
			}
			// A new window each time: Mono keeps a window once shown among the open forms, which a later dialog disables with the rest.
			this.host = new System.Windows.Forms.Form { ShowInTaskbar = false, StartPosition = System.Windows.Forms.FormStartPosition.CenterParent };
			this.host.FormClosing += (sender, e) =>
			{
				if (this.Parent == sender)
					this.Close(false);
			};
			this.homeParent = this.Parent;
			this.homeBounds = this.Bounds;
			this.host.Text = this.DialogSettings.Caption;
			this.host.AcceptButton = this.DialogSettings.AcceptButton;
			this.host.CancelButton = this.DialogSettings.CancelButton;
			this.host.ClientSize = this.Size;
			this.Parent = this.host;
			this.Location = System.Drawing.Point.Empty;
			UltraGrid grid = this.Grid;
			System.Drawing.Rectangle? row = grid == null || this.Row == null ? null : grid.GetRowRect(this.Row);
			bool anchored = this.DisplayMode == RowEditTemplateDisplayMode.AnchoredToRow && row != null;
			this.host.StartPosition = anchored ? System.Windows.Forms.FormStartPosition.Manual : System.Windows.Forms.FormStartPosition.CenterParent;
			if (anchored)
				this.host.Location = grid.PointToScreen(new System.Drawing.Point(row.Value.Left, row.Value.Bottom));
			if (this.DisplayMode == RowEditTemplateDisplayMode.Popup)
				System.Windows.Forms.Application.AddMessageFilter(this);
			System.Windows.Forms.Form owner = grid == null ? null : grid.FindForm();
			if (this.DisplayMode != RowEditTemplateDisplayMode.Modal)
				this.host.Show(owner);
			else
				using (this.host)
					this.host.ShowDialog(owner);
		}

		/// <summary>While a Popup template shows in its window, a mouse press on another form closes it, dropping the edits as Cancel does.</summary>
		bool System.Windows.Forms.IMessageFilter.PreFilterMessage(ref System.Windows.Forms.Message m)
		{
			const int LeftButtonDown = 0x201, RightButtonDown = 0x204, MiddleButtonDown = 0x207;
			System.Windows.Forms.Control target = m.Msg == LeftButtonDown || m.Msg == RightButtonDown || m.Msg == MiddleButtonDown ? System.Windows.Forms.Control.FromHandle(m.HWnd) : null;
			System.Windows.Forms.Form form = target == null ? null : target.FindForm();
			if (form != null && form != this.host)
				this.Close(false);
			return false;
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing && this.host != null)
			{
				System.Windows.Forms.Application.RemoveMessageFilter(this);
				if (this.Parent == this.host)
					this.Parent = null;
				this.host.Dispose();
				this.host = null;
			}
			base.Dispose(disposing);
		}

		/// <summary>The cell proxies laid out on the template (at any depth).</summary>
		internal static IEnumerable<UltraGridCellProxy> Proxies(System.Windows.Forms.Control control)
		{
			foreach (System.Windows.Forms.Control child in control.Controls)
			{
				UltraGridCellProxy proxy = child as UltraGridCellProxy;
				if (proxy != null)
					yield return proxy;
				else
					foreach (UltraGridCellProxy inner in Proxies(child))
						yield return inner;
			}
		}

		/// <summary>Hides the template, keeping the row's edits.</summary>
		public void Close()
		{
			this.Close(true);
		}

		// For data binding the template has, besides its own properties, one property per other band of its ColumnData (named by the
		// band key, e.g. the parent band "Employees"): its value has that band's columns, read from the shown row or its ancestor of that band.
		System.ComponentModel.AttributeCollection System.ComponentModel.ICustomTypeDescriptor.GetAttributes() { return System.ComponentModel.TypeDescriptor.GetAttributes(this, true); }
		string System.ComponentModel.ICustomTypeDescriptor.GetClassName() { return System.ComponentModel.TypeDescriptor.GetClassName(this, true); }
		string System.ComponentModel.ICustomTypeDescriptor.GetComponentName() { return System.ComponentModel.TypeDescriptor.GetComponentName(this, true); }
		System.ComponentModel.TypeConverter System.ComponentModel.ICustomTypeDescriptor.GetConverter() { return System.ComponentModel.TypeDescriptor.GetConverter(this, true); }
		System.ComponentModel.EventDescriptor System.ComponentModel.ICustomTypeDescriptor.GetDefaultEvent() { return System.ComponentModel.TypeDescriptor.GetDefaultEvent(this, true); }
		System.ComponentModel.PropertyDescriptor System.ComponentModel.ICustomTypeDescriptor.GetDefaultProperty() { return System.ComponentModel.TypeDescriptor.GetDefaultProperty(this, true); }
		object System.ComponentModel.ICustomTypeDescriptor.GetEditor(Type editorBaseType) { return System.ComponentModel.TypeDescriptor.GetEditor(this, editorBaseType, true); }
		System.ComponentModel.EventDescriptorCollection System.ComponentModel.ICustomTypeDescriptor.GetEvents() { return System.ComponentModel.TypeDescriptor.GetEvents(this, true); }
		System.ComponentModel.EventDescriptorCollection System.ComponentModel.ICustomTypeDescriptor.GetEvents(Attribute[] attributes) { return System.ComponentModel.TypeDescriptor.GetEvents(this, attributes, true); }
		System.ComponentModel.PropertyDescriptorCollection System.ComponentModel.ICustomTypeDescriptor.GetProperties() { return ((System.ComponentModel.ICustomTypeDescriptor)this).GetProperties(null); }
		object System.ComponentModel.ICustomTypeDescriptor.GetPropertyOwner(System.ComponentModel.PropertyDescriptor pd) { return this; }

		System.ComponentModel.PropertyDescriptorCollection System.ComponentModel.ICustomTypeDescriptor.GetProperties(Attribute[] attributes)
		{
			var properties = new List<System.ComponentModel.PropertyDescriptor>();
			foreach (System.ComponentModel.PropertyDescriptor property in System.ComponentModel.TypeDescriptor.GetProperties(this, attributes, true))
				properties.Add(property);
			foreach (ColumnDescriptorData data in this.ColumnData)
				if (data.BandKey != this.BandKey && !properties.Exists(p => p.Name == data.BandKey))
					properties.Add(new BandPropertyDescriptor(this, data.BandKey));
			return new System.ComponentModel.PropertyDescriptorCollection(properties.ToArray());
		}

		/// <summary>The cell value of the column of the band: of the shown row, or of its ancestor row of that band (null without one).</summary>
		internal object BandValue(string bandKey, string columnKey)
		{
			UltraGridRow current = this.Row;
			while (current != null && (current.Band == null || current.Band.Key != bandKey))
				current = current.ParentRow;
			return current == null ? null : current.Cells[columnKey].Value;
		}

		/// <summary>The value of a band property: the band's columns as properties.</summary>
		internal class BandValues : System.ComponentModel.CustomTypeDescriptor
		{
			private readonly UltraGridRowEditTemplate template;
			private readonly string bandKey;

			public BandValues(UltraGridRowEditTemplate template, string bandKey)
			{
				this.template = template;
				this.bandKey = bandKey;
			}

			public override System.ComponentModel.PropertyDescriptorCollection GetProperties() { return this.GetProperties(null); }

			public override System.ComponentModel.PropertyDescriptorCollection GetProperties(Attribute[] attributes)
			{
				var properties = new List<System.ComponentModel.PropertyDescriptor>();
				foreach (ColumnDescriptorData data in this.template.ColumnData)
					if (data.BandKey == this.bandKey)
						properties.Add(new ColumnPropertyDescriptor(this.template, data));
				return new System.ComponentModel.PropertyDescriptorCollection(properties.ToArray());
			}
		}

		private class BandPropertyDescriptor : System.ComponentModel.PropertyDescriptor
		{
			private readonly BandValues values;

			public BandPropertyDescriptor(UltraGridRowEditTemplate template, string bandKey) : base(bandKey, null)
			{
				this.values = new BandValues(template, bandKey);
			}

			public override Type ComponentType { get { return typeof(UltraGridRowEditTemplate); } }
			public override Type PropertyType { get { return typeof(BandValues); } }
			public override bool IsReadOnly { get { return true; } }
			public override bool CanResetValue(object component) { return false; }
			public override object GetValue(object component) { return this.values; }
			public override void ResetValue(object component) { }
			public override void SetValue(object component, object value) { }
			public override bool ShouldSerializeValue(object component) { return false; }
		}

		private class ColumnPropertyDescriptor : System.ComponentModel.PropertyDescriptor
		{
			private readonly UltraGridRowEditTemplate template;
			private readonly ColumnDescriptorData data;

			public ColumnPropertyDescriptor(UltraGridRowEditTemplate template, ColumnDescriptorData data) : base(data.Key, null)
			{
				this.template = template;
				this.data = data;
			}

			public override Type ComponentType { get { return typeof(BandValues); } }
			public override Type PropertyType { get { return this.data.DataType; } }
			public override bool IsReadOnly { get { return true; } }
			public override bool CanResetValue(object component) { return false; }
			public override object GetValue(object component) { return this.template.BandValue(this.data.BandKey, this.data.Key); }
			public override void ResetValue(object component) { }
			public override void SetValue(object component, object value) { }
			public override bool ShouldSerializeValue(object component) { return false; }
		}

		public class ColumnDescriptorData
		{
			public ColumnDescriptorData(string key, Type dataType, string bandKey, int bandHierarchyLevel)
			{
				this.Key = key;
				this.DataType = dataType;
				this.BandKey = bandKey;
				this.BandHierarchyLevel = bandHierarchyLevel;
			}

			public string Key { get; private set; }
			public Type DataType { get; private set; }
			public string BandKey { get; private set; }
			public int BandHierarchyLevel { get; private set; }
		}
	}
}
