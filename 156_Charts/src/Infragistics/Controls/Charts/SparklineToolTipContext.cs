using Infragistics.Controls.Charts.Services;
using Infragistics.Portable.Runtime;
using System;

namespace Infragistics.Controls.Charts
{
	/// <summary>
	/// The context object to be passed to delegates that create tooltips.
	/// </summary>
	[WFWidget()]
	internal class SparklineToolTipContext : EventArgs, IWidgetInternalObject
	{
		#region IWidgetInternalObject Members

		internal Win.DataVisualization.SparklineToolTipContext ExternalObject = null;

		/// <summary>
		/// Returns a new public wrapper around this context; the caller must keep it if one shared
		/// instance is wanted.
		/// </summary>
		internal virtual Win.DataVisualization.SparklineToolTipContext CreateExternalObject()
		{
			return new Win.DataVisualization.SparklineToolTipContext(this);
		}

		/// <summary>
		/// While ExternalObject is null, every access creates and returns a different wrapper
		/// object.
		/// </summary>
		object IWidgetInternalObject.ExternalObject { get { return this.ExternalObject ?? this.CreateExternalObject(); } }
		#endregion

		#region Public Members
		#region High
		/// <summary>
		/// Gets the item HighValue
		/// </summary>
		[WFSuppressWidgetMember()]
		public double High { get; set; }
		#endregion High

		#region Low
		/// <summary>
		/// Gets the item LowValue
		/// </summary>
		[WFSuppressWidgetMember()]
		public double Low { get; set; }
		#endregion Low

		#region First
		/// <summary>
		/// Gets the item FirstValue
		/// </summary>
		[WFSuppressWidgetMember()]
		public double First { get; set; }
		#endregion First

		#region Last
		/// <summary>
		/// Gets the item LastValue
		/// </summary>
		[WFSuppressWidgetMember()]
		public double Last { get; set; }
		#endregion Last
		#endregion Public Members
	}
}
