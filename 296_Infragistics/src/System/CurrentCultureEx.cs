using System.Globalization;

namespace System
{
    public static class CurrentCultureEx
    {
        /// <summary>
        /// True for Japanese and its regional cultures, e.g. "ja" and "ja-JP".
        /// </summary>
        public static bool IsCultureJp(CultureInfo culture)
        {
            return culture != null && culture.TwoLetterISOLanguageName == "ja";
        }
    }
}
