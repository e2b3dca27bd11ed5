/// <summary>
/// Holds one constant resource base name; its constructor does nothing.
/// </summary>
internal class AssemblyRef
{
    public const string BaseResourceName = "RecurrenceDialog2003_CS.strings";

    public AssemblyRef()
    {
    }
}
