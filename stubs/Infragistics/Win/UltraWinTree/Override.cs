// Stand-in for the vendor control library (not its code): node settings of a tree, a tree level or one node (Default defers to the next level up).
using System;
using System.Drawing;

namespace Infragistics.Win.UltraWinTree
{
	[Serializable]
	public class Override
	{
		public UltraTreeColumnSet ColumnSet { get; set; }
		/// <summary>The index of the column set (in the tree's ColumnSets) the nodes use; kept as set.</summary>
		public int ColumnSetIndex { get; set; } = -1;
		private Appearance nodeAppearance;

		public DefaultableBoolean AllowCopy { get; set; }
		public DefaultableBoolean AllowCut { get; set; }
		public DefaultableBoolean AllowDelete { get; set; }
		public DefaultableBoolean AllowPaste { get; set; }
		public DefaultableBoolean LabelEdit { get; set; }
		public DefaultableBoolean HotTracking { get; set; }
		public DefaultableBoolean ReserveImageSpace { get; set; }
		public Size ImageSize { get; set; }
		public SelectType SelectionType { get; set; }
		private NodeStyle nodeStyle;
		public NodeStyle NodeStyle
		{
			get { return this.nodeStyle; }
			set { this.nodeStyle = value; OnSettingChanged(); }
		}
		public int GlyphPadding { get; set; }
		public int ItemHeight { get; set; }
		public ShowExpansionIndicator ShowExpansionIndicator { get; set; }
		public NodeDoubleClickAction NodeDoubleClickAction { get; set; }
		public TipStyleNode TipStyleNode { get; set; }
		private DefaultableBoolean multiline;
		// -1: not set here (the next level up decides; none sets it: no limit, no spacing).
		private int maxLabelWidth = -1, maxLabelHeight = -1, nodeSpacingBefore = -1, nodeSpacingAfter = -1;
		public DefaultableBoolean Multiline
		{
			get { return this.multiline; }
			set { this.multiline = value; OnSettingChanged(); }
		}
		public int MaxLabelWidth
		{
			get { return this.maxLabelWidth; }
			set { this.maxLabelWidth = value; OnSettingChanged(); }
		}
		public CellClickAction CellClickAction { get; set; }
		public int MaxLabelHeight
		{
			get { return this.maxLabelHeight; }
			set { this.maxLabelHeight = value; OnSettingChanged(); }
		}
		public int NodeSpacingBefore
		{
			get { return this.nodeSpacingBefore; }
			set { this.nodeSpacingBefore = value; OnSettingChanged(); }
		}
		public int NodeSpacingAfter
		{
			get { return this.nodeSpacingAfter; }
			set { this.nodeSpacingAfter = value; OnSettingChanged(); }
		}

		/// <summary>Raised when a setting that changes how nodes are drawn changes, so that the trees draw again.</summary>
		internal static event EventHandler SettingChanged;

		private void OnSettingChanged()
		{
			EventHandler handler = SettingChanged;
			if (handler != null)
				handler(this, EventArgs.Empty);
		}

		/// <summary>The appearance, whose changes draw the trees again.</summary>
		private Appearance Watched(Appearance appearance)
		{
			if (appearance != null)
				appearance.Changed += (sender, e) => this.OnSettingChanged();
			return appearance;
		}
		private SortType sort;

		/// <summary>How the nodes are ordered; a change orders the nodes already there (SortChanged).</summary>
		public SortType Sort
		{
			get { return this.sort; }
			set
			{
				if (this.sort == value)
					return;
				this.sort = value;
				EventHandler handler = SortChanged;
				if (handler != null)
					handler(this, EventArgs.Empty);
			}
		}

		/// <summary>Raised when a Sort changes, so that the trees whose nodes it orders sort them again.</summary>
		internal static event EventHandler SortChanged;
		/// <summary>Compares two nodes (UltraTreeNode) when the nodes are sorted (null: by their text).</summary>
		public System.Collections.IComparer SortComparer { get; set; }
		public UIElementBorderStyle BorderStyleNode { get; set; }
		private DefaultableBoolean useEditor;
		private ShowEditorButtons showEditorButtons;
		/// <summary>Whether nodes show and edit their text through their Editor.</summary>
		public DefaultableBoolean UseEditor
		{
			get { return this.useEditor; }
			set { this.useEditor = value; OnSettingChanged(); }
		}
		public ShowEditorButtons ShowEditorButtons
		{
			get { return this.showEditorButtons; }
			set { this.showEditorButtons = value; OnSettingChanged(); }
		}
		/// <summary>The editor of the nodes (null: plain text).</summary>
		public EmbeddableEditorBase Editor { get; set; }
		/// <summary>The control whose editor the nodes use (null: none).</summary>
		public System.Windows.Forms.Control EditorControl { get; set; }

		public void ResetEditorControl() { this.EditorControl = null; }
		public void ResetMaxLabelWidth() { this.MaxLabelWidth = -1; }
		public void ResetMaxLabelHeight() { this.MaxLabelHeight = -1; }
		public void ResetNodeSpacingBefore() { this.NodeSpacingBefore = -1; }
		public void ResetNodeSpacingAfter() { this.NodeSpacingAfter = -1; }

		private Appearance activeNodeAppearance;

		public Appearance ActiveNodeAppearance
		{
			get { return this.activeNodeAppearance ?? (this.activeNodeAppearance = this.Watched(new Appearance())); }
			set { this.activeNodeAppearance = this.Watched(value); }
		}

		private Appearance expandedNodeAppearance;
		private Appearance hotTrackingNodeAppearance;
		private Appearance selectedNodeAppearance;

		public Appearance ExpandedNodeAppearance
		{
			get { return this.expandedNodeAppearance ?? (this.expandedNodeAppearance = this.Watched(new Appearance())); }
			set { this.expandedNodeAppearance = this.Watched(value); }
		}

		public Appearance HotTrackingNodeAppearance
		{
			get { return this.hotTrackingNodeAppearance ?? (this.hotTrackingNodeAppearance = this.Watched(new Appearance())); }
			set { this.hotTrackingNodeAppearance = this.Watched(value); }
		}

		public Appearance SelectedNodeAppearance
		{
			get { return this.selectedNodeAppearance ?? (this.selectedNodeAppearance = this.Watched(new Appearance())); }
			set { this.selectedNodeAppearance = this.Watched(value); }
		}

		public Appearance NodeAppearance
		{
			get { return this.nodeAppearance ?? (this.nodeAppearance = this.Watched(new Appearance())); }
			set { this.nodeAppearance = this.Watched(value); }
		}
	}
}
