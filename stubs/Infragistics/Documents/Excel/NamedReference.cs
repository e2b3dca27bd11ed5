// Stand-in for the vendor control library (not its code): a name a workbook gives to a formula.
namespace Infragistics.Documents.Excel
{
	public class NamedReference
	{
		internal NamedReference(string name, string formula)
		{
			this.Name = name;
			this.Formula = formula;
		}

		public string Name { get; private set; }
		/// <summary>What the name stands for, as a formula (for example =5).</summary>
		public string Formula { get; private set; }
	}
}
