// Stand-in for the vendor control library (not its code): the check box settings of a combo's list; a change of a setting is reported to the combo (its PropertyChanged).
using System;

namespace Infragistics.Win
{
	public class EditorCheckedListSettings
	{
		private CheckStyle checkBoxStyle;
		private EditorWithComboValueSource editorValueSource;
		private ItemCheckArea itemCheckArea;
		private string listSeparator;

		/// <summary>Called with the id of a setting that changed.</summary>
		internal Action<Enum> Changed { get; set; }

		protected void OnChanged(Enum propId)
		{
			if (this.Changed != null)
				this.Changed(propId);
		}

		/// <summary>The id reported for a change of CheckBoxStyle.</summary>
		internal virtual Enum CheckBoxStylePropId
		{
			get { return EditorCheckedListSettingsPropIds.CheckBoxStyle; }
		}

		public CheckStyle CheckBoxStyle
		{
			get { return this.checkBoxStyle; }
			set
			{
				if (value == this.checkBoxStyle)
					return;
				this.checkBoxStyle = value;
				this.OnChanged(this.CheckBoxStylePropId);
			}
		}

		public EditorWithComboValueSource EditorValueSource
		{
			get { return this.editorValueSource; }
			set
			{
				if (value == this.editorValueSource)
					return;
				this.editorValueSource = value;
				this.OnChanged(EditorCheckedListSettingsPropIds.EditorValueSource);
			}
		}

		public ItemCheckArea ItemCheckArea
		{
			get { return this.itemCheckArea; }
			set
			{
				if (value == this.itemCheckArea)
					return;
				this.itemCheckArea = value;
				this.OnChanged(EditorCheckedListSettingsPropIds.ItemCheckArea);
			}
		}

		/// <summary>The text between the checked items' texts (null for the default).</summary>
		public string ListSeparator
		{
			get { return this.listSeparator; }
			set
			{
				if (value == this.listSeparator)
					return;
				this.listSeparator = value;
				this.OnChanged(EditorCheckedListSettingsPropIds.ListSeparator);
			}
		}

		/// <summary>The separator in effect: the one set, else ", ".</summary>
		public string ListSeparatorResolved
		{
			get { return string.IsNullOrEmpty(this.listSeparator) ? ", " : this.listSeparator; }
		}

		/// <summary>Gives every setting its default (each change reported).</summary>
		public virtual void Reset()
		{
			this.CheckBoxStyle = CheckStyle.None;
			this.EditorValueSource = EditorWithComboValueSource.Default;
			this.ItemCheckArea = ItemCheckArea.Default;
			this.ListSeparator = null;
		}

		/// <summary>The handler of a list's CheckStateChanged event.</summary>
		public delegate void CheckStateChangedHandler(object sender, CheckStateChangedEventArgs e);

		/// <summary>The arguments of a list's CheckStateChanged event: the item whose check state changed.</summary>
		public class CheckStateChangedEventArgs : EventArgs
		{
			public CheckStateChangedEventArgs(object item)
			{
				this.Item = item;
			}

			public object Item { get; private set; }
		}
	}
}
