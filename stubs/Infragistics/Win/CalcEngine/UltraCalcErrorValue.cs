// Stand-in for the vendor control library (not its code): an error result of a formula.
namespace Infragistics.Win.CalcEngine
{
	public class UltraCalcErrorValue
	{
		public UltraCalcErrorValue(UltraCalcErrorCode code)
			: this(code, null, null)
		{
		}

		public UltraCalcErrorValue(UltraCalcErrorCode code, string message)
			: this(code, message, null)
		{
		}

		public UltraCalcErrorValue(UltraCalcErrorCode code, string message, object errorValue)
		{
			Code = code;
			Message = message;
			ErrorValue = errorValue;
		}

		public UltraCalcErrorCode Code { get; private set; }
		public string Message { get; private set; }
		public object ErrorValue { get; private set; }

		/// <summary>The error as formulas write it: #DIV/0!, #N/A, #REF!, #NAME?, else #CODE!.</summary>
		public override string ToString()
		{
			switch (Code)
			{
				case UltraCalcErrorCode.Div: return "#DIV/0!";
				case UltraCalcErrorCode.NA: return "#N/A";
				case UltraCalcErrorCode.Reference: return "#REF!";
				case UltraCalcErrorCode.Name: return "#NAME?";
			}
			return "#" + Code.ToString().ToUpperInvariant() + "!";
		}
	}
}
