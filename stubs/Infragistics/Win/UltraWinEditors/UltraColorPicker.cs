// Stand-in for the vendor control library (not its code): a colour editor whose Value is the chosen colour (shown as a swatch; a click picks one in the colour dialog).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
    public class UltraColorPicker : Control, ISupportInitialize, IProvidesEmbeddableEditor
    {
		private ColorPickerEditor embeddableEditor;

		/// <summary>The control's editor (its drop-down offers the colours), for a tree or grid that embeds it.</summary>
		EmbeddableEditorBase IProvidesEmbeddableEditor.Editor
		{
			get { return this.embeddableEditor ?? (this.embeddableEditor = new ColorPickerEditor()); }
		}

        public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsLeft { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
        public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsRight { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
        /// <summary>The editor's look: each style draws its own back colour and border (StyleLook).</summary>
        public EmbeddableElementDisplayStyle DisplayStyle
        {
            get { return this.displayStyle; }
            set { this.displayStyle = value; Infragistics.Win.StyleLook.Apply(this, value); }
        }
        private EmbeddableElementDisplayStyle displayStyle;
        private object value;

        public event EventHandler ColorChanged;

        /// <summary>The colour the picker offers as its default.</summary>
        public Color DefaultColor { get; set; }
        public bool ShowOverflowIndicator { get; set; }
        public event EventHandler ValueChanged;

        public object Value
        {
            get { return value; }
            set
            {
                if (Equals(this.value, value))
                    return;
                this.value = value;
                ColorChanged?.Invoke(this, EventArgs.Empty);
                ValueChanged?.Invoke(this, EventArgs.Empty);
                this.Invalidate();
            }
        }

        /// <summary>The chosen colour (the Value as a colour).</summary>
        public Color Color
        {
            get { return this.value is Color ? (Color)this.value : Color.Empty; }
            set { this.Value = value; }
        }

        /// <summary>The editor buttons show on the control once it is made.</summary>
        protected override void OnHandleCreated(EventArgs e)
        {
            base.OnHandleCreated(e);
            EditorButtonStrip.Show(this, this.ButtonsLeft, this.ButtonsRight, 0);
        }

        /// <summary>Shows the colour as a swatch (between the editor buttons).</summary>
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            int left, right;
            EditorButtonStrip.Taken(this, out left, out right);
            using (SolidBrush brush = new SolidBrush(this.Color.IsEmpty ? this.BackColor : this.Color))
                e.Graphics.FillRectangle(brush, Rectangle.FromLTRB(left, 0, this.ClientSize.Width - right, this.ClientSize.Height));
            if (StyleLook.IsDefault(this.DisplayStyle))
                e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, this.Width - 1, this.Height - 1);
            else
                StyleLook.DrawFrame(e.Graphics, this.ClientRectangle, this.DisplayStyle);
        }

        /// <summary>A click picks a colour in the colour dialog.</summary>
        protected override void OnClick(EventArgs e)
        {
            base.OnClick(e);
            using (ColorDialog dialog = new ColorDialog())
            {
                dialog.Color = this.Color;
                if (dialog.ShowDialog(this) == DialogResult.OK)
                    this.Color = dialog.Color;
            }
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
