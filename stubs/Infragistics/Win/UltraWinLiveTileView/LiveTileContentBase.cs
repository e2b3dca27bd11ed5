// Stand-in for the vendor control library (not its code): base of the content a live tile frame shows.
using System.Runtime.Serialization;
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public abstract class LiveTileContentBase : ITileContent
	{
		private TileAppearanceSet appearance;
		private LiveTileContentDesignMetrics designMetrics;
		private LiveTileContentElementsCollection elements;
		private LiveTileTemplateImage[] imageFields;
		private LiveTileTemplateText[] textFields;

		protected LiveTileContentBase()
		{
		}

		protected LiveTileContentBase(SerializationInfo info, StreamingContext context)
		{
		}

		/// <summary>True for contents built from a tile template.</summary>
		public virtual bool IsTemplate
		{
			get { return false; }
		}

		internal UltraLiveTileView Control { get; set; }

		/// <summary>The number of image fields of a template; the fields are made by CreateImageField on first use.</summary>
		protected internal virtual int ImageFieldCount
		{
			get { return 0; }
		}

		protected virtual int TextFieldCount
		{
			get { return 0; }
		}

		protected virtual LiveTileTemplateImage CreateImageField(int index)
		{
			return null;
		}

		protected virtual LiveTileTemplateText CreateTextField(int index)
		{
			return null;
		}

		protected LiveTileTemplateImage GetImageField(int index)
		{
			if (this.imageFields == null)
				this.imageFields = new LiveTileTemplateImage[this.ImageFieldCount];
			return this.imageFields[index] ?? (this.imageFields[index] = this.CreateImageField(index));
		}

		protected LiveTileTemplateText GetTextField(int index)
		{
			if (this.textFields == null)
				this.textFields = new LiveTileTemplateText[this.TextFieldCount];
			return this.textFields[index] ?? (this.textFields[index] = this.CreateTextField(index));
		}

		/// <summary>The texts set on the template's text fields, the heading and block texts first.</summary>
		internal System.Collections.Generic.List<string> GetTemplateTexts()
		{
			System.Collections.Generic.List<string> texts = new System.Collections.Generic.List<string>();
			if (this.textFields == null)
				return texts;
			foreach (bool headings in new bool[] { true, false })
				foreach (LiveTileTemplateText field in this.textFields)
					if (field != null && !string.IsNullOrEmpty(field.Text) && (field.TextSize == TileTemplateTextSize.Heading || field.TextSize == TileTemplateTextSize.Block) == headings)
						texts.Add(field.Text);
			return texts;
		}

		/// <summary>True once the field was used; Reset drops it so it is made again with its defaults.</summary>
		protected bool ShouldSerializeImageField(int index)
		{
			return this.imageFields != null && this.imageFields[index] != null;
		}

		protected void ResetImageField(int index)
		{
			if (this.imageFields != null)
				this.imageFields[index] = null;
		}

		protected bool ShouldSerializeTextField(int index)
		{
			return this.textFields != null && this.textFields[index] != null;
		}

		protected void ResetTextField(int index)
		{
			if (this.textFields != null)
				this.textFields[index] = null;
		}

		public TileAppearanceSet Appearance
		{
			get { return this.appearance ?? (this.appearance = new TileAppearanceSet()); }
		}

		public LiveTileContentDesignMetrics DesignMetrics
		{
			get { return this.designMetrics ?? (this.designMetrics = new LiveTileContentDesignMetrics()); }
		}

		public LiveTileContentElementsCollection Elements
		{
			get { return this.elements ?? (this.elements = new LiveTileContentElementsCollection()); }
		}
	}
}
