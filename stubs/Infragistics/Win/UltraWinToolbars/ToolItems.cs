// Stand-in for the vendor control library (not its code): makes the plain strip items that show a manager's tools on its toolbars, ribbon groups and quick access toolbar.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolbars
{
	internal static class ToolItems
	{
		/// <summary>The manager's tool of the instance's key (the instance itself when the manager has none).</summary>
		internal static ToolBase Resolve(UltraToolbarsManager manager, ToolBase instance)
		{
			return manager.Tools.Exists(instance.Key) ? manager.Tools[instance.Key] : instance;
		}

		/// <summary>The tool's image: an Image, or an index or key into the manager's small (or large) image list.</summary>
		internal static Image GetImage(UltraToolbarsManager manager, ToolBase tool, bool large)
		{
			object image = large ? tool.SharedProps.AppearancesLarge.Appearance.Image : null;
			if (image == null)
				image = tool.SharedProps.AppearancesSmall.Appearance.Image;
			if (image == null && large)
				return tool.CustomizedImage;
			if (image is Image)
				return (Image)image;
			ImageList list = large && manager.ImageListLarge != null ? manager.ImageListLarge : manager.ImageListSmall;
			if (list == null)
				return tool.CustomizedImage;
			if (image is int && (int)image >= 0 && (int)image < list.Images.Count)
				return list.Images[(int)image];
			if (image is string && list.Images.ContainsKey((string)image))
				return list.Images[(string)image];
			return tool.CustomizedImage;
		}

		/// <summary>The item that shows the tool (null for a hidden tool): a combo box, text box, label, a drop-down for popup menus,
		/// list and gallery tools, else a button (checked for a pressed state button) whose click does the tool's click.
		/// menuStyle makes menu-bar items; size is the tool's size on a ribbon (Large puts the image above the text).</summary>
		internal static ToolStripItem Create(UltraToolbarsManager manager, ToolBase instance, bool menuStyle, RibbonToolSize size)
		{
			ToolBase tool = Resolve(manager, instance);
			if (!tool.SharedProps.Visible)
				return null;
			string text = tool.SharedProps.Caption ?? tool.Key;
			ToolStripItem item;
			int width = instance.InstanceProps.Width > 0 ? instance.InstanceProps.Width : tool.SharedProps.Width > 0 ? tool.SharedProps.Width : 120;
			if (tool is ComboBoxTool)
			{
				ComboBoxTool comboTool = (ComboBoxTool)tool;
				ToolStripComboBox combo = new ToolStripComboBox { DropDownStyle = ComboBoxStyle.DropDownList, AutoSize = false, Width = width };
				foreach (ValueListItem valueItem in comboTool.ValueList.ValueListItems)
					combo.Items.Add(valueItem.DisplayText ?? (valueItem.DataValue == null ? string.Empty : valueItem.DataValue.ToString()));
				if (comboTool.SelectedIndex < combo.Items.Count)
					combo.SelectedIndex = comboTool.SelectedIndex;
				combo.SelectedIndexChanged += (sender, e) => comboTool.SelectedIndex = combo.SelectedIndex;
				item = combo;
			}
			else if (tool is FontListTool)
			{
				FontListTool fontTool = (FontListTool)tool;
				ToolStripComboBox combo = new ToolStripComboBox { DropDownStyle = ComboBoxStyle.DropDownList, AutoSize = false, Width = width };
				foreach (FontFamily family in FontFamily.Families)
					combo.Items.Add(family.Name);
				combo.SelectedItem = fontTool.Text;
				combo.SelectedIndexChanged += (sender, e) => fontTool.Value = combo.SelectedItem;
				item = combo;
			}
			else if (tool is TextBoxTool)
			{
				TextBoxTool textTool = (TextBoxTool)tool;
				ToolStripTextBox box = new ToolStripTextBox { AutoSize = false, Width = width, Text = textTool.Text };
				box.TextChanged += (sender, e) => textTool.Text = box.Text;
				item = box;
			}
			else if (tool is LabelTool)
			{
				item = new ToolStripLabel(text);
			}
			else if (tool is PopupMenuTool || tool is ListTool || tool is PopupGalleryTool)
			{
				ToolStripDropDownItem dropDown = menuStyle ? (ToolStripDropDownItem)new ToolStripMenuItem(text) : new ToolStripDropDownButton(text);
				dropDown.DropDownItems.Add(new ToolStripSeparator());
				dropDown.DropDownOpening += (sender, e) => FillDropDown(manager, tool, (ToolStripDropDownMenu)dropDown.DropDown);
				item = dropDown;
			}
			else
			{
				StateButtonTool stateButton = tool as StateButtonTool;
				if (menuStyle)
					item = new ToolStripMenuItem(text) { Checked = stateButton != null && stateButton.Checked };
				else
					item = new ToolStripButton(text) { Checked = stateButton != null && stateButton.Checked };
				item.Click += (sender, e) => manager.ClickTool(tool);
			}
			item.Enabled = tool.SharedProps.Enabled;
			item.ToolTipText = tool.SharedProps.ToolTipText ?? tool.SharedProps.ToolTipTitle;
			if (!(item is ToolStripControlHost))
			{
				Image image = GetImage(manager, tool, size == RibbonToolSize.Large);
				if (image != null)
				{
					item.Image = image;
					item.ImageScaling = size == RibbonToolSize.Large ? ToolStripItemImageScaling.None : ToolStripItemImageScaling.SizeToFit;
					// Image-only tools keep their caption too: a plain stand-in's images may be blank.
					if (size == RibbonToolSize.Large)
						item.TextImageRelation = TextImageRelation.ImageAboveText;
				}
			}
			tool.ShownItem = item;
			return item;
		}

		private static void OnGalleryClosed(object sender, ToolStripDropDownClosedEventArgs e)
		{
			PopupGalleryTool gallery = ((ToolStripDropDown)sender).Tag as PopupGalleryTool;
			if (gallery != null && gallery.ToolbarsManager != null)
				gallery.ToolbarsManager.ActivateGalleryItem(gallery, null);
		}

		/// <summary>A popup menu's tools, a list tool's items (a click selects one and raises ToolClick) or a gallery's items (a click selects it).</summary>
		private static void FillDropDown(UltraToolbarsManager manager, ToolBase tool, ToolStripDropDownMenu menu)
		{
			if (tool is PopupMenuTool)
			{
				manager.FillMenu(menu, tool.Key);
				return;
			}
			menu.Items.Clear();
			if (tool is ListTool)
			{
				manager.AddMenuItems(menu, new ToolBase[] { tool });
				return;
			}
			PopupGalleryTool gallery = (PopupGalleryTool)tool;
			foreach (GalleryToolItem galleryItem in gallery.Items)
			{
				GalleryToolItem clicked = galleryItem;
				ToolStripMenuItem item = new ToolStripMenuItem(galleryItem.Title ?? galleryItem.Key) { Checked = galleryItem.Key == gallery.SelectedItemKey };
				item.Click += (sender, e) => manager.ClickGalleryItem(gallery, clicked);
				// Resting the mouse on an item makes it the gallery's active item (a live preview); leaving the gallery clears it.
				item.MouseEnter += (sender, e) => manager.ActivateGalleryItem(gallery, clicked);
				menu.Items.Add(item);
			}
			menu.Closed -= OnGalleryClosed;
			menu.Closed += OnGalleryClosed;
			menu.Tag = gallery;
		}
	}
}
