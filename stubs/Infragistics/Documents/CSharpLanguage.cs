// Stand-in for the vendor control library (not its code): the built-in C# language (line breaks, white space and runs of text; no keyword colouring).
using Infragistics.Documents.Parsing;

namespace Infragistics.Documents
{
    public class CSharpLanguage : LanguageBase
    {
        private static CSharpLanguage _instance;

        public CSharpLanguage()
            : base(CreateTextGrammar("C#"))
        {
        }

        public static CSharpLanguage Instance
        {
            get { return _instance ?? (_instance = new CSharpLanguage()); }
        }
    }
}
