// Stand-in for the vendor control library (not its code): an integer setting that may be left at its default.
namespace Infragistics.Win
{
	public struct DefaultableInteger
	{
		private readonly int? value;

		public DefaultableInteger(int value)
		{
			this.value = value;
		}

		/// <summary>No value given.</summary>
		public static DefaultableInteger Default
		{
			get { return new DefaultableInteger(); }
		}

		public static DefaultableInteger FromInteger(int value)
		{
			return new DefaultableInteger(value);
		}

		/// <summary>Whether no value was given.</summary>
		public bool IsDefault
		{
			get { return this.value == null; }
		}

		/// <summary>The value given (0 when default).</summary>
		public int Value
		{
			get { return this.value ?? 0; }
		}
	}
}
