/*
 * Builds an in-memory table of sample car sale records. The Cars type plays two roles. Created
 * with no arguments, it is a list filled with 72 rows. Created with arguments, it is one row
 * holding a make, model, base price, mileage and sale date. Callers wanting the whole data set
 * construct it with the parameterless constructor and enumerate it, and that constructor uses the
 * five-argument one to create each entry.
 */
namespace PrintPreview.Data {
    using System;
    using System.Collections.Generic;

    /// <summary>
    /// Deriving from List&lt;Cars&gt; makes the class both the collection and its element type, so
    /// one new Cars() yields an enumerable list whose items expose the five properties below. Each
    /// row object is also a list, but it stays empty because the row constructor adds nothing to
    /// itself.
    /// </summary>
    public class Cars : List<Cars> {

        /// <summary>
        /// Fills the list with twelve repetitions of the same six cars, giving 72 rows in a fixed
        /// order. Indexes 0, 6, 12 and so on hold the first car of each block, and indexes 5, 11,
        /// 17 and so on hold the last. Nothing removes duplicates, so each make and model pair
        /// appears twelve times.
        /// </summary>
        public Cars() {
            // DateTime.Today is read separately for each row and has its time part at midnight, so
            // every row's DateSold is the calendar date on which that row was added.
            Add(new Cars("Land Rover", "Raange Rover", 65000, 0, DateTime.Today));
            Add(new Cars("Ford", "Mustang", 27500, 800, DateTime.Today));
            Add(new Cars("BMW", "Z4", 35600, 10000, DateTime.Today));
            Add(new Cars("Jeep", "Wrangler", 25000, 100, DateTime.Today));
            Add(new Cars("Honda", "Accord", 22000, 5000, DateTime.Today));
            Add(new Cars("Volkswagen", "Tiguan", 25000, 100, DateTime.Today));
            // Starts the second block of six, and each block from here on repeats the first
            // block's values exactly. With ten thousand miles, the BMW rows carry the highest
            // mileage in the set.
            Add(new Cars("Land Rover", "Raange Rover", 65000, 0, DateTime.Today));
            Add(new Cars("Ford", "Mustang", 27500, 800, DateTime.Today));
            Add(new Cars("BMW", "Z4", 35600, 10000, DateTime.Today));
            Add(new Cars("Jeep", "Wrangler", 25000, 100, DateTime.Today));
            Add(new Cars("Honda", "Accord", 22000, 5000, DateTime.Today));
            Add(new Cars("Volkswagen", "Tiguan", 25000, 100, DateTime.Today)); 
            Add(new Cars("Land Rover", "Raange Rover", 65000, 0, DateTime.Today));
            Add(new Cars("Ford", "Mustang", 27500, 800, DateTime.Today));
            Add(new Cars("BMW", "Z4", 35600, 10000, DateTime.Today));
            Add(new Cars("Jeep", "Wrangler", 25000, 100, DateTime.Today));
            Add(new Cars("Honda", "Accord", 22000, 5000, DateTime.Today));
            Add(new Cars("Volkswagen", "Tiguan", 25000, 100, DateTime.Today)); 
            Add(new Cars("Land Rover", "Raange Rover", 65000, 0, DateTime.Today));
            Add(new Cars("Ford", "Mustang", 27500, 800, DateTime.Today));
            Add(new Cars("BMW", "Z4", 35600, 10000, DateTime.Today));
            Add(new Cars("Jeep", "Wrangler", 25000, 100, DateTime.Today));
            Add(new Cars("Honda", "Accord", 22000, 5000, DateTime.Today));
            Add(new Cars("Volkswagen", "Tiguan", 25000, 100, DateTime.Today)); 
            Add(new Cars("Land Rover", "Raange Rover", 65000, 0, DateTime.Today));
            Add(new Cars("Ford", "Mustang", 27500, 800, DateTime.Today));
            Add(new Cars("BMW", "Z4", 35600, 10000, DateTime.Today));
            Add(new Cars("Jeep", "Wrangler", 25000, 100, DateTime.Today));
            Add(new Cars("Honda", "Accord", 22000, 5000, DateTime.Today));
            Add(new Cars("Volkswagen", "Tiguan", 25000, 100, DateTime.Today)); 
            Add(new Cars("Land Rover", "Raange Rover", 65000, 0, DateTime.Today));
            Add(new Cars("Ford", "Mustang", 27500, 800, DateTime.Today));
            Add(new Cars("BMW", "Z4", 35600, 10000, DateTime.Today));
            Add(new Cars("Jeep", "Wrangler", 25000, 100, DateTime.Today));
            Add(new Cars("Honda", "Accord", 22000, 5000, DateTime.Today));
            Add(new Cars("Volkswagen", "Tiguan", 25000, 100, DateTime.Today)); 
            Add(new Cars("Land Rover", "Raange Rover", 65000, 0, DateTime.Today));
            Add(new Cars("Ford", "Mustang", 27500, 800, DateTime.Today));
            Add(new Cars("BMW", "Z4", 35600, 10000, DateTime.Today));
            Add(new Cars("Jeep", "Wrangler", 25000, 100, DateTime.Today));
            Add(new Cars("Honda", "Accord", 22000, 5000, DateTime.Today));
            Add(new Cars("Volkswagen", "Tiguan", 25000, 100, DateTime.Today)); 
            Add(new Cars("Land Rover", "Raange Rover", 65000, 0, DateTime.Today));
            Add(new Cars("Ford", "Mustang", 27500, 800, DateTime.Today));
            Add(new Cars("BMW", "Z4", 35600, 10000, DateTime.Today));
            Add(new Cars("Jeep", "Wrangler", 25000, 100, DateTime.Today));
            Add(new Cars("Honda", "Accord", 22000, 5000, DateTime.Today));
            Add(new Cars("Volkswagen", "Tiguan", 25000, 100, DateTime.Today)); 
            Add(new Cars("Land Rover", "Raange Rover", 65000, 0, DateTime.Today));
            Add(new Cars("Ford", "Mustang", 27500, 800, DateTime.Today));
            Add(new Cars("BMW", "Z4", 35600, 10000, DateTime.Today));
            Add(new Cars("Jeep", "Wrangler", 25000, 100, DateTime.Today));
            Add(new Cars("Honda", "Accord", 22000, 5000, DateTime.Today));
            Add(new Cars("Volkswagen", "Tiguan", 25000, 100, DateTime.Today)); 
            Add(new Cars("Land Rover", "Raange Rover", 65000, 0, DateTime.Today));
            Add(new Cars("Ford", "Mustang", 27500, 800, DateTime.Today));
            Add(new Cars("BMW", "Z4", 35600, 10000, DateTime.Today));
            Add(new Cars("Jeep", "Wrangler", 25000, 100, DateTime.Today));
            Add(new Cars("Honda", "Accord", 22000, 5000, DateTime.Today));
            Add(new Cars("Volkswagen", "Tiguan", 25000, 100, DateTime.Today)); 
            Add(new Cars("Land Rover", "Raange Rover", 65000, 0, DateTime.Today));
            Add(new Cars("Ford", "Mustang", 27500, 800, DateTime.Today));
            Add(new Cars("BMW", "Z4", 35600, 10000, DateTime.Today));
            Add(new Cars("Jeep", "Wrangler", 25000, 100, DateTime.Today));
            Add(new Cars("Honda", "Accord", 22000, 5000, DateTime.Today));
            Add(new Cars("Volkswagen", "Tiguan", 25000, 100, DateTime.Today)); 
            Add(new Cars("Land Rover", "Raange Rover", 65000, 0, DateTime.Today));
            Add(new Cars("Ford", "Mustang", 27500, 800, DateTime.Today));
            Add(new Cars("BMW", "Z4", 35600, 10000, DateTime.Today));
            Add(new Cars("Jeep", "Wrangler", 25000, 100, DateTime.Today));
            Add(new Cars("Honda", "Accord", 22000, 5000, DateTime.Today));
            Add(new Cars("Volkswagen", "Tiguan", 25000, 100, DateTime.Today));        
        }

        /// <summary>
        /// Copies the five arguments straight into the properties with no checks, so null strings
        /// and negative prices or mileage are stored as given. The implicit base call is List's
        /// parameterless constructor, so a row built here has Count zero.
        /// </summary>
        public Cars(string make, string model, double baseprice, int mileage, DateTime dateSold) {
            this.Make = make;
            this.Model = model;
            this.BasePrice = baseprice;
            this.Mileage = mileage;
            this.DateSold = dateSold;
        }

        public string Make { get; set; }
        public string Model { get; set; }
        /// <summary>
        /// Held as a double, so the whole-number prices used above, such as 27500, are stored
        /// exactly and can be summed or formatted as money by callers.
        /// </summary>
        public double BasePrice { get; set; }
        /// <summary>
        /// Held as an int, and the sample rows use values from 0 up to 10000.
        /// </summary>
        public int Mileage { get; set; }
        /// <summary>
        /// Stores a full DateTime even though the sample rows only ever carry midnight of the day
        /// the list was built.
        /// </summary>
        public DateTime DateSold { get; set; }
    }
}
