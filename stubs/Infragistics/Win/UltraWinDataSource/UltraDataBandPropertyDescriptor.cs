// Stand-in for the vendor control library (not its code): the binding field of a child band; reading it gives the row's child rows of that band.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinDataSource
{
	internal class UltraDataBandPropertyDescriptor : PropertyDescriptor
	{
		private readonly UltraDataBand band;

		internal UltraDataBandPropertyDescriptor(UltraDataBand band)
			: base(band.Key, null)
		{
			this.band = band;
		}

		public override Type ComponentType { get { return typeof(UltraDataRow); } }
		public override bool IsReadOnly { get { return true; } }
		public override Type PropertyType { get { return typeof(UltraDataRowsCollection); } }
		public override bool CanResetValue(object component) { return false; }
		public override void ResetValue(object component) { }
		public override bool ShouldSerializeValue(object component) { return false; }
		public override void SetValue(object component, object value) { throw new NotSupportedException(); }

		public override object GetValue(object component)
		{
			return ((UltraDataRow)component).GetChildRows(this.band.Key);
		}
	}
}
