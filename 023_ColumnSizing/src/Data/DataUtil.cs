using System.Data;
using Infragistics.Extension.Models;

namespace ColumnSizing.Data
{
	/// <summary>
	/// The sample's data: the Categories table of a data set whose Products table is related to it by
	/// CategoryID (the shared CategoriesAndProductsData of the sample framework).
	/// </summary>
	internal static class DataUtil
	{
		/// <summary>A new data set each time; the Categories table is returned.</summary>
		public static DataTable CategoriesAndProducts
		{
			get { return CategoriesAndProductsData.CategoriesAndProducts; }
		}
	}
}
