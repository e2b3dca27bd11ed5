// Stand-in for the vendor control library (not its code): an editor of masked text (a text box).
using System;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;

namespace Infragistics.Win.UltraWinMaskedEdit
{
	/// <summary>Value keeps what is set and shows as the text (a time as a time); a new value raises ValueChanged.</summary>
	public class UltraMaskedEdit : TextBox, ISupportInitialize, Infragistics.Win.UltraWinEditors.EditorButtonControlBase, Infragistics.Win.UltraWinEditors.IEditorButtonOwner
	{
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsLeft { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsRight { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public EmbeddableElementDisplayStyle DisplayStyle { get; set; }
		private object value;

		public event EventHandler ValueChanged;

		public EditAsType EditAs { get; set; }
		public int NonAutoSizeHeight { get; set; }
		public SpinButtonDisplayStyle SpinButtonDisplayStyle { get; set; }
		public bool SpinWrap { get; set; }
		public bool Nullable { get; set; }
		public object SpinIncrement { get; set; }
		public string InputMask { get; set; }
		public object MinValue { get; set; }
		public Appearance Appearance { get; set; } = new Appearance();
		public System.Drawing.Color ImageTransparentColor { get; set; }
		public char PromptChar { get; set; }
		public System.Drawing.Color SelectedTextBackColor { get; set; }
		public System.Drawing.Color SelectedTextForeColor { get; set; }
		public object MaxValue { get; set; }

		public object Value
		{
			get { return this.value; }
			set
			{
				if (object.Equals(this.value, value))
					return;
				this.value = value;
				this.Text = value is DateTime && this.EditAs == EditAsType.Time ? ((DateTime)value).ToLongTimeString() : Convert.ToString(value);
				if (this.ValueChanged != null)
					this.ValueChanged(this, EventArgs.Empty);
			}
		}

		void ISupportInitialize.BeginInit()
		{
		}

		void ISupportInitialize.EndInit()
		{
		}

		// Editor buttons: the buttons of ButtonsLeft and ButtonsRight act on the control's editor and raise the control's button events.
		public event EventHandler<EditorButtonEventArgs> EditorButtonClick;
		public event EventHandler<SpinButtonClickEventArgs> EditorSpinButtonClick;
		public event EventHandler<BeforeEditorButtonDropDownEventArgs> BeforeEditorButtonDropDown;
		public event EventHandler<EditorButtonEventArgs> AfterEditorButtonCloseUp;
		public event UIElementEventHandler MouseEnterElement;
		public event UIElementEventHandler MouseLeaveElement;
		public DefaultableBoolean UseOsThemes { get; set; }

		EmbeddableEditorBase IEditorButtonOwner.ButtonEditor
		{
			get { return this.MaskEditor; }
		}

		void IEditorButtonOwner.OnEditorButtonClick(EditorButtonEventArgs e)
		{
			if (this.EditorButtonClick != null)
				this.EditorButtonClick(this, e);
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

		private EditorWithMask maskEditor;

		/// <summary>The control's editor: its value is the control's value.</summary>
		private EditorWithMask MaskEditor
		{
			get
			{
				if (this.maskEditor == null)
				{
					this.maskEditor = new EditorWithMask();
					this.maskEditor.Host(this, () => this.Value, v => this.Value = v);
				}
				return this.maskEditor;
			}
		}

		/// <summary>The editor buttons show on the control once it is made.</summary>
		protected override void OnHandleCreated(EventArgs e)
		{
			base.OnHandleCreated(e);
			EditorButtonStrip.Show(this, this.ButtonsLeft, this.ButtonsRight, 0);
		}

		public UltraMaskedEdit()
		{
			this.OwnButtons();
		}
	}
}
