using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinRadialMenu;

namespace RadialMenuProperties
{
	public partial class Form1 : Form
	{
		/// <summary>
		/// The first "\.." cancels the executable's file name, so the path climbs three folders
		/// from the exe's folder: C:\S\Sol\Proj\bin\Debug\app.exe gives C:\S\Sol\Images\. A missing
		/// image file makes the Bitmap constructor throw.
		/// </summary>
		private readonly string _imagePath = Application.ExecutablePath + "\\..\\..\\..\\..\\Images\\";
		/// <summary>
		/// Null until AddNumericGaugeTool runs in Load; VerifyRangeToolValue dereferences it, so
		/// the range slider handler must not run before then.
		/// </summary>
		private RadialMenuNumericGaugeTool _rangeTool;
		private const string ImageSuffix = ".png";

		public Form1()
		{
			InitializeComponent();
		}

		#region Events
		private void Form1Load(object sender, EventArgs e)
		{
			// you can change/set the ImageTransparentColor to any color.  We have set the value
			// to Magenta in our sample images.
			ultraRadialMenu1.ImageTransparentColor = Color.Magenta;
			AddColorTool();
			AddNumericGaugeTool();
			AddFontTool();
			AddBulletTool();
			ShowRadialMenu();
		}

		/// <summary>
		/// Moving or resizing the form re-shows the menu so it keeps the same offset from the
		/// form's right edge and top.
		/// </summary>
		private void Form1Resize(object sender, EventArgs e)
		{
			ShowRadialMenu();
		}

		private void Form1Move(object sender, EventArgs e)
		{
			ShowRadialMenu();
		}

		private void TbWidthValueChanged(object sender, EventArgs e)
		{
			VerifySize();
		}

		private void TbHeightValueChanged(object sender, EventArgs e)
		{
			VerifySize();
		}

		private void TbOuterRingValueChanged(object sender, EventArgs e)
		{
			ultraRadialMenu1.MenuSettings.OuterRingThickness = tbOuterRingThickness.Value;
		}

		private void TbWedgeCountValueChanged(object sender, EventArgs e)
		{
			ultraRadialMenu1.MenuSettings.WedgeCount = tbWedgeCount.Value;
		}

		private void TbWedgeSpaceValueChanged(object sender, EventArgs e)
		{
			ultraRadialMenu1.MenuSettings.WedgeSpacingInDegrees = tbWedgeSpace.Value;
		}

		private void TbRotationPercentageValueChanged(object sender, EventArgs e)
		{
			// Float division maps the slider's -300..300 to -3.0..3.0 wedges; the default -50
			// gives -0.5, where integer division would give 0.
			float newValue = tbRotationInPercentage.Value/100.0f;
			ultraRadialMenu1.MenuSettings.RotationAsPercentageOfWedge = newValue;
		}

		private void TbRotationDegreeValueChanged(object sender, EventArgs e)
		{
			ultraRadialMenu1.MenuSettings.RotationInDegrees = tbRotationInDegrees.Value;
		}

		private void TbRangeTotalValueValueChanged(object sender, EventArgs e)
		{
			VerifyRangeToolValue();
		}
		#endregion // Events

		#region Methods

		public void AddColorTool()
		{
			// Creates a radial menu tool that replicated the buttons in OneNote's Color menu
			var colorTool = ultraRadialMenu1.CenterTool.Tools.AddOneNoteMxColorTool("Color");
			// verify that the result was not null
			if (colorTool == null)
				return;
			// set the caption of the color tool
			colorTool.Text = Properties.Resources.Tool_Caption_Font;
			// change the text of the innner tools
			colorTool.Tools[0].Text = Properties.Resources.Tool_Caption_Fill;
			// Indexes 0 to 2 assume the color tool comes back with at least three child tools.
			colorTool.Tools[1].Text = Properties.Resources.Tool_Caption_Font;
			colorTool.Tools[2].Text = Properties.Resources.Tool_Caption_Highlight;
			// turn off the first tool by default
			colorTool.Tools[0].Enabled = false;
		}

		public void AddNumericGaugeTool()
		{ // Creates a radial menu tools that represents Font Size
			var formatTool = new RadialMenuNumericTool("FontSize");

			// We set the caption text using the .Text property.
			// We set the position of the tool by its wedge index.
			// We also set the image using an Image from a file
			formatTool.Text = Properties.Resources.Tool_Caption_FontSize;
			// VisiblePosition is a wedge index; the other tools here take 1 and 4.
			formatTool.VisiblePosition = 7;
			formatTool.ToolSettings.Appearance.Image = new Bitmap(_imagePath + "Font_Size" + ImageSuffix);
			ultraRadialMenu1.CenterTool.Tools.Add(formatTool);

			// add childtool
			// Add a NumericGauge tool to the child tools of the Font Size tool
			_rangeTool = new RadialMenuNumericGaugeTool();
			// Add the tickmarks to the NumericGauge tool
			_rangeTool.Tickmarks.Add(9).ShowLabel = false;
			// 8 and 48 match the range slider's MinValue and MaxValue, so every slider value lies
			// within the ticked span. Only 9 hides its label.
			_rangeTool.Tickmarks.Add(8);
			_rangeTool.Tickmarks.Add(11);
			_rangeTool.Tickmarks.Add(13);
			_rangeTool.Tickmarks.Add(16);
			_rangeTool.Tickmarks.Add(20);
			_rangeTool.Tickmarks.Add(28);
			_rangeTool.Tickmarks.Add(36);
			_rangeTool.Tickmarks.Add(48);
			formatTool.Tools.Add(_rangeTool);

			// The slider's designer value is set before its handler is attached, so this call is
			// what first copies it (12) to the gauge.
			VerifyRangeToolValue();
		}

		public void AddFontTool()
		{
			// Creates a radial menu tools that represents Font Bold
			var fontTool2 = new RadialMenuTool("Bold");
			fontTool2.Text = Properties.Resources.Tool_Caption_Bold;
			// Lets bold, italic and underline be checked at the same time; the list tool allows
			// only one checked child.
			fontTool2.ChildToolCheckBehavior = ChildToolCheckBehavior.AllowSelectMultiple;
			fontTool2.Checkable = true;
			fontTool2.ToolSettings.Appearance.Image = new Bitmap(_imagePath + "Bold" + ImageSuffix);

			fontTool2.VisiblePosition = 1;
			ultraRadialMenu1.CenterTool.Tools.Add(fontTool2);

			// Add a tool to the child tools of the Bold Tool
			var fontBoldTool = new RadialMenuTool("FontBold");
			fontBoldTool.Text = Properties.Resources.Tool_Caption_Bold;
			fontBoldTool.ToolSettings.Appearance.Image = new Bitmap(_imagePath + "Bold" + ImageSuffix);
			fontBoldTool.VisiblePosition = 0;
			fontBoldTool.Checkable = true;
			fontTool2.Tools.Add(fontBoldTool);

			// Add a tool to the child tools of the Bold Tool
			var fontUnderlineTool = new RadialMenuTool("FontUnderline");
			fontUnderlineTool.Text = Properties.Resources.Tool_Caption_Underline;
			fontUnderlineTool.ToolSettings.Appearance.Image = new Bitmap(_imagePath + "Underline" + ImageSuffix);
			fontUnderlineTool.VisiblePosition = 7;
			fontUnderlineTool.Checkable = true;
			fontTool2.Tools.Add(fontUnderlineTool);

			// Add a tool to the child tools of the Bold Tool
			var fontItalicTool = new RadialMenuTool("FontItalic");
			fontItalicTool.Text = Properties.Resources.Tool_Caption_Italic;
			fontItalicTool.ToolSettings.Appearance.Image = new Bitmap(_imagePath + "Italic" + ImageSuffix);
			fontItalicTool.VisiblePosition = 1;
			fontItalicTool.Checkable = true;
			fontTool2.Tools.Add(fontItalicTool);
		}

		public void AddBulletTool()
		{
			// Creates a radial menu tool that represents list type
			var listTool = new RadialMenuTool("List");
			listTool.Text = Properties.Resources.Tool_Caption_List;
			listTool.ToolSettings.Appearance.Image = new Bitmap(_imagePath + "List" + ImageSuffix);

			listTool.ChildToolCheckBehavior = ChildToolCheckBehavior.AllowSelectOne;
			listTool.Checkable = true;
			listTool.VisiblePosition = 4;
			ultraRadialMenu1.CenterTool.Tools.Add(listTool);
		}

		public void ShowRadialMenu()
		{
			// show
			ultraRadialMenu1.Show(this, new Point(Bounds.Right - 518, Bounds.Top + 110));
			ultraRadialMenu1.Expanded = true;
		}

		public void VerifySize()
		{
			// We set the width and height of the radial menu
			ultraRadialMenu1.MenuSettings.Size = new Size(tbWidth.Value, tbHeight.Value);
			ShowRadialMenu();
		}

		private void VerifyRangeToolValue()
		{
			_rangeTool.Value = tbRangeTotalValue.Value;
		}
		#endregion // Methods
	}
}
