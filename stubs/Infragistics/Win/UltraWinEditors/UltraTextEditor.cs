// Stand-in for the vendor control library (not its code): a text editor (a text box).
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	public class UltraTextEditor : TextBox, ISupportInitialize, EditorButtonControlBase, IEditorButtonOwner
	{
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsLeft { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public event EventHandler ValueChanged;

		/// <summary>Raised when one of the editor's buttons (ButtonsLeft, ButtonsRight) is clicked.</summary>
		public event EditorButtonEventHandler EditorButtonClick;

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
		public bool UseAppStyling { get; set; } = true;
		public TextRenderingMode TextRenderingMode { get; set; }
		public DefaultableBoolean UseOsThemes { get; set; }
		/// <summary>The editor's look: each style draws its own back colour and border (StyleLook).</summary>
		public EmbeddableElementDisplayStyle DisplayStyle
		{
			get { return this.displayStyle; }
			set { this.displayStyle = value; Infragistics.Win.StyleLook.Apply(this, value); }
		}
		private EmbeddableElementDisplayStyle displayStyle;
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
		private Infragistics.Win.UltraWinSpellChecker.UltraSpellChecker spellChecker;

		/// <summary>The spell checker that checks the editor's text (as you type in its AsYouType mode).</summary>
		public Infragistics.Win.UltraWinSpellChecker.UltraSpellChecker SpellChecker
		{
			get { return this.spellChecker; }
			set
			{
				this.spellChecker = value;
				if (value != null && value.GetSpellCheckerSettings(this) == null)
					value.SetSpellCheckerSettings(this, new Infragistics.Win.UltraWinSpellChecker.SpellCheckerSettings(true));
			}
		}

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

		// Editor buttons: the buttons of ButtonsLeft and ButtonsRight act on the control's editor and raise the control's button events.
		public event EventHandler<SpinButtonClickEventArgs> EditorSpinButtonClick;
		public event EventHandler<BeforeEditorButtonDropDownEventArgs> BeforeEditorButtonDropDown;
		public event EventHandler<EditorButtonEventArgs> AfterEditorButtonCloseUp;
		public event UIElementEventHandler MouseEnterElement;
		public event UIElementEventHandler MouseLeaveElement;

		EmbeddableEditorBase IEditorButtonOwner.ButtonEditor
		{
			get { return this.Editor; }
		}

		void IEditorButtonOwner.OnEditorButtonClick(EditorButtonEventArgs e)
		{
			this.OnEditorButtonClick(e);
		}

		void IEditorButtonOwner.OnEditorSpinButtonClick(SpinButtonClickEventArgs e)
		{
			if (this.EditorSpinButtonClick != null)
				this.EditorSpinButtonClick(this, e);
		}

		bool IEditorButtonOwner.OnBeforeEditorButtonDropDown(BeforeEditorButtonDropDownEventArgs e)
		{
			if (this.BeforeEditorButtonDropDown != null)
				this.BeforeEditorButtonDropDown(this, e);
			return e.Cancel;
		}

		void IEditorButtonOwner.OnAfterEditorButtonCloseUp(EditorButtonEventArgs e)
		{
			if (this.AfterEditorButtonCloseUp != null)
				this.AfterEditorButtonCloseUp(this, e);
		}

		/// <summary>Closes the drop-downs of the control's dropped-down buttons.</summary>
		public void CloseEditorButtonDropDowns()
		{
			EditorButtonsCollection.CloseDropDowns(this.ButtonsLeft, this.ButtonsRight);
		}

		private void OwnButtons()
		{
			this.ButtonsLeft.Owner = this;
			this.ButtonsRight.Owner = this;
		}

		/// <summary>Alt+Down (the drop-down key) reaches the editor's KeyDown rather than moving the focus.</summary>
		protected override bool IsInputKey(Keys keyData)
		{
			return keyData == (Keys.Alt | Keys.Down) || base.IsInputKey(keyData);
		}

		/// <summary>The editor buttons show on the control once it is made.</summary>
		protected override void OnHandleCreated(EventArgs e)
		{
			base.OnHandleCreated(e);
			EditorButtonStrip.Show(this, this.ButtonsLeft, this.ButtonsRight, 0);
		}

		public UltraTextEditor()
		{
			this.OwnButtons();
		}
	}
}
