// Stand-in for the vendor control library (not its code): the appearances of a managed form's caption buttons, by button.
namespace Infragistics.Win.UltraWinForm
{
    public class CaptionButtonsAppearances
    {
        public CaptionButtonAppearances CloseButtonAppearances { get; } = new CaptionButtonAppearances();
        public CaptionButtonAppearances MaximizeButtonAppearances { get; } = new CaptionButtonAppearances();
        public CaptionButtonAppearances MinimizeButtonAppearances { get; } = new CaptionButtonAppearances();
        public CaptionButtonAppearances RestoreButtonAppearances { get; } = new CaptionButtonAppearances();

        /// <summary>The appearances every caption button starts from.</summary>
        public CaptionButtonAppearances DefaultButtonAppearances { get; } = new CaptionButtonAppearances();
    }
}
