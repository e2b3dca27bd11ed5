// Stand-in for the vendor control library (not its code): a control that shows gauges.
using System.Windows.Forms;
using Infragistics.UltraGauge.Resources;

namespace Infragistics.Win.UltraWinGauge
{
	public class UltraGauge : Control
	{
		public UltraGauge()
		{
			this.SetStyle(ControlStyles.SupportsTransparentBackColor, true);
		}

		public GaugeCollection Gauges { get; } = new GaugeCollection();

		public GaugeAnnotationCollection Annotations { get; } = new GaugeAnnotationCollection();

		/// <summary>The preset file loaded last (null before any).</summary>
		public string LoadedPreset { get; private set; }

		/// <summary>
		/// Loads a preset file (an XML document; a missing or malformed file throws): clears the gauges when asked and
		/// adds a gauge for each RadialGauge or LinearGauge element under the document's root. The stand-in reads no
		/// other settings of a preset.
		/// </summary>
		public void LoadPreset(string fileName, bool clearGauges)
		{
			System.Xml.XmlDocument preset = new System.Xml.XmlDocument();
			preset.Load(fileName);
			if (clearGauges)
				this.Gauges.Clear();
			foreach (System.Xml.XmlNode node in preset.DocumentElement.ChildNodes)
			{
				if (node.Name == "RadialGauge")
					this.Gauges.Add(new RadialGauge());
				else if (node.Name == "LinearGauge")
					this.Gauges.Add(new LinearGauge());
			}
			this.LoadedPreset = fileName;
			this.Invalidate();
		}
	}
}
