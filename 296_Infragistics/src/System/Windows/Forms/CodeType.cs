namespace System.Windows.Forms
{
    /// <summary>
    /// The language of the code a code viewer shows.
    /// </summary>
    public enum CodeType
    {
        CSharp,
        VisualBasic
    }
}
