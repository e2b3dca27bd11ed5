// Stand-in for the vendor control library (not its code): a key telling fonts apart by name, size and style.
namespace Infragistics.Documents.Reports.Graphics
{
	public struct FontHashKey
	{
		private readonly string name;
		private readonly float size;
		private readonly FontStyle style;

		public FontHashKey(string name, float size, FontStyle style)
		{
			this.name = name;
			this.size = size;
			this.style = style;
		}

		public override bool Equals(object obj)
		{
			return obj is FontHashKey && ((FontHashKey)obj).name == this.name && ((FontHashKey)obj).size == this.size && ((FontHashKey)obj).style == this.style;
		}

		public override int GetHashCode()
		{
			return (this.name ?? string.Empty).GetHashCode() ^ this.size.GetHashCode() ^ (int)this.style;
		}
	}
}
