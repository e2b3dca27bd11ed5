// Stand-in for the vendor control library (not its code): a value of the calculation engine.
namespace Infragistics.Win.CalcEngine
{
	public class UltraCalcValue
	{
		public UltraCalcValue(object value)
		{
			Value = value;
		}

		public object Value { get; private set; }

		public bool IsError
		{
			get { return Value is UltraCalcErrorValue; }
		}

		public long ToInt64()
		{
			return System.Convert.ToInt64(this.Value, System.Globalization.CultureInfo.InvariantCulture);
		}

		public double ToDouble()
		{
			return System.Convert.ToDouble(this.Value, System.Globalization.CultureInfo.InvariantCulture);
		}

		/// <summary>The error the value holds (null when it holds none).</summary>
		public UltraCalcErrorValue ToErrorValue()
		{
			return this.Value as UltraCalcErrorValue;
		}

		public override string ToString()
		{
			return Value == null ? string.Empty : Value.ToString();
		}
	}
}
