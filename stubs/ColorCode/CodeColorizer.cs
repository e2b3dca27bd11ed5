// Stand-in for the ColorCode 1.x library (not served by a registry): colours source code as HTML, handing on to the served ColorCode.HTML package.
namespace ColorCode
{
    public class CodeColorizer
    {
        public string Colorize(string sourceCode, ILanguage language)
        {
            return new HtmlFormatter().GetHtmlString(sourceCode, language);
        }
    }
}
