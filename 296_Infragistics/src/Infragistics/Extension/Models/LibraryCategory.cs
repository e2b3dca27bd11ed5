using System.Collections.Generic;

namespace Infragistics.Extension.Models
{
    /// <summary>
    /// A shelf of the library: its name and its books.
    /// </summary>
    public class LibraryCategory
    {
        public LibraryCategory()
        {
            Books = new List<Book>();
        }

        public string Name { get; set; }
        public List<Book> Books { get; private set; }
    }
}
