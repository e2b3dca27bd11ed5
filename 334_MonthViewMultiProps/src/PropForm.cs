using System;
using System.Windows.Forms;
using MonthViewMultiProps.Properties;

namespace MonthViewMultiProps
{
	/// <summary>
	/// The window that shows one calendar look object in a property grid (the look items of the
	/// calendar's context menu open it). Its View menu shows or hides the grid's toolbar and
	/// description, and resets the selected property when every selected object can reset it.
	/// </summary>
	public class PropForm : Form
	{
		private readonly PropertyGrid propertyGridAppearance = new PropertyGrid();
		private readonly MenuItem menuItemView = new MenuItem("&View");
		private readonly MenuItem menuItemViewToolBar = new MenuItem("&Toolbar");
		private readonly MenuItem menuItemViewDescription = new MenuItem("&Description");
		private readonly MenuItem menuItemReset = new MenuItem("&Reset");

		public PropForm()
		{
			this.Text = "Properties";
			this.ClientSize = new System.Drawing.Size(320, 420);
			this.StartPosition = FormStartPosition.CenterParent;
			this.propertyGridAppearance.Name = "propertyGridAppearance";
			this.propertyGridAppearance.Dock = DockStyle.Fill;
			this.menuItemViewToolBar.Checked = this.propertyGridAppearance.ToolbarVisible;
			this.menuItemViewDescription.Checked = this.propertyGridAppearance.HelpVisible;
			this.menuItemView.MenuItems.AddRange(new MenuItem[] { this.menuItemViewToolBar, this.menuItemViewDescription, new MenuItem("-"), this.menuItemReset });
			this.Menu = new MainMenu(new MenuItem[] { this.menuItemView });
			this.Controls.Add(this.propertyGridAppearance);

			this.propertyGridAppearance.SelectedGridItemChanged += (sender, e) => this.menuItemReset.Enabled = CanResetSelectedItems(this.propertyGridAppearance);
			this.menuItemView.Popup += (sender, e) => this.menuItemReset.Enabled = CanResetSelectedItems(this.propertyGridAppearance);
			this.menuItemReset.Click += (sender, e) =>
			{
				if (CanResetSelectedItems(this.propertyGridAppearance))
					this.propertyGridAppearance.ResetSelectedProperty();
			};
			this.menuItemViewDescription.Click += (sender, e) =>
			{
				this.menuItemViewDescription.Checked = !this.menuItemViewDescription.Checked;
				this.propertyGridAppearance.HelpVisible = this.menuItemViewDescription.Checked;
			};
			this.menuItemViewToolBar.Click += (sender, e) =>
			{
				this.menuItemViewToolBar.Checked = !this.menuItemViewToolBar.Checked;
				this.propertyGridAppearance.ToolbarVisible = this.menuItemViewToolBar.Checked;
			};
		}

		/// <summary>Shows the object in the grid; the title names it.</summary>
		public void Reset(object obj)
		{
			this.propertyGridAppearance.SelectedObject = obj;
			if (obj != null)
				this.Text = obj.ToString() + Resources.Properties;
		}

		/// <summary>True when a grid item is selected and every selected object can reset it.</summary>
		private static bool CanResetSelectedItems(PropertyGrid grid)
		{
			if (grid == null || grid.SelectedObjects == null || grid.SelectedObjects.Length == 0 || grid.SelectedGridItem == null)
				return false;
			foreach (object selected in grid.SelectedObjects)
			{
				try
				{
					if (!grid.SelectedGridItem.PropertyDescriptor.CanResetValue(selected))
						return false;
				}
				catch (Exception)
				{
					return false;
				}
			}
			return true;
		}
	}
}
