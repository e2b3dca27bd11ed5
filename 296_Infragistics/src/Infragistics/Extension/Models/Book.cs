namespace Infragistics.Extension.Models
{
    /// <summary>
    /// A book of the library.
    /// </summary>
    public class Book
    {
        public string Title { get; set; }
        public string Author { get; set; }
        public int Year { get; set; }
    }
}
