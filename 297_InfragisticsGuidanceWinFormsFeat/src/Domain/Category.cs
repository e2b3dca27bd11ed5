/*
 * Category is a read-only category record that owns a list of subcategories.
 * CreatePopulatedCategories hands off to Database.Instance.FetchApplicationData to obtain the
 * whole collection. CategoryCollection adds lookup by ID.
 */
using System.Collections.Generic;

using Infragistics.Guidance.WinForms.FeatureBrowser.Data;


namespace Infragistics.Guidance.WinForms.FeatureBrowser.Domain
{
	public class Category
	{
		public readonly string Description;
		public readonly string DisplayName;
		public readonly int ID;
		public readonly SubCategoryCollection SubCategories;
		public readonly int VisibleIndex;

		public Category(int id, string displayName, int visibleIndex, string description)
		{
			this.ID = id;
			this.DisplayName = displayName;
			this.VisibleIndex = visibleIndex;
			this.Description = description;

			// The field is readonly, so the list reference is fixed, but the list starts empty and
			// must be filled after construction.
			this.SubCategories = new SubCategoryCollection(2);
		}

		public static CategoryCollection CreatePopulatedCategories()
		{
			return Database.Instance.FetchApplicationData();
		}
	}

	public class CategoryCollection : List<Category>
	{
		public CategoryCollection() : base(11)
		{
		}

		/// <summary>
		/// Linear scan: with duplicate IDs the first match wins, and it returns null when nothing
		/// matches.
		/// </summary>
		internal Category FindByID(int id)
		{
			foreach (var item in this)
				if (item.ID == id) return item;

			return null;
		}
	}
}
