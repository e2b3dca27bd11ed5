// Stand-in for the Visual Studio designer extensibility API (not its code): names a property of a type in the designer's model.
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Metadata
{
    public sealed class PropertyIdentifier
    {
        public PropertyIdentifier(TypeIdentifier declaringTypeIdentifier, string name)
        {
            this.DeclaringTypeIdentifier = declaringTypeIdentifier;
            this.Name = name;
        }

        public TypeIdentifier DeclaringTypeIdentifier { get; private set; }

        public string Name { get; private set; }

        public override bool Equals(object obj)
        {
            PropertyIdentifier other = obj as PropertyIdentifier;
            return other != null && other.Name == this.Name && other.DeclaringTypeIdentifier == this.DeclaringTypeIdentifier;
        }

        public override int GetHashCode()
        {
            return this.Name.GetHashCode();
        }

        public static bool operator ==(PropertyIdentifier a, PropertyIdentifier b)
        {
            return object.Equals(a, b);
        }

        public static bool operator !=(PropertyIdentifier a, PropertyIdentifier b)
        {
            return !object.Equals(a, b);
        }
    }
}
