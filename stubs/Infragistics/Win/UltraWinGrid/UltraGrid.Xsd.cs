// Stand-in for the vendor control library (not its code): XSD constraints (the rest of the grid is in UltraGrid.cs). While a schema
// is enforced, a value entered in a cell is checked against the simple type of the schema's element or attribute named as the
// column (its enumeration, pattern, length and range facets); a value the type refuses is refused as the value limits refuse one.
using System;
using System.Globalization;
using System.Xml;
using System.Xml.Schema;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>Why the enforced schema refuses the column's value, or null where it takes it (or nothing is enforced).</summary>
		private string XsdRefusal(UltraGridColumn column, object value)
		{
			XmlSchemaSimpleType type = this.xsdConstraints == null || value == null || value is DBNull ? null : XsdTypeOf(this.xsdConstraints, column.Key);
			if (type == null)
				return null;
			try
			{
				type.Datatype.ParseValue(Convert.ToString(value, CultureInfo.InvariantCulture), new NameTable(), null);
				return null;
			}
			catch (XmlSchemaException e)
			{
				return column.Key + ": " + e.Message;
			}
		}

		/// <summary>The simple type of the schema's element or attribute of the name, at any depth.</summary>
		private static XmlSchemaSimpleType XsdTypeOf(XmlSchemaSet schemas, string name)
		{
			foreach (XmlSchemaAttribute attribute in schemas.GlobalAttributes.Values)
				if (attribute.QualifiedName.Name == name)
					return attribute.AttributeSchemaType;
			foreach (XmlSchemaElement element in schemas.GlobalElements.Values)
			{
				XmlSchemaSimpleType type = XsdTypeOf(element, name);
				if (type != null)
					return type;
			}
			return null;
		}

		private static XmlSchemaSimpleType XsdTypeOf(XmlSchemaElement element, string name)
		{
			if (element.QualifiedName.Name == name)
				return element.ElementSchemaType as XmlSchemaSimpleType;
			XmlSchemaComplexType complex = element.ElementSchemaType as XmlSchemaComplexType;
			if (complex == null)
				return null;
			foreach (XmlSchemaAttribute attribute in complex.AttributeUses.Values)
				if (attribute.QualifiedName.Name == name)
					return attribute.AttributeSchemaType;
			XmlSchemaGroupBase group = complex.ContentTypeParticle as XmlSchemaGroupBase;
			if (group != null)
				foreach (XmlSchemaParticle particle in group.Items)
				{
					XmlSchemaSimpleType type = particle is XmlSchemaElement ? XsdTypeOf((XmlSchemaElement)particle, name) : null;
					if (type != null)
						return type;
				}
			return null;
		}
	}
}
