using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using Infragistics.Win.UltraWinEditors;
using System.Windows.Forms;


namespace Infragistics.Win.Samples
{
    /// <summary>
    /// Adds a third set of appearances for CheckState.Indeterminate; Unchecked and Checked come
    /// from GlyphSettings.
    /// </summary>
    [LocalDescription("Glyph_CheckBoxGlyphSettings")]
    public class CheckBoxGlyphSettings : GlyphSettings
    {
        #region Member Variables

        private List<UltraCheckEditor> _checkEditorList;
        private GlyphAppearances _indeterminateAppearances;

        #endregion // Member Variables

        #region Constructor

        public CheckBoxGlyphSettings() : base(GlyphType.CheckBox)
        {
        }

        #endregion // Constructor

        // Whenever a propery value gets changed on any of the appearance
        // or otherwise, first dispose all the images stored in the list
        // so far, and recalculate them all again.
        // Once the images gets recalculated, invalidate the check editor control
        // so that it gets refreshed
        // 
        protected override void OnPropChange(object sender, EventArgs e)
        {
            // The glyph info is built once per change and the same instance is given to every
            // registered editor.
            GlyphInfoBase glyphInfo = ToGlyphInfo();

            // Before Register is called, a change only rebuilds the images and updates no control.
            if (this._checkEditorList != null)
            {
                int count = this._checkEditorList.Count;
                for (int i = 0; i < count; i++)
                {
                    UltraCheckEditor checkEditor = this._checkEditorList[i];
                    checkEditor.GlyphInfo = glyphInfo;
                    checkEditor.UIElement.DirtyChildElements(true);
                }
            }
        }

        public void Register(List<UltraCheckEditor> checkEditorList)
        {
            this._checkEditorList = checkEditorList;
        }

        public override GlyphInfoBase ToGlyphInfo()
        {
            // When two instances of the class is created, the first one gets
            // called for generating the GlyphInfo object passed to the UltraCheckEditor's
            // GlyphInfo property.  Then PropertyChanged method above gets called in
            // turn, which calls ToGlyphInfo for the second instance of this class - and 
            // the images are being disposed.  This is a quick alternative to 
            // to make this example sample not crash.
            //
            this.DisposeImages();

            // 3 check states times 5 visual states gives 15 images, grouped by visual state in the
            // order Disabled, Normal, MouseOver, Pressed, PressedAndOver, each as Unchecked,
            // Checked, Indeterminate.
            return new CheckBoxImageGlyphInfo(this.Size,
                this.GetImage(CheckState.Unchecked, VisualState.Disabled),
                this.GetImage(CheckState.Checked, VisualState.Disabled),
                this.GetImage(CheckState.Indeterminate, VisualState.Disabled),
                this.GetImage(CheckState.Unchecked, VisualState.Normal),
                this.GetImage(CheckState.Checked, VisualState.Normal),
                this.GetImage(CheckState.Indeterminate, VisualState.Normal),
                this.GetImage(CheckState.Unchecked, VisualState.MouseOver),
                this.GetImage(CheckState.Checked, VisualState.MouseOver),
                this.GetImage(CheckState.Indeterminate, VisualState.MouseOver),
                this.GetImage(CheckState.Unchecked, VisualState.Pressed),
                this.GetImage(CheckState.Checked, VisualState.Pressed),
                this.GetImage(CheckState.Indeterminate, VisualState.Pressed),
                this.GetImage(CheckState.Unchecked, VisualState.PressedAndOver),
                this.GetImage(CheckState.Checked, VisualState.PressedAndOver),
                this.GetImage(CheckState.Indeterminate, VisualState.PressedAndOver)
            );
        }

        #region Public Properties
        [LocalDescription("Glyph_IndeterminateAppearances")]
        [Category( "Appearance" )]
        public GlyphAppearances IndeterminateAppearances
            {
                // Created on first read, with OnPropChange as the handler, so indeterminate colour
                // edits rebuild the glyph like the others.
                get
            {
                if (this._indeterminateAppearances == null)
                {
                            this._indeterminateAppearances = new GlyphAppearances(CheckState.Indeterminate, new EventHandler(this.OnPropChange));
                }

                return this._indeterminateAppearances;
            }
        }
        #endregion // Public Properties

        protected override GlyphAppearances GetAppearances(CheckState checkState)
        {
            switch (checkState)
            {
                // Indeterminate is served by this class; every other check state falls through to
                // the base class.
                case CheckState.Indeterminate:
                    return this.IndeterminateAppearances;
                default:
                    return base.GetAppearances(checkState);

            }
        }
    }

}
