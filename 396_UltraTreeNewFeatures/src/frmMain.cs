/*
 * Runs the sample's main window. On load it applies a style library, fills the feature list, sets
 * the tree to single selection with label editing, and builds a three-level tree of multiline
 * nodes with every node expanded. Choosing a feature rewrites the read-only description box from
 * resource strings. The button hands the tree and the chosen feature to a control panel window
 * placed beside this one.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using UltraTree_MiscFeatures.Properties;

namespace UltraTree_NewFeatures
{
	/// <summary>
	/// The sample's main window (the C# copy of 201's): a tree of nodes, the list of features and
	/// their descriptions; the button opens the control panel of the selected feature.
	/// </summary>
	public partial class frmMain : Form
	{
		public frmMain()
		{
			InitializeComponent();
		}

		[STAThread]
		public static void Main()
		{
			Application.Run(new frmMain());
		}

		/// <summary>
		/// Setting index 0 raises SelectedIndexChanged, so the description box is filled as soon as
		/// the list is.
		/// </summary>
		private void PopulateNewFeaturesList()
		{
			listBox1.Items.Clear();
			listBox1.Items.Add(new NewFeatureItem(NewFeatureType.CutCopyPaste));
			listBox1.Items.Add(new NewFeatureItem(NewFeatureType.EmbeddableEditors));
			listBox1.Items.Add(new NewFeatureItem(NewFeatureType.InterNodeSpacing));
			listBox1.Items.Add(new NewFeatureItem(NewFeatureType.MultilineNodes));
			listBox1.Items.Add(new NewFeatureItem(NewFeatureType.MaxLabelSizing));
			listBox1.Items.Add(new NewFeatureItem(NewFeatureType.SavingLoadingLayouts));
			listBox1.SelectedIndex = 0;
		}

		/// <summary>
		/// Builds 10 roots, each with 10 children, each with 10 grandchildren: 1,110 nodes. Every
		/// label carries two extra lines from GetMultilineData(3). Lower labels repeat their
		/// ancestors' text, so grandchild 4 of child 3 of root 2 reads: root word 2, child word 3,
		/// grandchild word 4.
		/// </summary>
		private void PopulateTree(bool expandAll)
		{
			ultraTree1.Nodes.Clear();
			for (int iRootNode = 1; iRootNode <= 10; iRootNode++)
			{
				string rootNodeText = Resources.RootNode + " " + iRootNode;
				var firstLevelNode = ultraTree1.Nodes.Add(string.Empty, rootNodeText + GetMultilineData(3));
				for (int iFirstLevel = 1; iFirstLevel <= 10; iFirstLevel++)
				{
					string firstLevelNodeText = rootNodeText + " " + Resources.Child + " " + iFirstLevel;
					var secondLevelNode = firstLevelNode.Nodes.Add(string.Empty, firstLevelNodeText + GetMultilineData(3));
					for (int iSecondLevel = 1; iSecondLevel <= 10; iSecondLevel++)
						secondLevelNode.Nodes.Add(string.Empty, firstLevelNodeText + " " + Resources.Grandchild + " " + iSecondLevel + GetMultilineData(3));
				}
			}
			if (expandAll)
				ultraTree1.ExpandAll();
		}

		private string GetMultilineData(int numberOfLines)
		{
			string returnValue = string.Empty;
			for (int i = 2; i <= numberOfLines; i++)
				returnValue += "\r\n" + Resources.Line + " " + i;
			return returnValue;
		}

		private void listBox1_SelectedIndexChanged(object sender, EventArgs e)
		{
			UpdateFeaturesDescription();
		}

		private void UpdateFeaturesDescription()
		{
			string returnValue = string.Empty;
			string newLine = "\r\n";
			// Null when nothing is selected; the box then keeps its previous text.
			NewFeatureItem feature = listBox1.SelectedItem as NewFeatureItem;
			if (feature == null)
				return;
			// Each case joins its resource paragraphs with CRLFs. A kind with no case, such as
			// None, sets the box to an empty string.
			switch (feature.FeatureType)
			{
				case NewFeatureType.CutCopyPaste:
					returnValue = Resources.CutCopyPaste1 + newLine + newLine;
					returnValue += Resources.CutCopyPaste2 + newLine;
					returnValue += newLine + Resources.OverrideLevelDescription;
					returnValue += Resources.CutCopyPaste3 + newLine + newLine;
					returnValue += Resources.CutCopyPaste4;
					break;
				case NewFeatureType.EmbeddableEditors:
					returnValue = Resources.EmbeddableEditors1 + newLine;
					returnValue += newLine + Resources.OverrideLevelDescription;
					returnValue += Resources.EmbeddableEditors2 + newLine + newLine;
					returnValue += Resources.EmbeddableEditors3 + newLine + newLine;
					returnValue += Resources.EmbeddableEditors4;
					break;
				case NewFeatureType.InterNodeSpacing:
					returnValue = Resources.InternodeSpacing1 + newLine;
					returnValue += Resources.InternodeSpacing2 + newLine;
					returnValue += newLine + Resources.OverrideLevelDescription;
					break;
				case NewFeatureType.MultilineNodes:
					returnValue = Resources.MultiLineNodes1 + newLine;
					returnValue += Resources.MultiLineNodes2 + newLine;
					returnValue += Resources.MultiLineNodes3 + newLine + newLine;
					returnValue += Resources.MultiLineNodes4 + newLine;
					returnValue += Resources.MultiLineNodes5 + newLine;
					break;
				case NewFeatureType.MaxLabelSizing:
					returnValue = Resources.MaxLabelSizing1 + newLine;
					returnValue += Resources.MaxLabelSizing2 + newLine;
					returnValue += newLine + Resources.OverrideLevelDescription;
					returnValue += Resources.MaxLabelSizing3 + newLine;
					break;
				case NewFeatureType.SavingLoadingLayouts:
					returnValue = Resources.SavingLoadingLayouts1 + newLine + newLine;
					returnValue += Resources.SavingLoadingLayouts2 + newLine;
					break;
			}
			textBox1.Text = returnValue;
		}

		private void button1_Click(object sender, EventArgs e)
		{
			// The editors the control panel offers to the tree are the ones on this form.
			if (ultraColorPicker1.Parent != this)
				ultraColorPicker1.Parent = this;
			if (ultraDateTimeEditor1.Parent != this)
				ultraDateTimeEditor1.Parent = this;
			if (ultraFontNameEditor1.Parent != this)
				ultraFontNameEditor1.Parent = this;

			frmControlPanel cp = new frmControlPanel();
			// The list holds only NewFeatureItem objects, so the cast holds while an item is
			// selected.
			NewFeatureItem feature = (NewFeatureItem)listBox1.SelectedItem;
			Screen screen = Screen.FromRectangle(new Rectangle(this.Location, this.Size));
			// The panel goes to the right of this window if it fits on the screen holding this
			// window, else at this window's own top-left corner. For example, a form at X 100 with
			// width 600 gives 700, and a 400-wide panel fits if the screen's right edge is at 1100
			// or more.
			int borderDistanceMain = this.Location.X + this.Width;
			if (borderDistanceMain + cp.Width <= screen.Bounds.Right)
				cp.ShowMe(this, ultraTree1, feature, new Point(borderDistanceMain, this.Location.Y));
			else
				cp.ShowMe(this, ultraTree1, feature, this.Location);
		}

		private void frmMain_Load(object sender, EventArgs e)
		{
			Infragistics.StyleLibrary.GetStyleLibrary igStyleLibrary = new Infragistics.StyleLibrary.GetStyleLibrary();
			Infragistics.Win.AppStyling.StyleManager.Load(igStyleLibrary.GetIsl());
			this.PopulateNewFeaturesList();
			ultraTree1.Override.SelectionType = Infragistics.Win.UltraWinTree.SelectType.Single;
			// Keeps the selected node highlighted when focus leaves the tree.
			ultraTree1.HideSelection = false;
			ultraTree1.Override.LabelEdit = Infragistics.Win.DefaultableBoolean.True;
			PopulateTree(true);
		}
	}
}
