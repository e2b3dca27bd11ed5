// Stand-in for the vendor control library (not its code): makes the plain strip items that show a manager's tools on its toolbars, ribbon groups and quick access toolbar, and the drop-downs of its menus, lists and galleries.
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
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

		/// <summary>An appearance's image: an Image, or an index into the manager's large (else small) image list; null if none.</summary>
		internal static Image GetImage(UltraToolbarsManager manager, Appearance appearance)
		{
			object image = appearance.Image;
			ImageList images = manager.ImageListLarge ?? manager.ImageListSmall;
			if (image is int && images != null && (int)image >= 0 && (int)image < images.Images.Count)
				image = images.Images[(int)image];
			return image as Image;
		}

		/// <summary>The item that shows the tool (null for a hidden tool): a combo box, text box, label, a drop-down for popup menus,
		/// list and gallery tools, else a button (checked for a pressed state button) whose click does the tool's click.
		/// menuStyle makes menu-bar items; size is the tool's size on a ribbon (Large puts the image above the text); a button shown in a
		/// drop-down (closeFirst) closes it before the tool's click is done (so a dialog the click shows isn't under it).</summary>
		internal static ToolStripItem Create(UltraToolbarsManager manager, ToolBase instance, bool menuStyle, RibbonToolSize size, ToolStripDropDown closeFirst = null)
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
				// A DropDown (or Default) tool shows its text in an edit portion, where typed text and Enter set it.
				bool editable = comboTool.DropDownStyle != Infragistics.Win.DropDownStyle.DropDownList;
				ToolStripComboBox combo = new ToolStripComboBox { DropDownStyle = editable ? ComboBoxStyle.DropDown : ComboBoxStyle.DropDownList, AutoSize = false, Width = width };
				foreach (ValueListItem valueItem in comboTool.ValueList.ValueListItems)
					combo.Items.Add(valueItem.TextResolved);
				if (comboTool.SelectedIndex < combo.Items.Count)
					combo.SelectedIndex = comboTool.SelectedIndex;
				if (editable)
					combo.Text = comboTool.Text;
				combo.SelectedIndexChanged += (sender, e) => comboTool.SelectedIndex = combo.SelectedIndex;
				if (editable)
					combo.KeyDown += (sender, e) => { if (e.KeyCode == Keys.Enter) comboTool.Text = combo.Text; };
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
				// A Segmented popup menu is a split button: a press on its face does the tool's click, a press on its arrow part drops the menu down.
				bool segmented = tool is PopupMenuTool && ((PopupMenuTool)tool).DropDownArrowStyle == DropDownArrowStyle.Segmented;
				ToolStripDropDownItem dropDown = segmented ? new ToolStripSplitButton(text) : menuStyle ? (ToolStripDropDownItem)new ToolStripMenuItem(text) : new ToolStripDropDownButton(text);
				if (segmented)
					((ToolStripSplitButton)dropDown).ButtonClick += (sender, e) => manager.ClickTool(tool);
				if (tool is PopupGalleryTool)
					dropDown.DropDown = new GalleryDropDownMenu();
				dropDown.DropDownItems.Add(new ToolStripSeparator());
				dropDown.DropDownOpening += (sender, e) => FillDropDown(manager, tool, (ToolStripDropDownMenu)dropDown.DropDown);
				dropDown.DropDownOpened += (sender, e) => { if (!ShowingAgain(dropDown.DropDown)) manager.OnAfterToolDropdown(tool); };
				dropDown.DropDownClosed += (sender, e) => { if (!ShowingAgain(dropDown.DropDown)) manager.OnAfterToolCloseup(tool); };
				// Mono doesn't dispose an item's drop-down with it: a gallery's (with its tiles) goes with the tool's item.
				if (tool is PopupGalleryTool)
					dropDown.Disposed += (sender, e) => dropDown.DropDown.Dispose();
				item = dropDown;
			}
			else
			{
				StateButtonTool stateButton = tool as StateButtonTool;
				if (menuStyle)
					item = new ToolStripMenuItem(text) { Checked = stateButton != null && stateButton.Checked };
				else
					item = new ToolStripButton(text) { Checked = stateButton != null && stateButton.Checked };
				item.Click += (sender, e) =>
				{
					if (closeFirst != null)
						closeFirst.Close();
					manager.ClickTool(tool);
				};
				// The control a popup control container drops down shows only there.
				PopupControlContainerTool container = tool as PopupControlContainerTool;
				Control popup = container == null || container.IsOpen ? null : container.Control ?? manager.FindControl(container.ControlName);
				if (popup != null)
					popup.Visible = false;
			}
			item.Enabled = tool.SharedProps.Enabled;
			item.ToolTipText = tool.SharedProps.ToolTipText ?? tool.SharedProps.ToolTipTitle;
			// Mono keeps a tooltip up over the menu a tool drops down, where it takes the menu's clicks: drop-down tools show none.
			if (item is ToolStripDropDownItem)
			{
				item.AutoToolTip = false;
				item.ToolTipText = null;
			}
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
			item.Tag = tool;
			return item;
		}

		private static void OnGalleryClosed(object sender, ToolStripDropDownClosedEventArgs e)
		{
			PopupGalleryTool gallery = ((ToolStripDropDown)sender).Tag as PopupGalleryTool;
			if (gallery != null && gallery.ToolbarsManager != null && !ShowingAgain((ToolStripDropDown)sender))
				gallery.ToolbarsManager.ActivateGalleryItem(gallery, null);
		}

		private static bool ShowingAgain(ToolStripDropDown dropDown)
		{
			return dropDown is GalleryDropDownMenu && ((GalleryDropDownMenu)dropDown).ShowingAgain;
		}

		/// <summary>A popup menu's tools, a list tool's items (a click selects one and raises ToolClick) or a gallery's items (a click selects it).</summary>
		private static void FillDropDown(UltraToolbarsManager manager, ToolBase tool, ToolStripDropDownMenu menu)
		{
			if (tool is PopupMenuTool)
			{
				manager.FillMenu(menu, tool.Key);
				return;
			}
			ClearItems(menu);
			if (tool is ListTool)
			{
				manager.AddMenuItems(menu, new ToolBase[] { tool });
				return;
			}
			PopupGalleryTool gallery = (PopupGalleryTool)tool;
			if (!manager.RaiseBeforeToolDropdown(gallery))
				FillGallery(manager, gallery, menu);
		}

		/// <summary>Takes the menu's items out and disposes them (with the gallery panel a tile view hosts).</summary>
		private static void ClearItems(ToolStripDropDownMenu menu)
		{
			ToolStripItem[] old = new ToolStripItem[menu.Items.Count];
			menu.Items.CopyTo(old, 0);
			menu.Items.Clear();
			foreach (ToolStripItem item in old)
				item.Dispose();
		}

		/// <summary>A gallery's items: as menu items for a MenuCommand gallery, else as tiles (see AddGalleryTiles).</summary>
		private static void FillGallery(UltraToolbarsManager manager, PopupGalleryTool gallery, ToolStripDropDownMenu menu)
		{
			ClearItems(menu);
			if (gallery.ItemStyle == ItemStyle.MenuCommand)
			{
				foreach (GalleryToolItem galleryItem in gallery.Items)
				{
					GalleryToolItem clicked = galleryItem;
					ToolStripMenuItem item = new ToolStripMenuItem(galleryItem.Title ?? galleryItem.Key) { Checked = galleryItem.Key == gallery.SelectedItemKey };
					// An item that names a font shows in it (a font gallery).
					string fontName = galleryItem.Settings.Appearance.FontData.Name;
					if (!string.IsNullOrEmpty(fontName))
						item.Font = new Font(fontName, menu.Font.Size);
					item.Click += (sender, e) => manager.ClickGalleryItem(gallery, clicked);
					// Resting the mouse on an item makes it the gallery's active item (a live preview); leaving the gallery clears it.
					item.MouseEnter += (sender, e) => manager.ActivateGalleryItem(gallery, clicked);
					menu.Items.Add(item);
				}
			}
			else
				AddGalleryTiles(manager, gallery, menu);
			menu.Closed -= OnGalleryClosed;
			menu.Closed += OnGalleryClosed;
			menu.Tag = gallery;
		}

		/// <summary>The gallery's items as tiles in columns (each with the item's image and colour and, where the gallery shows item texts, its title;
		/// the title and description as its tooltip), under the captions of the groups that the selected group filter shows (all groups, or all items,
		/// where there is none), with a menu item above them to pick another filter. The selected item is framed.</summary>
		private static void AddGalleryTiles(UltraToolbarsManager manager, PopupGalleryTool gallery, ToolStripDropDownMenu menu)
		{
			GalleryToolItemGroupFilter filter = gallery.SelectedGroupFilterKey != null && gallery.GroupFilters.Contains(gallery.SelectedGroupFilterKey)
				? gallery.GroupFilters[gallery.SelectedGroupFilterKey] : null;
			if (gallery.GroupFilters.Count > 0)
			{
				// A filter picked with the mouse leaves the gallery open (the menu's Closing is cancelled) and shows its items; shown again, the gallery
				// still closes on a click elsewhere or Escape (Mono's menu tracking ends with the pick).
				ToolStripMenuItem filters = new ToolStripMenuItem(filter != null ? filter.Text ?? filter.Key : "Filter");
				bool keepOpen = false;
				ToolStripDropDownClosingEventHandler closing = null;
				closing = (sender, e) =>
				{
					if (keepOpen)
						e.Cancel = true;
					else
						menu.Closing -= closing;
					keepOpen = false;
				};
				menu.Closing += closing;
				foreach (GalleryToolItemGroupFilter each in gallery.GroupFilters)
				{
					string key = each.Key;
					ToolStripMenuItem choice = new ToolStripMenuItem(each.Text ?? each.Key) { Checked = each == filter };
					choice.MouseDown += (sender, e) => keepOpen = true;
					choice.Click += (sender, e) =>
					{
						gallery.SelectedGroupFilterKey = key;
						menu.Closing -= closing;
						menu.BeginInvoke((MethodInvoker)(() => ((GalleryDropDownMenu)menu).ShowAgain(() => FillGallery(manager, gallery, menu))));
					};
					filters.DropDownItems.Add(choice);
				}
				menu.Items.Add(filters);
			}
			List<KeyValuePair<string, List<GalleryToolItem>>> sections = new List<KeyValuePair<string, List<GalleryToolItem>>>();
			IEnumerable<string> groupKeys = filter != null ? (IEnumerable<string>)filter.Groups : gallery.Groups.Select(g => g.Key);
			foreach (string groupKey in groupKeys)
				if (gallery.Groups.Contains(groupKey))
				{
					GalleryToolItemGroup group = gallery.Groups[groupKey];
					sections.Add(new KeyValuePair<string, List<GalleryToolItem>>(group.Text ?? group.Key, group.Items.Where(gallery.Items.Exists).Select(k => gallery.Items[k]).ToList()));
				}
			if (gallery.Groups.Count == 0)
				sections.Add(new KeyValuePair<string, List<GalleryToolItem>>(null, gallery.Items.ToList()));

			int columns = gallery.MaxDropDownColumns > 0 ? gallery.MaxDropDownColumns : System.Math.Max(gallery.MinDropDownColumns, System.Math.Max(gallery.MinPreviewColumns, 4));
			Size cell = gallery.ItemSizeInPreview.IsEmpty ? new Size(96, 48) : gallery.ItemSizeInPreview;
			bool showText = gallery.ItemStyle != ItemStyle.ImageOnly && gallery.ShowItemText != ShowGalleryItemText.Never && gallery.ShowItemText != ShowGalleryItemText.InPreview && cell.Width >= 40;
			int width = columns * (cell.Width + 4);
			FlowLayoutPanel panel = new FlowLayoutPanel { AutoScroll = true, Padding = Padding.Empty, Margin = Padding.Empty };
			System.Windows.Forms.ToolTip tips = new System.Windows.Forms.ToolTip();
			// Closed, the tiles go (they are made anew each time the gallery drops down).
			ToolStripDropDownClosedEventHandler closed = null;
			closed = (sender, e) =>
			{
				tips.Dispose();
				menu.Closed -= closed;
				menu.BeginInvoke((MethodInvoker)(() => { if (!menu.Visible) ClearItems(menu); }));
			};
			menu.Closed += closed;
			int height = 0;
			foreach (KeyValuePair<string, List<GalleryToolItem>> section in sections)
			{
				if (section.Key != null)
				{
					panel.Controls.Add(new Label { Text = section.Key, AutoSize = false, Size = new Size(width, 18), Margin = Padding.Empty, Font = new Font(menu.Font, FontStyle.Bold) });
					height += 18;
				}
				foreach (GalleryToolItem galleryItem in section.Value)
					panel.Controls.Add(CreateGalleryTile(manager, gallery, galleryItem, cell, showText, menu, tips));
				height += (section.Value.Count + columns - 1) / columns * (cell.Height + 4);
			}
			panel.Size = new Size(width + SystemInformation.VerticalScrollBarWidth, System.Math.Min(400, height + 4));
			// The menu sizes its items by their preferred size: the panel's is its size.
			panel.MinimumSize = panel.MaximumSize = panel.Size;
			menu.Items.Add(new ToolStripControlHost(panel) { AutoSize = false, Size = panel.Size, Margin = Padding.Empty });
		}

		/// <summary>A tile of a gallery item: resting the mouse on it makes it the gallery's active item (a live preview), a click selects it.</summary>
		private static Label CreateGalleryTile(UltraToolbarsManager manager, PopupGalleryTool gallery, GalleryToolItem galleryItem, Size cell, bool showText, ToolStripDropDown menu, System.Windows.Forms.ToolTip tips)
		{
			Appearance appearance = galleryItem.Settings.Appearance;
			bool selected = galleryItem.Key == gallery.SelectedItemKey;
			Label tile = new Label { AutoSize = false, Size = cell, Margin = new Padding(2), BorderStyle = selected ? BorderStyle.FixedSingle : BorderStyle.None };
			tile.BackColor = appearance.BackColor.IsEmpty ? SystemColors.Window : appearance.BackColor;
			Image image = GetImage(manager, appearance);
			if (image != null)
			{
				tile.Image = image;
				tile.ImageAlign = showText ? ContentAlignment.TopCenter : ContentAlignment.MiddleCenter;
			}
			string title = galleryItem.Title ?? galleryItem.Key;
			if (showText)
			{
				tile.Text = title;
				tile.TextAlign = image != null ? ContentAlignment.BottomCenter : ContentAlignment.MiddleCenter;
			}
			tips.SetToolTip(tile, string.IsNullOrEmpty(galleryItem.ToolTipText) ? title : galleryItem.ToolTipText);
			// The item under the mouse is framed (drawn: a changed border style makes the label anew under Mono, which enters it again).
			bool hot = false;
			tile.Paint += (sender, e) =>
			{
				if (hot)
					using (Pen pen = new Pen(SystemColors.Highlight, 2))
						e.Graphics.DrawRectangle(pen, 1, 1, tile.Width - 2, tile.Height - 2);
			};
			tile.MouseEnter += (sender, e) =>
			{
				hot = true;
				tile.Invalidate();
				manager.ActivateGalleryItem(gallery, galleryItem);
			};
			tile.MouseLeave += (sender, e) =>
			{
				hot = false;
				tile.Invalidate();
			};
			tile.Click += (sender, e) =>
			{
				ToolStripItem host = menu.Items.OfType<ToolStripControlHost>().FirstOrDefault(h => h.Control.Contains(tile));
				if (menu is GalleryDropDownMenu && host != null)
					((GalleryDropDownMenu)menu).CloseForItemClicked(host);
				else
					menu.Close();
				manager.ClickGalleryItem(gallery, galleryItem);
			};
			return tile;
		}
	}
}
