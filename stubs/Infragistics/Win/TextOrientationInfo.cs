// Stand-in for the vendor control library (not its code): the orientation (rotation, flow) of drawn text.
namespace Infragistics.Win
{
	public class TextOrientationInfo
	{
		public static readonly TextOrientationInfo Horizontal = new TextOrientationInfo(0, TextFlowDirection.Horizontal);
		public static readonly TextOrientationInfo Vertical = new TextOrientationInfo(0, TextFlowDirection.Vertical);

		public TextOrientationInfo(int degrees, TextFlowDirection flowDirection)
		{
			this.Degrees = degrees;
			this.FlowDirection = flowDirection;
		}

		/// <summary>The rotation in degrees, clockwise.</summary>
		public int Degrees { get; private set; }
		public TextFlowDirection FlowDirection { get; private set; }

		public override bool Equals(object obj)
		{
			TextOrientationInfo other = obj as TextOrientationInfo;
			return other != null && other.Degrees == this.Degrees && other.FlowDirection == this.FlowDirection;
		}

		public override int GetHashCode()
		{
			return this.Degrees ^ ((int)this.FlowDirection << 16);
		}
	}
}
