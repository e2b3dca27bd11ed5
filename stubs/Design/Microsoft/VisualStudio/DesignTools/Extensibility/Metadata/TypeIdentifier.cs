// Stand-in for the Visual Studio designer extensibility API (not its code): names a type in the designer's model (by XAML namespace and name, or by full name).
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Metadata
{
    public sealed class TypeIdentifier
    {
        public TypeIdentifier(string fullName)
        {
            this.FullName = fullName;
            this.Name = fullName.Substring(fullName.LastIndexOf('.') + 1);
        }

        public TypeIdentifier(string xmlNamespace, string name)
        {
            this.XmlNamespace = xmlNamespace;
            this.Name = name;
            this.FullName = name;
        }

        public string XmlNamespace { get; private set; }

        public string Name { get; private set; }

        public string FullName { get; private set; }

        public override bool Equals(object obj)
        {
            TypeIdentifier other = obj as TypeIdentifier;
            return other != null && other.FullName == this.FullName && other.XmlNamespace == this.XmlNamespace;
        }

        public override int GetHashCode()
        {
            return this.FullName.GetHashCode();
        }

        public static bool operator ==(TypeIdentifier a, TypeIdentifier b)
        {
            return object.Equals(a, b);
        }

        public static bool operator !=(TypeIdentifier a, TypeIdentifier b)
        {
            return !object.Equals(a, b);
        }

        public override string ToString()
        {
            return this.FullName;
        }
    }
}
