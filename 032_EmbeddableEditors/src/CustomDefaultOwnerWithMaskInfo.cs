using Infragistics.Win;
using Infragistics.Win.UltraWinMaskedEdit;
using Infragistics.Win.UltraWinSchedule;

namespace EmbeddableEditors
{
    #region Custom Embeddable Editors

    #region CustomDefaultOwnerWithMaskInfo

    /// <summary>
    /// This class shows how to create a custom default owner that provides masking information, 
    /// prompt and pad characters through custom implementations.
    /// <br />You can get to this method through declarative programming. Refer to help topic "How to use a declarative approach to implement usage of custom editors" for more details.</summary>
    /// <remarks>This class should not be used through code. For imperative approach, refer to the help topic: "How to create a custom embeddable text editor owner".</remarks>
    public class CustomDefaultOwnerWithMaskInfo : CustomDefaultOwnerBase
    {
        /// <summary>
        /// This variable holds the mask input for the default owner
        /// </summary>
        private string maskInput;

        /// <summary>
        /// Gets or sets the current mask set on the olwner
        /// </summary>
        public string MaskInput
        {
            get { return this.maskInput; }
            // Stored as given; null or empty is accepted and no mask syntax is checked here.
            set { this.maskInput = value; }
        }

        /// <summary>
        /// Gets or sets the MaskMode. The default is <b>IncludeLiterals</b>
        /// </summary>
        public MaskMode MaskDisplayStyle
        {
            get
            {
                return maskDisplayStyle;
            }
            set
            {
                // Takes effect only through the displayMode out value of GetMaskInfo; the data and
                // clip modes there do not follow it.
                maskDisplayStyle = value;
            }
        }

        /// <summary>
        /// Gets or sets the prompt character for text editors. The default prompt character is "_".
        /// </summary>
        public char PromptChar
        {
            get
            {
                return promptChar;
            }
            set
            {
                // Any char is accepted, including one equal to PadChar; nothing here keeps the two
                // apart.
                promptChar = value;
            }
        }

        /// <summary>
        /// Gets or sets the pad character. The default pad character is ' ', which is the space character. 
        /// </summary>
        public char PadChar
        {
            get
            {
                return padChar;
            }
            set
            {
                // Read only when an editor calls GetPadChar, so a change shows up on the next call
                // rather than being pushed to hosted editors.
                padChar = value;
            }
        }

        /// <summary>
        /// This variable holds the display mode of mask. The default is <b>MaskMode.IncludeLiterals</b>.
        /// </summary>
        private MaskMode maskDisplayStyle = MaskMode.IncludeLiterals;

        /// <summary>
        /// This variable holds the prompt character
        /// </summary>
        private char promptChar = '_';

        /// <summary>
        /// This variable holds the pad character
        /// </summary>
        private char padChar = ' ';

        /// <summary>
        /// This method gets the mask settings for the default owner. At runtime, any descendant of default editor's owner can choose to provide its first descendant with masking information if the editor supports masked input.
        /// </summary>
        /// <param name="ownerContext">The owner context for which masking information is required.</param>
        /// <param name="mask">(output parameter) Returns a string that describes the input syntax of a literal character value as defined by the UltraMaskedEdit class. </param>
        /// <param name="dataMode">(output parameter) Returns a MaskMode enumerated value that indicates whether literals and prompt characters are included in the correct V.Value of the contained editors.</param>
        /// <param name="displayMode">(output parameter) Returns a MaskMode enumerated value that indicates whether literals and prompt characters are included in the V.Display of the contained editors.</param>
        /// <param name="clipMode">(output parameter) Returns a MaskMode enumerated value that indicates whether literals and prompt characters are included in the V.ClipValue of the contained editors.</param>
        /// <returns>True if the owner provides masking information. False if 
        /// it doesn't.</returns>
        public override bool GetMaskInfo(object ownerContext, out string mask, out MaskMode dataMode, out MaskMode displayMode, out MaskMode clipMode)
        {
            // Data and clip modes are always Raw whatever the properties say; only MaskInput and
            // MaskDisplayStyle come from configuration.
            dataMode = MaskMode.Raw;
            clipMode = MaskMode.Raw;
            // May be null when MaskInput was never set; it is passed through unchanged.
            mask = this.MaskInput;
            displayMode = this.MaskDisplayStyle;
            // Returns true since every out value is filled, so callers that honour the return
            // value use MaskInput, MaskDisplayStyle and the values above.
            return true;
        }

        /// <summary>
        /// This method returns prompt character for text editors. This method is called whenever a text editor needs to know the prompt character to be used. 
        /// </summary>
        /// <param name="ownerContext">The owner context for which prompt character is required.</param>
        /// <param name="promptChar">(output parameter) Returns prompt character for text editors. </param>
        /// <returns>True if the owner provides prompt character. False if it doesn't.</returns>
        public override bool GetPromptChar(object ownerContext, out char promptChar)
        {
            promptChar = this.PromptChar;
            // Always true, so the configured prompt character is reported as supplied even when it
            // is still the '_' default.
            return true;
        }

        /// <summary>
        /// This method returns pad character. This method is called when whitespace is entered for literal value. 
        /// </summary>
        /// <param name="ownerContext">The owner context for which prompt character is required.</param>
        /// <param name="padChar">(output parameter) Returns pad character. </param>
        /// <returns>True if the owner provides pad character. False if it doesn't.</returns>
        public override bool GetPadChar(object ownerContext, out char padChar)
        {
            padChar = this.PadChar;
            // Always true, like GetPromptChar, so the pad character (a space unless changed) is
            // always reported as supplied.
            return true;
        }
    }
    #endregion //CustomDefaultOwnerWithMaskInfo

    #endregion // Custom Embeddable Editors
}
