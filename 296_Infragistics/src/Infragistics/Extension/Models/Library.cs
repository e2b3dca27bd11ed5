/*
 * Builds a fixed two-level tree at construction: four named categories, each with its books. The
 * private helper makes each category and appends its books to the list the category creates empty.
 */
using System.Collections.Generic;

namespace Infragistics.Extension.Models
{
    /// <summary>
    /// A small library: categories, each with its books, to bind a tree to.
    /// </summary>
    public class Library
    {
        public Library()
        {
            // Categories keep the order written here, and books keep their listed order, which is
            // not sorted by year.
            Categories = new List<LibraryCategory>
            {
                Category("Fiction",
                    new Book { Title = "Pride and Prejudice", Author = "Jane Austen", Year = 1813 },
                    new Book { Title = "Moby-Dick", Author = "Herman Melville", Year = 1851 },
                    new Book { Title = "War and Peace", Author = "Leo Tolstoy", Year = 1869 }),
                Category("Science",
                    new Book { Title = "On the Origin of Species", Author = "Charles Darwin", Year = 1859 },
                    new Book { Title = "Relativity", Author = "Albert Einstein", Year = 1916 }),
                Category("History",
                    new Book { Title = "The Guns of August", Author = "Barbara Tuchman", Year = 1962 },
                    new Book { Title = "The Decline and Fall of the Roman Empire", Author = "Edward Gibbon", Year = 1776 }),
                Category("Poetry",
                    new Book { Title = "Leaves of Grass", Author = "Walt Whitman", Year = 1855 },
                    new Book { Title = "The Divine Comedy", Author = "Dante Alighieri", Year = 1320 })
            };
        }

        /// <summary>
        /// Only the reference is fixed from outside; the list itself can still be changed by
        /// callers.
        /// </summary>
        public List<LibraryCategory> Categories { get; private set; }

        /// <summary>
        /// The params array lets a call pass any number of books; passing none gives an empty
        /// category.
        /// </summary>
        private static LibraryCategory Category(string name, params Book[] books)
        {
            var category = new LibraryCategory { Name = name };
            category.Books.AddRange(books);
            return category;
        }
    }
}
