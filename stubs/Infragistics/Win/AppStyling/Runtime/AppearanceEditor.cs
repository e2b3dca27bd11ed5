// Stand-in for the vendor control library (not its code): the style editor's appearance editor; lays out the chunk controls a subclass creates in its ChunkContainer.
using System.Windows.Forms;

namespace Infragistics.Win.AppStyling.Runtime
{
	public class AppearanceEditor : UserControl
	{
		private readonly AppStylingControlBase chunkContainer;
		private bool chunkControlsCreated;

		public event RolePropertyChangedEventHandler RolePropertyChanged;

		public AppearanceEditor()
		{
			this.chunkContainer = new AppStylingControlBase { Name = "ChunkContainer", Dock = DockStyle.Fill };
			this.Controls.Add(this.chunkContainer);
			this.SegmentBackground = new AppStylingControlBase { Name = "SegmentBackground" };
			this.SegmentBorder = new AppStylingControlBase { Name = "SegmentBorder" };
			this.SegmentFont = new AppStylingControlBase { Name = "SegmentFont" };
			this.SegmentImage = new AppStylingControlBase { Name = "SegmentImage" };
			this.SegmentOther = new AppStylingControlBase { Name = "SegmentOther" };
			this.SegmentPreview = new AppStylingControlBase { Name = "SegmentPreview" };
		}

		public object AppearanceSettings { get; set; }

		public AppStylingControlBase ChunkContainer
		{
			get { return this.chunkContainer; }
		}

		protected AppStylingControlBase SegmentBackground { get; private set; }
		protected AppStylingControlBase SegmentBorder { get; private set; }
		protected AppStylingControlBase SegmentFont { get; private set; }
		protected AppStylingControlBase SegmentImage { get; private set; }
		protected AppStylingControlBase SegmentOther { get; private set; }
		protected AppStylingControlBase SegmentPreview { get; private set; }

		/// <summary>The controls laid out in the ChunkContainer, top to bottom.</summary>
		protected virtual Control[] CreateChunkControls()
		{
			return new Control[] { this.SegmentBackground, this.SegmentBorder, this.SegmentFont, this.SegmentImage, this.SegmentOther, this.SegmentPreview };
		}

		protected virtual AppStylingControlBase[] GetAppStylingControls()
		{
			return new AppStylingControlBase[] { this.chunkContainer };
		}

		protected override void OnCreateControl()
		{
			base.OnCreateControl();
			if (this.chunkControlsCreated)
				return;
			this.chunkControlsCreated = true;
			Control[] chunks = this.CreateChunkControls();
			// Docked controls stack from the last one added, so the first chunk is added last.
			for (int i = chunks.Length - 1; i >= 0; i--)
			{
				chunks[i].Dock = DockStyle.Top;
				this.chunkContainer.Controls.Add(chunks[i]);
			}
		}

		/// <summary>Passes a segment's role property change on to the editor's listeners.</summary>
		protected void segment_RolePropertyChanged(object sender, RolePropertyChangedEventArgs e)
		{
			RolePropertyChangedEventHandler handler = this.RolePropertyChanged;
			if (handler != null)
				handler(this, e);
		}
	}
}
