// Stand-in for the vendor control library (not its code): a text editor (a text box).
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	public class UltraTextEditor : TextBox, ISupportInitialize
	{
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsLeft { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public event EventHandler ValueChanged;

		/// <summary>Raised when one of the editor's buttons (ButtonsLeft, ButtonsRight) is clicked.</summary>
		public event EventHandler<EditorButtonEventArgs> EditorButtonClick;

		protected virtual void OnEditorButtonClick(EditorButtonEventArgs e)
		{
			if (this.EditorButtonClick != null)
				this.EditorButtonClick(this, e);
		}

		/// <summary>The editor's value is its text.</summary>
		public object Value
		{
			get { return this.Text; }
			set { this.Text = value == null ? string.Empty : value.ToString(); }
		}

		protected override void OnTextChanged(EventArgs e)
		{
			base.OnTextChanged(e);
			if (this.ValueChanged != null)
				this.ValueChanged(this, EventArgs.Empty);
		}

		public Appearance Appearance { get; set; } = new Appearance();
		public new UIElementBorderStyle BorderStyle { get; set; }
		public TextRenderingMode TextRenderingMode { get; set; }
		public DefaultableBoolean UseOsThemes { get; set; }
		public EmbeddableElementDisplayStyle DisplayStyle { get; set; }
		public IUIElementCreationFilter CreationFilter { get; set; }
		public bool AlwaysInEditMode { get; set; }
		public bool ShowOverflowIndicator { get; set; }
		public System.Drawing.Color ImageTransparentColor { get; set; }
		public EditorButtonsCollection ButtonsRight { get; } = new EditorButtonsCollection();
		public bool Nullable { get; set; } = true;

		/// <summary>The scroll bars of a multiline editor (any but None makes it multiline).</summary>
		public ScrollBars Scrollbars
		{
			get { return this.ScrollBars; }
			set
			{
				this.Multiline = value != ScrollBars.None;
				this.ScrollBars = value;
			}
		}
		public Infragistics.Win.UltraWinSpellChecker.UltraSpellChecker SpellChecker { get; set; }

		private EditorWithText editor;

		/// <summary>The editor of the control; the control is its text box.</summary>
		public EmbeddableEditorBase Editor
		{
			get { return this.editor ?? (this.editor = new EditorWithText { TextBox = this }); }
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
