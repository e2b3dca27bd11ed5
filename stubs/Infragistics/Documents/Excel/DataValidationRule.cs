// Stand-in for the vendor control library (not its code): base of the rules that limit what a cell accepts, with the messages Excel shows.
namespace Infragistics.Documents.Excel
{
	public abstract class DataValidationRule
	{
		/// <summary>Whether a blank cell is allowed.</summary>
		public bool AllowNull { get; set; }
		public string ErrorMessageDescription { get; set; }
		public string ErrorMessageTitle { get; set; }
		public DataValidationErrorStyle ErrorStyle { get; set; }
		public string InputMessageDescription { get; set; }
		public string InputMessageTitle { get; set; }
		/// <summary>Whether a value the rule refuses is refused with a message.</summary>
		public bool ShowErrorMessageForInvalidValue { get; set; } = true;
		public bool ShowInputMessage { get; set; }
	}
}
