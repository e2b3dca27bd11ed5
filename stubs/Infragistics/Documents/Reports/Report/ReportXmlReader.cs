// Stand-in for the vendor control library (not its code): reads report content from a plain XML file: Section, Text (its inner text), Image (file attribute), PageBreak elements, nested in Report.
using System.Xml;
namespace Infragistics.Documents.Reports.Report
{
	internal static class ReportXmlReader
	{
		public static void Load(ReportElement target, string fileName, Callback.ICallback callback)
		{
			XmlDocument document = new XmlDocument();
			document.Load(fileName);
			if (callback != null)
				callback.OnStart();
			Read(target, document.DocumentElement, callback);
			if (callback != null)
				callback.OnEnd();
		}

		internal static void Read(ReportElement target, XmlElement parent, Callback.ICallback callback)
		{
			foreach (XmlNode node in parent.ChildNodes)
			{
				XmlElement element = node as XmlElement;
				if (element == null)
					continue;
				switch (element.Name)
				{
					case "Text":
						Text.IText text = target.AddText();
						text.AddContent(element.InnerText.Trim());
						if (callback != null)
							callback.OnText(text);
						break;
					case "Image":
						target.AddImage(new Infragistics.Documents.Reports.Graphics.Image(element.GetAttribute("file")));
						break;
					case "PageBreak":
						target.AddPageBreak();
						break;
					default:
						Read((ReportElement)target.AddContainer(element.Name), element, callback);
						break;
				}
			}
		}
	}
}
