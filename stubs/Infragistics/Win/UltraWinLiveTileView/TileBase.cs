// Stand-in for the vendor control library (not its code): base of the tiles in a tile group.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Runtime.Serialization;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinLiveTileView
{
	/// <summary>
	/// Writes key, current size and tag by name and reads them back in the serialization
	/// constructor, skipping other entries. A new tile starts Medium. Setting CurrentSize runs the
	/// overridable check, stores the value, then repaints the control reached through the group, if
	/// any. Tag is written only when ShouldSerializeTag allows.
	/// </summary>
	[Serializable]
	public abstract class TileBase : KeyedSubObjectBase, ISerializable
	{
		private TileSize currentSize = TileSize.Medium;

		protected TileBase()
		{
		}

		protected TileBase(SerializationInfo info, StreamingContext context)
		{
			foreach (SerializationEntry entry in info)
			{
				switch (entry.Name)
				{
					case "Key": this.Key = (string)entry.Value; break;
					case "CurrentSize": this.currentSize = (TileSize)entry.Value; break;
					case "Tag": this.DeserializeTag(entry); break;
				}
			}
		}

		public TileSize CurrentSize
		{
			get { return this.currentSize; }
			set
			{
				this.VerifyCurrentSizeValue(value);
				this.currentSize = value;
				if (this.Control != null)
					this.Control.Invalidate();
			}
		}

		public virtual TileSize CurrentSizeResolved
		{
			get { return this.currentSize; }
		}

		public TileGroup Group { get; internal set; }

		private TileAppearanceSet appearance;
		private MultiResolutionTileImageSet smallImage;
		private TileImage collapsedImage;

		/// <summary>The tile's appearances, made on first use.</summary>
		public TileAppearanceSet Appearance
		{
			get { return this.appearance ?? (this.appearance = new TileAppearanceSet()); }
		}

		/// <summary>The small image shown with the tile's name, one for each scale, made on first use.</summary>
		public MultiResolutionTileImageSet SmallImage
		{
			get { return this.smallImage ?? (this.smallImage = new MultiResolutionTileImageSet()); }
		}

		/// <summary>The image shown for the tile in the collapsed view, made on first use.</summary>
		public TileImage CollapsedImage
		{
			get { return this.collapsedImage ?? (this.collapsedImage = new TileImage()); }
		}

		public UltraLiveTileView Control
		{
			get { return this.Group != null ? this.Group.Control : null; }
		}

		protected virtual string DefaultToolTipText
		{
			get { return null; }
		}

		internal virtual ITileContent CurrentContent
		{
			get { return null; }
		}

		internal virtual Image ResolveCollapsedImage(out ImageScaling scaling, out Color transparentColor, out string text)
		{
			scaling = ImageScaling.FillWhenLarger;
			transparentColor = Color.Transparent;
			text = null;
			return null;
		}

		protected virtual void ResolveTileSizing(ref TileSizing value)
		{
		}

		internal virtual bool ShouldSerializeHelper(bool typeConverter = false)
		{
			return this.ShouldSerializeTag();
		}

		protected virtual void VerifyCurrentSizeValue(TileSize value)
		{
		}

		protected virtual void VerifyTileSizingValue(TileSizing value)
		{
		}

		protected virtual void VerifyPropChange(ref PropChangeInfo pci)
		{
		}

		protected override void OnSubObjectPropChanged(PropChangeInfo propChange)
		{
			this.VerifyPropChange(ref propChange);
		}

		protected virtual void GetObjectData(SerializationInfo info, StreamingContext context)
		{
			info.AddValue("Key", this.Key);
			info.AddValue("CurrentSize", this.currentSize);
			if (this.ShouldSerializeTag())
				this.SerializeTag(info);
		}

		void ISerializable.GetObjectData(SerializationInfo info, StreamingContext context)
		{
			this.GetObjectData(info, context);
		}

		public override string ToString()
		{
			return this.Key;
		}

		public class TileTypeConverter : ExpandableObjectConverter
		{
		}
	}
}
