using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinRadialMenu;
using RadialMenuProperties.Properties;

namespace RadialMenuProperties
{
	public partial class SampleForm : Form
	{
		/// <summary>
		/// Default constructor
		/// </summary>
		public SampleForm()
		{
			InitializeComponent();

			// Moving the form changes the menu's screen position, so Move re-runs ShowRadialMenu
			// as Resize does.
			this.Load += new EventHandler(Form1Load);
			this.Move += new EventHandler(OnPanelCenter_Resize);
			this.Resize += new EventHandler(OnPanelCenter_Resize);
			this.tbWidth.ValueChanged += new EventHandler(TbWidthValueChanged);
			this.tbHeight.ValueChanged += new EventHandler(TbHeightValueChanged);
			this.tbOuterRingThickness.ValueChanged += new EventHandler(TbOuterRingValueChanged);
			this.tbWedgeCount.ValueChanged += new EventHandler(TbWedgeCountValueChanged);
			this.tbWedgeSpace.ValueChanged += new EventHandler(TbWedgeSpaceValueChanged);
			this.tbRotationInPercentage.ValueChanged += new EventHandler(TbRotationPercentageValueChanged);
			this.tbRotationInDegrees.ValueChanged += new EventHandler(TbRotationDegreeValueChanged);
			this.tbRangeTotalValue.ValueChanged += new EventHandler(TbRangeTotalValueValueChanged);
			this.SplitterRight.CollapsedChanged += new EventHandler(SplitterRight_CollapsedChanged);
			this.SplitterTop.CollapsedChanged += new EventHandler(SplitterTop_CollapsedChanged);
			this.SplitterRight.SplitterDragCompleted += new Infragistics.Win.Misc.SplitterDragCompletedEventHandler(SplitterRight_SplitterDragCompleted);
			this.SplitterTop.SplitterDragCompleted += new Infragistics.Win.Misc.SplitterDragCompletedEventHandler(SplitterTop_SplitterDragCompleted);
		}

		/// <summary>
		/// Invoked when Form1 is loaded
		/// </summary>
		private void Form1Load(Object sender,
						 EventArgs e)
		{
			// All tools must be added before ShowRadialMenu below, so the menu opens with its full
			// tool set.
			this.InitializeForm();
			this.ultraRadialMenu1.ImageTransparentColor = Color.Magenta;
			this.AddColorTool();
			this.AddNumericGaugeTool();
			this.AddFontTool();
			this.AddBulletTool();
			this.ShowRadialMenu();
		}

		/// <summary>
		/// Verify Layout
		/// </summary>
		private void OnPanelCenter_Resize(object sender, EventArgs e)
		{
			this.ShowRadialMenu();
		}

		/// <summary>
		/// Verify width size
		/// </summary>
		private void TbWidthValueChanged(object sender, EventArgs e)
		{
			this.VerifySize();
		}

		/// <summary>
		/// Verify height size
		/// </summary>
		private void TbHeightValueChanged(object sender, EventArgs e)
		{
			this.VerifySize();
		}

		/// <summary>
		/// Refresh menu when outer ring thickness changed
		/// </summary>
		private void TbOuterRingValueChanged(object sender, EventArgs e)
		{
			this.ultraRadialMenu1.MenuSettings.OuterRingThickness = this.tbOuterRingThickness.Value;
		}

		/// <summary>
		/// Refresh menu when wedge count changed
		/// </summary>
		private void TbWedgeCountValueChanged(object sender, EventArgs e)
		{
			this.ultraRadialMenu1.MenuSettings.WedgeCount = this.tbWedgeCount.Value;
		}

		/// <summary>
		/// Refresh menu when wedge space changed
		/// </summary>
		private void TbWedgeSpaceValueChanged(object sender, EventArgs e)
		{
			this.ultraRadialMenu1.MenuSettings.WedgeSpacingInDegrees = this.tbWedgeSpace.Value;
		}

		/// <summary>
		/// Refresh menu when rotation in percentage changed
		/// </summary>
		private void TbRotationPercentageValueChanged(object sender, EventArgs e)
		{
			// Maps the slider's -300..300 range to -3.0..3.0 of a wedge. The default of -50 gives
			// -0.5.
			float value = this.tbRotationInPercentage.Value / 100f;

			this.ultraRadialMenu1.MenuSettings.RotationAsPercentageOfWedge = value;
		}

		/// <summary>
		/// Refresh menu when rotation in degrees changed
		/// </summary>
		private void TbRotationDegreeValueChanged(object sender, EventArgs e)
		{
			this.ultraRadialMenu1.MenuSettings.RotationInDegrees = this.tbRotationInDegrees.Value;
		}

		/// <summary>
		/// Refresh menu when total range value changed
		/// </summary>
		private void TbRangeTotalValueValueChanged(object sender, EventArgs e)
		{
			this.VerifyRangeToolValue();
		}

		/// <summary>
		/// Method to handle the CollapsedChanged event of SplitterRight
		/// </summary>
		void SplitterRight_CollapsedChanged(object sender, EventArgs e)
		{
			// The designer also attaches OnPanelCenter_Resize to this event, so ShowRadialMenu
			// runs twice per collapse.
			this.ShowRadialMenu();
		}

		/// <summary>
		/// Method to handle the CollapsedChanged event of SplitterTop
		/// </summary>
		void SplitterTop_CollapsedChanged(object sender, EventArgs e)
		{
			this.ShowRadialMenu();
		}

		/// <summary>
		/// Method to handle the SplitterRight SplitterDragCompleted event
		/// </summary>
		void SplitterRight_SplitterDragCompleted(object sender, Infragistics.Win.Misc.SplitterDragCompletedEventArgs e)
		{
			// Dragging the splitter resizes PanelCenter, which moves the corner the menu is placed
			// against.
			this.ShowRadialMenu();
		}

		/// <summary>
		/// Method to handle the SplitterTop SplitterDragCompleted event
		/// </summary>
		void SplitterTop_SplitterDragCompleted(object sender, Infragistics.Win.Misc.SplitterDragCompletedEventArgs e)
		{
			this.ShowRadialMenu();
		}

		/// <summary>
		/// Method to handle the initializating the form
		/// </summary>
		public void InitializeForm()
		{
			this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;
			System.Windows.Forms.FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight, null);
			this.sampleInfo.SampleDescription = RadialMenuProperties.Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
			this.sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
			this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
			this.sampleInfo.SampleTitle = Properties.Resources.CodeViewerTitle;
		}

		/// <summary>
		/// Method to show the radial menu
		/// </summary>
		public void ShowRadialMenu()
		{
			System.Drawing.Point p = this.PanelCenter.Location;
			p.Offset(this.PanelCenter.Width, this.PanelCenter.Height);
			// Puts the menu's top-left corner one menu size up and left from the panel's
			// bottom-right corner, shifted 10 left and 18 down. With a 600x400 panel at (0,0) and
			// a 265x265 menu, the corner is (325, 153).
			p.Offset(-this.ultraRadialMenu1.MenuSettings.Size.Width - 10, -this.ultraRadialMenu1.MenuSettings.Size.Height + 18);
			// The point is converted through the form, so the result follows the form's screen
			// position.
			p = this.PointToScreen(p);

			this.ultraRadialMenu1.Show(this, p);
			// Set after Show so the menu opens already expanded.
			this.ultraRadialMenu1.Expanded = true;			
		}

		/// <summary>
		/// Method to add Color tool
		/// </summary>
		public void AddColorTool()
		{
			RadialMenuTool tool = this.ultraRadialMenu1.CenterTool.Tools.AddOneNoteMxColorTool("Color");
			// If no color tool comes back, no captions are set.
			if (tool == null)
				return;

			tool.Text = Properties.Resources.Tool_Caption_Font;
			// These three children must exist for the indexing below.
			tool.Tools[0].Text = Properties.Resources.Tool_Caption_Fill;
			tool.Tools[1].Text = Properties.Resources.Tool_Caption_Font;
			tool.Tools[2].Text = Properties.Resources.Tool_Caption_Highlight;
			tool.Tools[0].Enabled = false;
		}

		/// <summary>
		/// Method to add numeric gauge tools
		/// </summary>
		public void AddNumericGaugeTool()
		{
			RadialMenuNumericTool fontSize = new RadialMenuNumericTool("FontSize");
			fontSize.Text = Properties.Resources.Tool_Caption_FontSize;
			// VisiblePosition values across tools are fixed slots. The menu's tools use 1, 4 and 7
			// here, and the Bold tool's children use 0, 1 and 7.
			fontSize.VisiblePosition = 7;
			fontSize.ToolSettings.Appearance.Image = Properties.Resources.FontSize;
			this.ultraRadialMenu1.CenterTool.Tools.Add(fontSize);

			//***************************
			// Slider indicator example
			//***************************

			_rangeTool = new RadialMenuNumericGaugeTool();
			// Tickmark 9 is the only one with its label hidden. The 8 and 48 marks match the
			// slider's 8..48 range.
			_rangeTool.Tickmarks.Add(9).ShowLabel = false;
			_rangeTool.Tickmarks.Add(8);
			_rangeTool.Tickmarks.Add(11);
			_rangeTool.Tickmarks.Add(13);
			_rangeTool.Tickmarks.Add(16);
			_rangeTool.Tickmarks.Add(20);
			_rangeTool.Tickmarks.Add(28);
			_rangeTool.Tickmarks.Add(36);
			_rangeTool.Tickmarks.Add(48);

			fontSize.Tools.Add(_rangeTool);
			// This must run after _rangeTool is assigned, so the gauge starts at the slider's
			// current value.
			VerifyRangeToolValue();
		}

		/// <summary>
		/// Method to add font tools
		/// </summary>
		public void AddFontTool()
		{
			RadialMenuTool bold = new RadialMenuTool("Bold");
			bold.Text = Properties.Resources.Tool_Caption_Bold;
			bold.ToolSettings.Appearance.Image = Properties.Resources.Bold;
			// Applies to the three style tools added below.
			bold.ChildToolCheckBehavior = ChildToolCheckBehavior.SingleChildToolCheck;
			bold.Checkable = true;
			bold.VisiblePosition = 1;
			this.ultraRadialMenu1.CenterTool.Tools.Add(bold);

			RadialMenuTool fontBold = new RadialMenuTool("FontBold");
			fontBold.Text = Properties.Resources.Tool_Caption_Bold;
			fontBold.ToolSettings.Appearance.Image = Properties.Resources.Bold;
			fontBold.VisiblePosition = 0;
			fontBold.Checkable = true;
			bold.Tools.Add(fontBold);

			RadialMenuTool fontUnderline = new RadialMenuTool("FontUnderline");
			fontUnderline.Text = Properties.Resources.Tool_Caption_Underline;
			fontUnderline.ToolSettings.Appearance.Image = Properties.Resources.Underline;
			fontUnderline.VisiblePosition = 7;
			fontUnderline.Checkable = true;
			bold.Tools.Add(fontUnderline);

			RadialMenuTool fontItalic = new RadialMenuTool("FontItalic");
			fontItalic.Text = Properties.Resources.Tool_Caption_Italic;
			fontItalic.ToolSettings.Appearance.Image = Properties.Resources.Italic;
			fontItalic.VisiblePosition = 1;
			fontItalic.Checkable = true;
			bold.Tools.Add(fontItalic);
		}

		/// <summary>
		/// Method to add bullet tool
		/// </summary>
		public void AddBulletTool()
		{
			RadialMenuTool bullet = new RadialMenuTool("List");
			bullet.Text = Properties.Resources.Tool_Caption_List;
			bullet.ToolSettings.Appearance.Image = Properties.Resources.List;
			// Checking one list child unchecks the others.
			bullet.ChildToolCheckBehavior = ChildToolCheckBehavior.RadioCheck;
			bullet.Checkable = true;
			bullet.VisiblePosition = 4;
			this.ultraRadialMenu1.CenterTool.Tools.Add(bullet);
		}

		/// <summary>
		/// Method to apply the menu size
		/// </summary>
		public void VerifySize()
		{
			// Both sliders range 100..500. The menu is placed again because its position depends
			// on its size.
			ultraRadialMenu1.MenuSettings.Size = new System.Drawing.Size(this.tbWidth.Value, this.tbHeight.Value);
			this.ShowRadialMenu();
		}

		/// <summary>
		/// Verify Range Total value
		/// </summary>
		private void VerifyRangeToolValue()
		{
			// _rangeTool is created only in AddNumericGaugeTool, so this needs that method to have
			// run first.
			_rangeTool.Value = this.tbRangeTotalValue.Value;
		}

	}
}
