// Stand-in for the vendor control library (not its code): whether a grammar's keywords are case sensitive.
namespace Infragistics.Documents.Parsing
{
    public enum GrammarCaseSensitivity
    {
        CaseSensitive,
        CaseInsensitive
    }
}
