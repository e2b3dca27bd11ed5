/*
 * Sample holds one demo's metadata and, in its constructor, resolves its executable, C# and VB
 * paths against Program.SamplesRootFolder. The *Exists properties check the disk with each read.
 * FindMatchingSamples passes the search to Database.Instance. SampleCollection adds lookup by ID.
 */
using System;
using System.Collections.Generic;

using System.IO;
using Infragistics.Guidance.WinForms.FeatureBrowser.Data;

namespace Infragistics.Guidance.WinForms.FeatureBrowser.Domain
{
	public class Sample
	{
		public readonly string CsFilePath;
		public readonly string Description;
		public readonly string DisplayName;
		public readonly string ExeFilePath;
		public readonly bool IsFeatured;
		public readonly bool IsNew;
		public readonly SubCategory SubCategory;
		public readonly string VbFilePath;
		public readonly int VisibleIndex;

		private readonly int _id;
		private readonly string _prefixedDisplayName;

		public Sample(int id, string displayName, int visibleIndex, string description, string exeFilePath, bool isFeatured, bool isNew, string csFilePath, string vbFilePath, SubCategory subcategory)
		{
			this.DisplayName = displayName;
			this.VisibleIndex = visibleIndex;
			this.Description = description;
			this.IsFeatured = isFeatured;
			this.IsNew = isNew;
			this.SubCategory = subcategory;

			_id = id;

			// Built once here, so subcategory must be non-null. For example, subcategory "Grid"
			// and sample "Sorting" give "[Grid] Sorting".
			_prefixedDisplayName = String.Format("[{0}] {1}", this.SubCategory.DisplayName, this.DisplayName);


			this.ExeFilePath = Path.Combine(Program.SamplesRootFolder, exeFilePath);


			// Path.Combine returns the second part alone when it is rooted, so one leading
			// separator is dropped to keep the root folder. For example, "/Grid/Grid.sln" becomes
			// "Grid/Grid.sln". Only one character is removed.
			if (csFilePath.StartsWith("\\") || csFilePath.StartsWith("/"))
				csFilePath = csFilePath.Remove(0, 1);

			this.CsFilePath = Path.Combine(Program.SamplesRootFolder, csFilePath);

			// The VB path is optional: when it is null or empty, VbFilePath stays null.
			if (String.IsNullOrEmpty(vbFilePath) == false)
			{
				if (vbFilePath.StartsWith("\\") || vbFilePath.StartsWith("/"))
					vbFilePath = vbFilePath.Remove(0, 1);

				this.VbFilePath = Path.Combine(Program.SamplesRootFolder, vbFilePath);
			}
		}

		/// <summary>
		/// Each read calls File.Exists, so the result follows the current disk state rather than
		/// the state at construction.
		/// </summary>
		public bool CsSolutionFileExists
		{
			get { return File.Exists(CsFilePath); }
		}

		public bool ExecutableExists
		{
			get { return File.Exists(ExeFilePath); }
		}

		/// <summary>
		/// File.Exists returns false for a null path, so a sample without a VB path reports false
		/// here.
		/// </summary>
		public bool VbSolutionFileExists
		{
			get { return File.Exists(VbFilePath); }
		}

		public int ID
		{
			get { return _id; }
		}

		public string PrefixedDisplayName
		{
			get { return _prefixedDisplayName; }
		}

		public static SampleCollection FindMatchingSamples(string searchTerms)
		{
			return Database.Instance.FindMatchingSamples(searchTerms);
		}
	}

	public class SampleCollection : List<Sample>
	{
		public SampleCollection(int initialCapacity) : base(initialCapacity)
		{
		}

		/// <summary>
		/// Linear scan: the first sample with the ID wins, and it returns null when none has it.
		/// </summary>
		internal Sample FindByID(int id)
		{
			foreach (var item in this)
				if (item.ID == id) return item;

			return null;
		}
	}
}
