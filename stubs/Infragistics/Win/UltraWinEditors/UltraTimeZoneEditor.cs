// Stand-in for the vendor control library (not its code): a drop-down list of the system's time zones (starts on the local one).
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	public class UltraTimeZoneEditor : ComboBox, ISupportInitialize
	{
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsLeft { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsRight { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();

		/// <summary>The editor buttons show on the control once it is made.</summary>
		protected override void OnHandleCreated(EventArgs e)
		{
			base.OnHandleCreated(e);
			EditorButtonStrip.Show(this, this.ButtonsLeft, this.ButtonsRight, SystemInformation.VerticalScrollBarWidth);
		}
		/// <summary>The editor's look: each style draws its own back colour and border (StyleLook).</summary>
		public EmbeddableElementDisplayStyle DisplayStyle
		{
			get { return this.displayStyle; }
			set { this.displayStyle = value; Infragistics.Win.StyleLook.Apply(this, value); }
		}
		private EmbeddableElementDisplayStyle displayStyle;
		private readonly TimeZoneEditor editor = new TimeZoneEditor();

		public UltraTimeZoneEditor()
		{
			base.DropDownStyle = ComboBoxStyle.DropDownList;
			foreach (TimeZoneInfo zone in this.editor.TimeZones)
				this.Items.Add(zone);
			this.SelectedItem = this.editor.Local;
		}

		/// <summary>The editor's drop-down style (kept; the list stays a drop-down list).</summary>
		public new Infragistics.Win.DropDownStyle DropDownStyle { get; set; }

		/// <summary>Raised when another time zone is chosen.</summary>
		public event EventHandler SelectionChanged;

		public EmbeddableEditorBase Editor
		{
			get { return this.editor; }
		}

		/// <summary>The chosen time zone.</summary>
		public object Value
		{
			get { return this.SelectedItem; }
			set { this.SelectedItem = value; }
		}

		/// <summary>Setting the text chooses the time zone of that display name.</summary>
		public override string Text
		{
			get { return base.Text; }
			set
			{
				foreach (TimeZoneInfo zone in this.editor.TimeZones)
					if (zone.DisplayName == value)
					{
						this.SelectedItem = zone;
						return;
					}
			}
		}

		protected override void OnSelectedIndexChanged(EventArgs e)
		{
			base.OnSelectedIndexChanged(e);
			if (this.SelectionChanged != null)
				this.SelectionChanged(this, e);
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
