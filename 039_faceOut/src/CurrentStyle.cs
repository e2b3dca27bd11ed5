namespace faceOut
{
    /// <summary>The name of the application style that is loaded (or the no-style message).</summary>
    internal static class CurrentStyle
    {
        public static string CurrentStyleName { get; set; }
    }
}
