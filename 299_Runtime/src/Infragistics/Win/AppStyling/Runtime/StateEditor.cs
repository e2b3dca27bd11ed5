using System.Windows.Forms;
using System.Collections;

namespace Infragistics.Win.AppStyling.Runtime
{
	/// <summary>
	/// Summary description for StateEditor.
	/// </summary>
	internal class StateEditor : Infragistics.Win.AppStyling.Runtime.AppearanceEditor
	{
		private System.ComponentModel.Container components = null;
        private StateEditorSegmentResources segmentResources = null;

		public StateEditor()
		{
			InitializeComponent();
		}

		/// <summary> 
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

        /// <summary>
        /// Goes through SegmentResources, so calling this before the chunk controls are built still
        /// creates the resources segment and hooks its handler.
        /// </summary>
        internal void RefreshResources()
        {
            this.SegmentResources.RefreshResourceList();
        }

		#region Component Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
		}
		#endregion

        #region Child Controls

        internal StateEditorSegmentResources SegmentResources
        {
            get
            {
                // Created on first access, so the RolePropertyChanged handler is attached once,
                // when the instance is made; later reads reuse the same segment.
                if (this.segmentResources == null)
                {
                    this.segmentResources = new StateEditorSegmentResources();
                    this.segmentResources.RolePropertyChanged += new RolePropertyChangedEventHandler(this.segment_RolePropertyChanged);
                }
                return this.segmentResources;
            }
        }
		#endregion

        internal StateSettings StateSettings
		{
            // Yields null when AppearanceSettings holds something other than a StateSettings.
            get { return this.AppearanceSettings as StateSettings; }
            set { this.AppearanceSettings = value; }
		}

        #region Overrides

        protected override Control[] CreateChunkControls()
        {
            // Create an Arraylist big enough to hold all the child controls
            // NOTE: This order of controls is the order in which they will be laid out (if they are visible)
            ArrayList childControls = new ArrayList(7);
            // SegmentResources sits between SegmentOther and SegmentPreview, so the resources
            // segment is laid out just before the preview.
            childControls.AddRange( 
            new Control[] { 
                    this.SegmentBackground, 
                    this.SegmentBorder, 
                    this.SegmentFont, 
                    this.SegmentImage, 
                    this.SegmentOther, 
					this.SegmentResources,
                    this.SegmentPreview
                    } );

            return childControls.ToArray(typeof(Control)) as Control[];
        }

        protected override Infragistics.Win.AppStyling.Runtime.AppStylingControlBase[] GetAppStylingControls()
        {
            // Only ChunkContainer is handed back, not the individual segments.
            return new AppStylingControlBase[] { this.ChunkContainer };
        }

        #endregion //Overrides
    }
}
