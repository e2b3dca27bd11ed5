// Stand-in for the vendor control library (not its code): a date editor with a drop-down calendar (a date-time picker).
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	/// <summary>Value is the picker's date (a date-time, kept within MinDate..MaxDate); setting a new one raises ValueChanged.</summary>
	public class UltraDateTimeEditor : DateTimePicker, ISupportInitialize, EditorButtonControlBase, IEditorButtonOwner, IProvidesEmbeddableEditor
	{
		/// <summary>The control's editor (the mask editor on its value), for a tree or grid that embeds it.</summary>
		EmbeddableEditorBase IProvidesEmbeddableEditor.Editor
		{
			get { return ((IEditorButtonOwner)this).ButtonEditor; }
		}

		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsLeft { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsRight { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		private bool isNull;

		/// <summary>The date; null (or DBNull) empties the editor (the picker keeps its last date underneath). A change raises ValueChanged.</summary>
		public new object Value
		{
			get { return this.isNull ? null : (object)base.Value; }
			set
			{
				if (value == null || value is DBNull)
				{
					if (!this.isNull)
					{
						this.isNull = true;
						this.OnValueChanged(EventArgs.Empty);
					}
					return;
				}
				bool wasNull = this.isNull;
				this.isNull = false;
				// A date outside MinDate..MaxDate is held at the nearest bound (the picker would throw).
				DateTime date = Convert.ToDateTime(value);
				DateTime previous = base.Value;
				base.Value = date < this.MinDate ? this.MinDate : date > this.MaxDate ? this.MaxDate : date;
				if (wasNull && previous == base.Value)
					this.OnValueChanged(EventArgs.Empty);
			}
		}

		public DateTime DateTime
		{
			get { return base.Value; }
			set { base.Value = value; }
		}

		public Infragistics.Win.UltraWinMaskedEdit.MaskMode MaskDisplayMode { get; set; }
		public ButtonDisplayStyle SpinButtonDisplayStyle { get; set; }
		public ButtonAlignment SpinButtonAlignment { get; set; }
		public bool SpinWrap { get; set; }
		public ButtonDisplayStyle DropDownButtonDisplayStyle { get; set; }
		public Infragistics.Win.DropDownStyle DropDownStyle { get; set; }
		public DateTimeIncrement SpinIncrement { get; set; }
		public string MaskInput { get; set; }
		public EmbeddableElementDisplayStyle DisplayStyle { get; set; }

		/// <summary>The editor buttons show on the control once it is made.</summary>
		protected override void OnHandleCreated(EventArgs e)
		{
			base.OnHandleCreated(e);
			EditorButtonStrip.Show(this, this.ButtonsLeft, this.ButtonsRight, SystemInformation.VerticalScrollBarWidth);
		}

		public UltraDateTimeEditor()
		{
			this.ButtonsLeft.Owner = this;
			this.ButtonsRight.Owner = this;
		}

		public DefaultableBoolean UseOsThemes { get; set; }
		public event UIElementEventHandler MouseEnterElement;
		public event UIElementEventHandler MouseLeaveElement;
		public event EventHandler<EditorButtonEventArgs> EditorButtonClick;
		public event EventHandler<SpinButtonClickEventArgs> EditorSpinButtonClick;
		public event EventHandler<BeforeEditorButtonDropDownEventArgs> BeforeEditorButtonDropDown;
		public event EventHandler<EditorButtonEventArgs> AfterEditorButtonCloseUp;

		/// <summary>Raised before the editor's own calendar drops down (a cancel keeps it closed).</summary>
		public event CancelEventHandler BeforeDropDown;

		/// <summary>Drops the editor's own calendar down unless BeforeDropDown is cancelled; true when it dropped down.</summary>
		public bool DropDown()
		{
			CancelEventArgs e = new CancelEventArgs();
			if (this.BeforeDropDown != null)
				this.BeforeDropDown(this, e);
			return !e.Cancel;
		}

		private EditorWithMask maskEditor;

		EmbeddableEditorBase IEditorButtonOwner.ButtonEditor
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

		void ISupportInitialize.BeginInit()
		{
		}

		void ISupportInitialize.EndInit()
		{
		}
	}
}
