using Infragistics.Controls.Charts.Services;
using Infragistics.Portable.Runtime;

namespace Infragistics.Controls.Charts
{
	/// <summary>
	/// Provides information for the <see cref="WindowsSparkline.FormatLabel"/> event.
	/// </summary>
	[XamWidget()]
	[WFWidget()]
	internal class SparklineFormatLabelEventArgs : IWidgetInternalObject
	{
		#region IWidgetInternalObject Members

		internal Win.DataVisualization.SparklineFormatLabelEventArgs ExternalObject = null;

		/// <summary>
		/// Builds a new public wrapper around this instance; the result is never stored in
		/// ExternalObject.
		/// </summary>
		internal virtual Win.DataVisualization.SparklineFormatLabelEventArgs CreateExternalObject()
		{
			return new Win.DataVisualization.SparklineFormatLabelEventArgs(this);
		}

		/// <summary>
		/// While ExternalObject is null, each read returns a freshly created wrapper, so two reads
		/// do not give the same instance.
		/// </summary>
		object IWidgetInternalObject.ExternalObject { get { return this.ExternalObject ?? this.CreateExternalObject(); } }
		#endregion

		#region Public Members

		#region Value
		/// <summary>
		/// Gets the value being formatted (read-only).
		/// </summary>
		public object Value { get; internal set; }
		#endregion Value

		#region Label
		/// <summary>
		/// Gets or sets the formatted string (used to set the Text attribute of the Label Element).
		/// </summary>
		public string Label { get; set; }
		#endregion Label
		#endregion Public Members
	}
}
