// Stand-in for the vendor control library (not its code): the buttons shown on one side of an editor.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinEditors
{
	public class EditorButtonsCollection : Collection<EditorButtonBase>
	{
		private IEditorButtonOwner owner;

		/// <summary>The control the buttons belong to: its editor and its button events.</summary>
		internal IEditorButtonOwner Owner
		{
			get { return this.owner; }
			set
			{
				this.owner = value;
				foreach (EditorButtonBase button in this)
					button.Owner = value;
			}
		}

		/// <summary>The button of the key (null when there is none).</summary>
		public EditorButtonBase this[string key]
		{
			get
			{
				foreach (EditorButtonBase button in this)
					if (button.Key == key)
						return button;
				return null;
			}
		}

		public void AddRange(EditorButtonBase[] buttons)
		{
			foreach (EditorButtonBase button in buttons)
				this.Add(button);
		}

		/// <summary>Raised after a button is added or removed, so the control shows its buttons anew.</summary>
		internal event System.Action Changed;

		protected override void InsertItem(int index, EditorButtonBase item)
		{
			base.InsertItem(index, item);
			if (item != null)
				item.Owner = this.owner;
			this.Changed?.Invoke();
		}

		protected override void RemoveItem(int index)
		{
			base.RemoveItem(index);
			this.Changed?.Invoke();
		}

		protected override void ClearItems()
		{
			base.ClearItems();
			this.Changed?.Invoke();
		}

		/// <summary>Closes the dropped-down buttons of the collections.</summary>
		internal static void CloseDropDowns(params EditorButtonsCollection[] collections)
		{
			foreach (EditorButtonsCollection buttons in collections)
				foreach (EditorButtonBase button in buttons)
				{
					DropDownEditorButton dropDown = button as DropDownEditorButton;
					if (dropDown != null && dropDown.IsDroppedDown)
						dropDown.CloseUp();
				}
		}
	}
}
