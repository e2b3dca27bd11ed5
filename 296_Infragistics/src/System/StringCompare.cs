namespace System
{
    /// <summary>
    /// How StringEx.Contains compares: as the strings stand, or both folded to lower or upper case.
    /// </summary>
    public enum StringCompare
    {
        Ordinal,
        LowerCase,
        UpperCase
    }
}
