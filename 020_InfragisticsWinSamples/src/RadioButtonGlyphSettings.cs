using System;
using System.Collections.Generic;
using Infragistics.Win.UltraWinEditors;
using System.Windows.Forms;

namespace Infragistics.Win.Samples
{
    /// <summary>
    /// Option buttons have no indeterminate state, so only the Unchecked and Checked appearances
    /// from GlyphSettings are used.
    /// </summary>
    [LocalDescription("Glyph_RadioButtonGlyphSettings")]
    public class RadioButtonGlyphSettings : GlyphSettings
    {
        #region Member Variables

        private List<UltraOptionSet> _optionSetList;

        #endregion // Member Variables

        #region Constructor

        public RadioButtonGlyphSettings() : base(GlyphType.RadioButton)
        {
        }

        #endregion // Constructor

        // Whenever a propery value gets changed on any of the appearance
        // or otherwise, first dispose all the images stored in the list
        // so far, and recalculate them all again.
        // Once the images gets recalculated, invalidate the option set control
        // so that it gets refreshed
        // 
        protected override void OnPropChange(object sender, EventArgs e)
        {
            // One glyph info instance is shared by every registered option set.
            GlyphInfoBase glyphInfo = ToGlyphInfo();

            // Before Register is called, a change only rebuilds the images and updates no control.
            if (this._optionSetList != null)
            {
                int count = this._optionSetList.Count;
                for (int i = 0; i < count; i++)
                {
                    UltraOptionSet optionSet = this._optionSetList[i];
                    optionSet.GlyphInfo = glyphInfo;
                    optionSet.UIElement.DirtyChildElements(true);
                }
            }
        }

        /// <summary>
        /// The list is kept by reference, so option sets added to it later also receive changes.
        /// </summary>
        public void Register(List<UltraOptionSet> optionSetList)
        {
            this._optionSetList = optionSetList;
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

            // 2 check states times 5 visual states gives 10 images, grouped by visual state with
            // Unchecked before Checked.
            return new RadioButtonImageGlyphInfo(this.Size,
                this.GetImage(CheckState.Unchecked, VisualState.Disabled),
                this.GetImage(CheckState.Checked, VisualState.Disabled),
                this.GetImage(CheckState.Unchecked, VisualState.Normal),
                this.GetImage(CheckState.Checked, VisualState.Normal),
                this.GetImage(CheckState.Unchecked, VisualState.MouseOver),
                this.GetImage(CheckState.Checked, VisualState.MouseOver),
                this.GetImage(CheckState.Unchecked, VisualState.Pressed),
                this.GetImage(CheckState.Checked, VisualState.Pressed),
                this.GetImage(CheckState.Unchecked, VisualState.PressedAndOver),
                this.GetImage(CheckState.Checked, VisualState.PressedAndOver)
            );
        }
    }
}
