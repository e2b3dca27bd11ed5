/*
 * Builds a window that hosts a MenuControl and lets the user change its touch settings while it
 * runs. The constructor runs the designer layout first, then creates the MenuControl and docks it
 * to fill the center panel. The Load handler fills the caption, splitter images and sample-info
 * text from resources, and only then subscribes to the two option sets. Each option-set handler
 * reads the DataValue of the checked item and writes it to the MenuControl. The toolbar set maps
 * to a three-state DefaultableBoolean, and the form set maps to a bool.
 */
#region Using directives

using System;
using System.Collections.Generic;
using System.Windows.Forms;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Shared;
using Infragistics.Win;
using Infragistics.Win.UltraWinForm;
using Infragistics.Win.UltraWinTree;

#endregion Using directives

namespace TouchEnabledToolbarsManager
{
    /// <summary>
    /// The form owns every control it creates. All of them except _menuControl are built in
    /// InitializeComponent. _menuControl is built in the constructor and is the only object that
    /// the option-set handlers change.
    /// </summary>
    public class SampleForm : System.Windows.Forms.Form
    {
	// Fields
	private readonly MenuControl _menuControl;
        // Initialization, Disposal
	public SampleForm()
	{
	    // This call is required by the Windows Form Designer.
	    this.InitializeComponent();

	    // This must come after InitializeComponent, because PanelCenterFront does not exist before
	    // that call. Fill docking makes the menu take the whole client area of that panel,
	    // whatever size the center panel gets from its resources.
	    _menuControl = new MenuControl() {Dock = DockStyle.Fill};
	    //add menu to the window
	    this.PanelCenterFront.ClientArea.Controls.Add(_menuControl);
	    // Work that needs resource strings and the splitters is put off until Load, so the
	    // constructor only builds the control tree.
	    this.Load += new EventHandler(Form1Load);
	}

	/// <summary>
	/// Handles Load event of SampleForm
	/// </summary>
	/// <param name="sender">event source</param>
	/// <param name="e">event arguments</param>
	private void Form1Load(object sender, EventArgs e)
	{

	    // Initialze the Form.
	    this.InitializeForm();

	    // The handlers are attached only after the designer code has set CheckedIndex to 0. That
	    // first selection therefore never reaches the MenuControl, which keeps its own settings
	    // until the user picks another item.
	    this.optTouchOnToolbars.ValueChanged += new EventHandler(optTouchOnToolbars_ValueChanged);
	    this.optTouchOnForm.ValueChanged += new EventHandler(optTouchOnForm_ValueChanged);
	}

	/// <summary>
	/// Maps the toolbar option set to TouchOnToolbar, which takes three states. For example,
	/// checking the third item ("Default") sets DefaultableBoolean.Default, while "Enable" and
	/// "Disable" set True and False.
	/// </summary>
	private void optTouchOnToolbars_ValueChanged(object sender, EventArgs e)
	{
	    // The cases match the fixed DataValue of the checked item, not the text that
	    // ApplyResources sets from the form's resources, so changed or translated texts still
	    // match. Any other value falls to the default branch and leaves the setting as it was.
	    switch (this.optTouchOnToolbars.CheckedItem.DataValue as string)
	    {
		case "Enable":
		    // A checked item with a null or non-string DataValue gives null from the as cast, and
		    // null falls to the default branch.
		    _menuControl.TouchOnToolbar = DefaultableBoolean.True;
		    break;
		case "Disable":
		    _menuControl.TouchOnToolbar = DefaultableBoolean.False;
		    break;
		case "Default":
		    _menuControl.TouchOnToolbar = DefaultableBoolean.Default;
		    break;
		default:
		    break;
	    }
	}

	/// <summary>
	/// Maps the form option set to TouchOnForm, which is a plain bool, so this set has only two
	/// items and no "Default" case.
	/// </summary>
	private void optTouchOnForm_ValueChanged(object sender, EventArgs e)
	{
	    // Same rule as the toolbar handler: only the exact values "Enable" and "Disable" change
	    // TouchOnForm, and any other value is ignored.
	    switch (this.optTouchOnForm.CheckedItem.DataValue as string)
	    {
		case "Enable":
		    _menuControl.TouchOnForm = true;
		    break;
		case "Disable":
		    _menuControl.TouchOnForm = false;
		    break;
		default:
		    break;
	    }
	}

	#region InitializeForm
	/// <summary>
	/// Initializes the form (...and is called by the Load event handler).
	/// </summary>
	public void InitializeForm()
	{
	    // The caption goes on the form manager and not on the form's Text. The manager draws this
	    // form's title area, because its Form property is set in InitializeComponent.
	    this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;



	    // Load images for splitters.
	    this.LoadImagesFor(this.SplitterTop, this.SplitterRight);
	    
	    // Sample description
	    this.sampleInfo.SampleDescription = Resources.SamplesBrowser.SamplesBrowser.SampleDescription;

	    // File path of access Code Viewer files.
	    this.sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
	    // Both code-viewer paths come from the project resources, so the shown files can change
	    // without editing this method.
	    this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
	    // This replaces the "Code Sample Viewer" title that InitializeComponent assigns. The
	    // SampleDescription set two lines earlier likewise replaces the designer's text, so what
	    // shows at run time always comes from resources.
	    this.sampleInfo.SampleTitle = Properties.Resources.CodeViewerTitle;
	}
	#endregion InitializeForm

	/// <summary>
	/// Clean up any resources being used.
	/// </summary>
	protected override void Dispose (bool disposing)
	{
	    // The components container holds ultraFormManager1, which was created with the container,
	    // so disposing the container releases the manager. When disposing is false, only the base
	    // class cleans up.
	    if (disposing && (components != null))
	    {
		components.Dispose ();
	    }
	    // Control.Dispose also disposes the child controls, including _menuControl, which was
	    // added to PanelCenterFront's client area.
	    base.Dispose (disposing);
	}

	#region Windows Form Designer generated code

	/// <summary>
	/// Required method for Designer support - do not modify
	/// the contents of this method with the code editor.
	/// </summary>
	private void InitializeComponent ()
	{
	    // The container must exist before ultraFormManager1 is constructed with it below.
	    this.components = new System.ComponentModel.Container ();
	    Infragistics.Win.ValueListItem valueListItem1 = new Infragistics.Win.ValueListItem();
	    Infragistics.Win.ValueListItem valueListItem2 = new Infragistics.Win.ValueListItem();
	    Infragistics.Win.ValueListItem valueListItem4 = new Infragistics.Win.ValueListItem();
	    Infragistics.Win.ValueListItem valueListItem5 = new Infragistics.Win.ValueListItem();
	    Infragistics.Win.ValueListItem valueListItem6 = new Infragistics.Win.ValueListItem();
	    // Reads SampleForm's resource file. Each ApplyResources call below copies the entries
	    // whose keys start with the given name onto that object, for example its text, location or
	    // size.
	    System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(SampleForm));
	    // Registering the manager in components is what lets Dispose release it.
	    this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
	    this._CardView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
	    this._CardView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
	    this._CardView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
	    this._CardView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
	    this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
	    this.PanelCenter = new Infragistics.Win.Misc.UltraPanel();
	    this.PanelCenterFront = new Infragistics.Win.Misc.UltraPanel();
	    this.SplitterRight = new Infragistics.Win.Misc.UltraSplitter();
	    this.PanelRight = new Infragistics.Win.Misc.UltraPanel();
	    this.ultraGroupBox2 = new Infragistics.Win.Misc.UltraGroupBox();
	    this.optTouchOnForm = new Infragistics.Win.UltraWinEditors.UltraOptionSet();
	    this.ultraGroupBox1 = new Infragistics.Win.Misc.UltraGroupBox();
	    this.optTouchOnToolbars = new Infragistics.Win.UltraWinEditors.UltraOptionSet();
	    this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
	    this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
	    this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
	    ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
	    // Layout is suspended on each panel and on its ClientArea before children are added. This
	    // lets the whole tree be built without a relayout after each Add, and the matching
	    // ResumeLayout calls at the end undo it.
	    this.MainPanel.ClientArea.SuspendLayout();
	    this.MainPanel.SuspendLayout();
	    this.PanelCenter.ClientArea.SuspendLayout();
	    this.PanelCenter.SuspendLayout();
	    this.PanelCenterFront.SuspendLayout();
	    this.PanelRight.ClientArea.SuspendLayout();
	    this.PanelRight.SuspendLayout();
	    ((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox2)).BeginInit();
	    this.ultraGroupBox2.SuspendLayout();
	    ((System.ComponentModel.ISupportInitialize)(this.optTouchOnForm)).BeginInit();
	    ((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox1)).BeginInit();
	    this.ultraGroupBox1.SuspendLayout();
	    ((System.ComponentModel.ISupportInitialize)(this.optTouchOnToolbars)).BeginInit();
	    this.PanelTop.ClientArea.SuspendLayout();
	    this.PanelTop.SuspendLayout();
	    // The form itself is suspended last, and its ResumeLayout at the end of the method is the
	    // last call made.
	    this.SuspendLayout();
	    // 
	    // ultraFormManager1
	    // 
	    this.ultraFormManager1.Form = this;
	    // FormStyleSettings tells the manager how to draw the form's frame, with rounded top
	    // corners plus a border.
	    this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedTopCornersWithBorder;
	    // With OS themes off, the manager uses its own drawing rather than the system theme.
	    this.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
	    // 
	    // _CardView_UltraFormManager_Dock_Area_Left
	    // 
	    this._CardView_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
	    this._CardView_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control;
	    this._CardView_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left;
	    this._CardView_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
	    this._CardView_UltraFormManager_Dock_Area_Left.FormManager = this.ultraFormManager1;
	    // InitialResizeAreaExtent is set to 8 on the left, right and bottom dock areas but not on
	    // the top one. The top area keeps whatever its default or resource value is.
	    this._CardView_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8;
	    // The dock areas get their size and position from resources after their docked edge is set
	    // in code.
	    resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Left, "_CardView_UltraFormManager_Dock_Area_Left");
	    this._CardView_UltraFormManager_Dock_Area_Left.Name = "_CardView_UltraFormManager_Dock_Area_Left";
	    // 
	    // _CardView_UltraFormManager_Dock_Area_Right
	    // 
	    this._CardView_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
	    this._CardView_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control;
	    this._CardView_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right;
	    this._CardView_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
	    this._CardView_UltraFormManager_Dock_Area_Right.FormManager = this.ultraFormManager1;
	    this._CardView_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8;
	    resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Right, "_CardView_UltraFormManager_Dock_Area_Right");
	    this._CardView_UltraFormManager_Dock_Area_Right.Name = "_CardView_UltraFormManager_Dock_Area_Right";
	    // 
	    // _CardView_UltraFormManager_Dock_Area_Top
	    // 
	    this._CardView_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
	    this._CardView_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control;
	    this._CardView_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top;
	    this._CardView_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
	    this._CardView_UltraFormManager_Dock_Area_Top.FormManager = this.ultraFormManager1;
	    resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Top, "_CardView_UltraFormManager_Dock_Area_Top");
	    this._CardView_UltraFormManager_Dock_Area_Top.Name = "_CardView_UltraFormManager_Dock_Area_Top";
	    // 
	    // _CardView_UltraFormManager_Dock_Area_Bottom
	    // 
	    this._CardView_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
	    this._CardView_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control;
	    this._CardView_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom;
	    this._CardView_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
	    this._CardView_UltraFormManager_Dock_Area_Bottom.FormManager = this.ultraFormManager1;
	    this._CardView_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8;
	    resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Bottom, "_CardView_UltraFormManager_Dock_Area_Bottom");
	    this._CardView_UltraFormManager_Dock_Area_Bottom.Name = "_CardView_UltraFormManager_Dock_Area_Bottom";
	    // 
	    // MainPanel
	    // 
	    // 
	    // MainPanel.ClientArea
	    // 
	    this.MainPanel.ClientArea.Controls.Add(this.PanelCenter);
	    // The order of Add sets the z-order. For docked children, the controls added later are
	    // laid out first, so PanelTop and SplitterTop claim their edge before PanelRight, and
	    // PanelCenter gets what is left.
	    this.MainPanel.ClientArea.Controls.Add(this.SplitterRight);
	    this.MainPanel.ClientArea.Controls.Add(this.PanelRight);
	    this.MainPanel.ClientArea.Controls.Add(this.SplitterTop);
	    this.MainPanel.ClientArea.Controls.Add(this.PanelTop);
	    resources.ApplyResources(this.MainPanel, "MainPanel");
	    this.MainPanel.Name = "MainPanel";
	    // 
	    // PanelCenter
	    // 
	    this.PanelCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
	    // 
	    // PanelCenter.ClientArea
	    // 
	    this.PanelCenter.ClientArea.Controls.Add(this.PanelCenterFront);
	    resources.ApplyResources(this.PanelCenter, "PanelCenter");
	    this.PanelCenter.Name = "PanelCenter";
	    // 
	    // PanelCenterFront
	    // 
	    resources.ApplyResources(this.PanelCenterFront, "PanelCenterFront");
	    this.PanelCenterFront.Name = "PanelCenterFront";
	    // 
	    // SplitterRight
	    // 
	    this.SplitterRight.BackColor = System.Drawing.SystemColors.Control;
	    resources.ApplyResources(this.SplitterRight, "SplitterRight");
	    this.SplitterRight.Name = "SplitterRight";
	    // RestoreExtent is the size in pixels that the splitter gives back to its adjacent panel
	    // when that panel is expanded again: 250 for the right panel here.
	    this.SplitterRight.RestoreExtent = 250;
	    // 
	    // PanelRight
	    // 
	    this.PanelRight.AutoScroll = true;
	    // AutoScroll lets the user scroll to both option groups when the right panel is made
	    // smaller than its content.
	    this.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
	    // 
	    // PanelRight.ClientArea
	    // 
	    this.PanelRight.ClientArea.Controls.Add(this.ultraGroupBox2);
	    // Both group boxes sit in the right panel. Their placement inside it comes from their
	    // resource entries.
	    this.PanelRight.ClientArea.Controls.Add(this.ultraGroupBox1);
	    resources.ApplyResources(this.PanelRight, "PanelRight");
	    this.PanelRight.Name = "PanelRight";
	    // 
	    // ultraGroupBox2
	    // 
	    resources.ApplyResources(this.ultraGroupBox2, "ultraGroupBox2");
	    this.ultraGroupBox2.Controls.Add(this.optTouchOnForm);
	    this.ultraGroupBox2.Name = "ultraGroupBox2";
	    // 
	    // optTouchOnForm
	    // 
	    this.optTouchOnForm.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
	    // Index 0 points at the first item added below, "Enable", so the form option set starts on
	    // Enable.
	    this.optTouchOnForm.CheckedIndex = 0;
	    // The DataValue strings are the keys that optTouchOnForm_ValueChanged switches on, so
	    // changing one here needs the same change in that handler's cases.
	    valueListItem1.DataValue = "Enable";
	    resources.ApplyResources(valueListItem1, "valueListItem1");
	    valueListItem1.ForceApplyResources = "";
	    valueListItem2.DataValue = "Disable";
	    resources.ApplyResources(valueListItem2, "valueListItem2");
	    valueListItem2.ForceApplyResources = "";
	    this.optTouchOnForm.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem1,
            valueListItem2});
	    // Sets the vertical gap between the option buttons.
	    this.optTouchOnForm.ItemSpacingVertical = 5;
	    resources.ApplyResources(this.optTouchOnForm, "optTouchOnForm");
	    this.optTouchOnForm.Name = "optTouchOnForm";
	    // 
	    // ultraGroupBox1
	    // 
	    resources.ApplyResources(this.ultraGroupBox1, "ultraGroupBox1");
	    this.ultraGroupBox1.Controls.Add(this.optTouchOnToolbars);
	    this.ultraGroupBox1.Name = "ultraGroupBox1";
	    // 
	    // optTouchOnToolbars
	    // 
	    this.optTouchOnToolbars.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
	    // Index 0 is "Enable" here too. The third item, "Default", is the only one that maps to
	    // DefaultableBoolean.Default.
	    this.optTouchOnToolbars.CheckedIndex = 0;
	    // The three DataValues must match the case labels in optTouchOnToolbars_ValueChanged. Any
	    // other value would be ignored by that handler.
	    valueListItem4.DataValue = "Enable";
	    resources.ApplyResources(valueListItem4, "valueListItem4");
	    valueListItem4.ForceApplyResources = "";
	    valueListItem5.DataValue = "Disable";
	    resources.ApplyResources(valueListItem5, "valueListItem5");
	    valueListItem5.ForceApplyResources = "";
	    valueListItem6.DataValue = "Default";
	    resources.ApplyResources(valueListItem6, "valueListItem6");
	    valueListItem6.ForceApplyResources = "";
	    this.optTouchOnToolbars.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem4,
            valueListItem5,
            valueListItem6});
	    this.optTouchOnToolbars.ItemSpacingVertical = 5;
	    resources.ApplyResources(this.optTouchOnToolbars, "optTouchOnToolbars");
	    this.optTouchOnToolbars.Name = "optTouchOnToolbars";
	    // 
	    // SplitterTop
	    // 
	    this.SplitterTop.BackColor = System.Drawing.SystemColors.Control;
	    resources.ApplyResources(this.SplitterTop, "SplitterTop");
	    this.SplitterTop.Name = "SplitterTop";
	    // The top panel is restored to 100 pixels, smaller than the 250 used for the right panel.
	    this.SplitterTop.RestoreExtent = 100;
	    // 
	    // PanelTop
	    // 
	    this.PanelTop.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
	    // 
	    // PanelTop.ClientArea
	    // 
	    this.PanelTop.ClientArea.Controls.Add(this.sampleInfo);
	    resources.ApplyResources(this.PanelTop, "PanelTop");
	    this.PanelTop.Name = "PanelTop";
	    // The Tag is only stored here, and this class never reads it.
	    this.PanelTop.Tag = "Top";
	    // 
	    // sampleInfo
	    // 
	    this.sampleInfo.BackColor = System.Drawing.Color.Transparent;
	    resources.ApplyResources(this.sampleInfo, "sampleInfo");
	    this.sampleInfo.Name = "sampleInfo";
	    // The code strings start empty. InitializeForm sets file paths for the code viewer rather
	    // than inline code.
	    this.sampleInfo.SampleCodeCSharp = "";
	    this.sampleInfo.SampleCodeVBasic = "";
	    // InitializeForm overwrites this text with the resource description when the form loads.
	    this.sampleInfo.SampleDescription = "TODO: set sample description in code-behind";
	    this.sampleInfo.SampleTitle = "Code Sample Viewer";
	    // 
	    // SampleForm
	    // 
	    resources.ApplyResources(this, "$this");
	    // DPI scaling resizes the form and its children to match the screen's DPI setting.
	    this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
	    // MainPanel is added before the four dock areas. This places it below them in z-order, so
	    // the frame areas take the edges and the main panel gets the rest.
	    this.Controls.Add(this.MainPanel);
	    this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Left);
	    this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Right);
	    this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Top);
	    this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Bottom);
	    // The Name differs from the class name. Only code that looks controls up by name would see
	    // this value.
	    this.Name = "Form1";
	    ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
	    this.MainPanel.ClientArea.ResumeLayout(false);
	    this.MainPanel.ResumeLayout(false);
	    this.PanelCenter.ClientArea.ResumeLayout(false);
	    this.PanelCenter.ResumeLayout(false);
	    this.PanelCenterFront.ResumeLayout(false);
	    this.PanelRight.ClientArea.ResumeLayout(false);
	    this.PanelRight.ResumeLayout(false);
	    ((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox2)).EndInit();
	    this.ultraGroupBox2.ResumeLayout(false);
	    ((System.ComponentModel.ISupportInitialize)(this.optTouchOnForm)).EndInit();
	    ((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox1)).EndInit();
	    this.ultraGroupBox1.ResumeLayout(false);
	    ((System.ComponentModel.ISupportInitialize)(this.optTouchOnToolbars)).EndInit();
	    this.PanelTop.ClientArea.ResumeLayout(false);
	    this.PanelTop.ResumeLayout(false);
	    // Passing false resumes layout without forcing an immediate layout pass. Layout then
	    // happens when the form is first shown and sized.
	    this.ResumeLayout(false);
	    
	}
	#endregion Windows Form Designer generated code

	#region Private Variables
	/// <summary>
	/// Required designer variable.
	/// </summary>
	private System.ComponentModel.IContainer components; 
	// Windows Control Declarations
	private Infragistics.Win.UltraWinForm.UltraFormManager ultraFormManager1;
	/// <summary>
	/// The four dock areas are tied to ultraFormManager1 through their FormManager property, one
	/// for each edge of the drawn frame.
	/// </summary>
	private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Left;
	private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Right;
	private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Top;
	private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Bottom;
	/// <summary>
	/// MainPanel is the single container for the five regions: top info, top splitter, right
	/// options, right splitter and center menu.
	/// </summary>
	private Infragistics.Win.Misc.UltraPanel MainPanel;
	private Infragistics.Win.Misc.UltraSplitter SplitterTop;
	private Infragistics.Win.Misc.UltraPanel PanelTop;
	private Infragistics.Win.Misc.UltraSplitter SplitterRight;
	private Infragistics.Win.Misc.UltraPanel PanelRight;
	private Infragistics.Win.Misc.UltraPanel PanelCenter;
	/// <summary>
	/// The host for _menuControl, nested inside PanelCenter.
	/// </summary>
	private Infragistics.Win.Misc.UltraPanel PanelCenterFront;
	
	#endregion Private Variables
	
    /// <summary>
    /// This group box holds the form-level touch options.
    /// </summary>
    private Infragistics.Win.Misc.UltraGroupBox ultraGroupBox2;
    /// <summary>
    /// Its checked DataValue drives _menuControl.TouchOnForm.
    /// </summary>
    private Infragistics.Win.UltraWinEditors.UltraOptionSet optTouchOnForm;
    private Infragistics.Win.Misc.UltraGroupBox ultraGroupBox1;
    /// <summary>
    /// Its checked DataValue drives _menuControl.TouchOnToolbar.
    /// </summary>
    private Infragistics.Win.UltraWinEditors.UltraOptionSet optTouchOnToolbars;
    /// <summary>
    /// It shows the sample title, description and code-viewer paths that InitializeForm sets from
    /// resources.
    /// </summary>
    private Infragistics.Extension.SampleInfoControl sampleInfo;
    }
}
