// Stand-in for the vendor control library (not its code): a line and character position in a text document.
namespace Infragistics.Documents
{
    public struct TextLocation
    {
        public int Line { get; internal set; }
        public int Character { get; internal set; }
    }
}
