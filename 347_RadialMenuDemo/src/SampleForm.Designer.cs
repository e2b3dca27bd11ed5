namespace RadialMenuDemo
{
    using System.ComponentModel;
    using System.Drawing;
    using System.Reflection;
    using System.Windows.Forms;

    using Infragistics.Win;
    using Infragistics.Win.Misc;
    using Infragistics.Win.UltraWinRadialMenu;
    using Infragistics.Win.UltraWinTabControl;

    /// <summary>
    /// Form is used to demonstrate the Radial Menu control
    /// </summary>
    public partial class SampleForm : global::System.Windows.Forms.Form
    {
        #region Fields (27)

        private static readonly Assembly EmbeddedImagesAssembly = Assembly.GetExecutingAssembly();

        private RichTextBox _richTextEditor;
        /// <summary>
        /// Resource names are resolved through GetImage. The center-button handlers return early
        /// when either name is null, so clearing one turns off the icon swap.
        /// </summary>
        private string _centerIcon01 = "CenterIcon_01.png";
        private string _centerIconText = "CenterIcon_Text.png";
        /// <summary>
        /// One set of style bits serves all pages. Each Apply*Text method sets or clears one bit
        /// and rebuilds the selection font from the whole set.
        /// </summary>
        private FontStyle _toolsFontStyle;
        /// <summary>
        /// This is a snapshot taken by CurrentFontState and pushed to the menu's Bold, Underline
        /// and Italic checks by ReevaluateFontTools.
        /// </summary>
        private bool _boldIsChecked;
        private bool _underlineIsChecked;
        private bool _italicIsChecked;
        private System.ComponentModel.IContainer components;
        private Infragistics.Win.UltraWinForm.UltraFormManager ultraFormManager1;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Left;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Right;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Top;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Bottom;
        private Infragistics.Win.Misc.UltraPanel MainPanel;
        private Infragistics.Win.Misc.UltraSplitter SplitterTop;
        private Infragistics.Win.Misc.UltraPanel PanelTop;
        private Infragistics.Win.Misc.UltraSplitter SplitterRight;
        private Infragistics.Win.Misc.UltraPanel PanelRight;
        private Infragistics.Win.Misc.UltraPanel PanelCenter;
        private Infragistics.Win.UltraWinTabControl.UltraTabControl ultraTabControl1;
        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage1;
        private Infragistics.Win.Misc.UltraButton btnReset;
        private Infragistics.Win.Misc.UltraButton btnAddPage;
        private Infragistics.Win.Touch.UltraTouchProvider ultraTouchProvider1;
        private Infragistics.Win.UltraWinRadialMenu.UltraRadialMenu ultraRadialMenu1;
        private Infragistics.Extension.SampleInfoControl sampleInfo;

        #endregion Fields

        #region Methods (2)

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            // Only components registered in the container are released here, and base.Dispose runs
            // in either case.
            if (disposing && (this.components != null))
            {
                this.components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code
        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool1 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool();
            Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool2 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Color");
            Infragistics.Win.UltraWinRadialMenu.RadialMenuColorTool radialMenuColorTool1 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorTool("Fill Color", System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(235)))), ((int)(((byte)(156))))));
            Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool radialMenuColorWellTool1 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(235)))), ((int)(((byte)(156))))));
            Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool radialMenuColorWellTool2 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(235)))), ((int)(((byte)(156))))));
            Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool radialMenuColorWellTool3 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(((int)(((byte)(246)))), ((int)(((byte)(162)))), ((int)(((byte)(164))))));
            Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool radialMenuColorWellTool4 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(((int)(((byte)(198)))), ((int)(((byte)(239)))), ((int)(((byte)(206))))));
            Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool radialMenuColorWellTool5 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(((int)(((byte)(197)))), ((int)(((byte)(247)))), ((int)(((byte)(255))))));
            Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool radialMenuColorWellTool6 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.White);
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinRadialMenu.RadialMenuColorTool radialMenuColorTool2 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorTool("Font Color", System.Drawing.Color.Black);
            Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool radialMenuColorWellTool7 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(((int)(((byte)(246)))), ((int)(((byte)(144)))), ((int)(((byte)(30))))));
            Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool radialMenuColorWellTool8 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(0)))), ((int)(((byte)(0))))));
            Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool radialMenuColorWellTool9 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Green);
            Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool radialMenuColorWellTool10 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(32)))), ((int)(((byte)(96))))));
            Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool radialMenuColorWellTool11 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Black);
            Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool radialMenuColorWellTool12 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Black);
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinRadialMenu.RadialMenuColorTool radialMenuColorTool3 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorTool("Highlight Color", System.Drawing.Color.Yellow);
            Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool radialMenuColorWellTool13 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Yellow);
            Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool radialMenuColorWellTool14 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Yellow);
            Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool radialMenuColorWellTool15 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Red);
            Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool radialMenuColorWellTool16 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Lime);
            Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool radialMenuColorWellTool17 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Aqua);
            Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool radialMenuColorWellTool18 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.White);
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinRadialMenu.RadialMenuFontListTool radialMenuFontListTool1 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuFontListTool("Font Type");
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool3 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Bold");
            Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool4 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Bold");
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool5 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Underline");
            Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool6 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Italic");
            Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool7 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Bullet");
            Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool8 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Parent Center");
            Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool9 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Align Left");
            Infragistics.Win.Appearance appearance10 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool10 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Center");
            Infragistics.Win.Appearance appearance11 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool11 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Align Right");
            Infragistics.Win.Appearance appearance12 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool12 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Indent");
            Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool13 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Indent More");
            Infragistics.Win.Appearance appearance13 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool14 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Indent Less");
            Infragistics.Win.Appearance appearance14 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance15 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance16 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool15 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Undo");
            Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool16 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Undo");
            Infragistics.Win.Appearance appearance17 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool17 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Redo");
            Infragistics.Win.Appearance appearance18 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance19 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool18 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Copy");
            Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool19 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Cut");
            Infragistics.Win.Appearance appearance20 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool20 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Copy");
            Infragistics.Win.Appearance appearance21 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool21 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Paste");
            Infragistics.Win.Appearance appearance22 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance23 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinRadialMenu.RadialMenuNumericTool radialMenuNumericTool1 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuNumericTool("Font Size");
            Infragistics.Win.UltraWinRadialMenu.RadialMenuNumericGaugeTool radialMenuNumericGaugeTool1 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuNumericGaugeTool();
            Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark numericGaugeToolTickmark1 = new Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(9);
            Infragistics.Win.Appearance appearance24 = new Infragistics.Win.Appearance();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(SampleForm));
            this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
            this._CardView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
            this.PanelCenter = new Infragistics.Win.Misc.UltraPanel();
            this.ultraTabControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            this.ultraTabSharedControlsPage1 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.SplitterRight = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelRight = new Infragistics.Win.Misc.UltraPanel();
            this.btnReset = new Infragistics.Win.Misc.UltraButton();
            this.btnAddPage = new Infragistics.Win.Misc.UltraButton();
            this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
            this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
            this.ultraTouchProvider1 = new Infragistics.Win.Touch.UltraTouchProvider(this.components);
            this.ultraRadialMenu1 = new Infragistics.Win.UltraWinRadialMenu.UltraRadialMenu(this.components);
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
            this.MainPanel.ClientArea.SuspendLayout();
            this.MainPanel.SuspendLayout();
            this.PanelCenter.ClientArea.SuspendLayout();
            this.PanelCenter.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).BeginInit();
            this.ultraTabControl1.SuspendLayout();
            this.PanelRight.ClientArea.SuspendLayout();
            this.PanelRight.SuspendLayout();
            this.PanelTop.ClientArea.SuspendLayout();
            this.PanelTop.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraRadialMenu1)).BeginInit();
            this.SuspendLayout();
            // 
            // ultraFormManager1
            // 
            this.ultraFormManager1.Form = this;
            this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedBorder;
            this.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            // 
            // _CardView_UltraFormManager_Dock_Area_Left
            // 
            this._CardView_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CardView_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control;
            this._CardView_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left;
            this._CardView_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CardView_UltraFormManager_Dock_Area_Left.FormManager = this.ultraFormManager1;
            this._CardView_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8;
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
            this.PanelCenter.ClientArea.Controls.Add(this.ultraTabControl1);
            resources.ApplyResources(this.PanelCenter, "PanelCenter");
            this.PanelCenter.Name = "PanelCenter";
            // 
            // ultraTabControl1
            // 
            this.ultraTabControl1.Controls.Add(this.ultraTabSharedControlsPage1);
            resources.ApplyResources(this.ultraTabControl1, "ultraTabControl1");
            this.ultraTabControl1.Name = "ultraTabControl1";
            this.ultraTabControl1.SharedControlsPage = this.ultraTabSharedControlsPage1;
            // 
            // ultraTabSharedControlsPage1
            // 
            resources.ApplyResources(this.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1");
            this.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1";
            // 
            // SplitterRight
            // 
            this.SplitterRight.BackColor = System.Drawing.SystemColors.Control;
            resources.ApplyResources(this.SplitterRight, "SplitterRight");
            this.SplitterRight.Name = "SplitterRight";
            this.SplitterRight.RestoreExtent = 250;
            this.SplitterRight.CollapsedChanged += new System.EventHandler(this.SplitterRight_CollapsedChanged);
            this.SplitterRight.SplitterDragCompleted += new Infragistics.Win.Misc.SplitterDragCompletedEventHandler(this.SplitterRight_SplitterDragCompleted);
            // 
            // PanelRight
            // 
            this.PanelRight.AutoScroll = true;
            this.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            // 
            // PanelRight.ClientArea
            // 
            this.PanelRight.ClientArea.Controls.Add(this.btnReset);
            this.PanelRight.ClientArea.Controls.Add(this.btnAddPage);
            resources.ApplyResources(this.PanelRight, "PanelRight");
            this.PanelRight.Name = "PanelRight";
            // 
            // btnReset
            // 
            resources.ApplyResources(this.btnReset, "btnReset");
            this.btnReset.Name = "btnReset";
            this.btnReset.ShowFocusRect = false;
            // 
            // btnAddPage
            // 
            resources.ApplyResources(this.btnAddPage, "btnAddPage");
            this.btnAddPage.Name = "btnAddPage";
            this.btnAddPage.ShowFocusRect = false;
            // 
            // SplitterTop
            // 
            this.SplitterTop.BackColor = System.Drawing.SystemColors.Control;
            resources.ApplyResources(this.SplitterTop, "SplitterTop");
            this.SplitterTop.Name = "SplitterTop";
            this.SplitterTop.RestoreExtent = 100;
            this.SplitterTop.CollapsedChanged += new System.EventHandler(this.SplitterTop_CollapsedChanged);
            this.SplitterTop.SplitterDragCompleted += new Infragistics.Win.Misc.SplitterDragCompletedEventHandler(this.SplitterTop_SplitterDragCompleted);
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
            this.PanelTop.Tag = "Top";
            // 
            // sampleInfo
            // 
            this.sampleInfo.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.sampleInfo, "sampleInfo");
            this.sampleInfo.Name = "sampleInfo";
            this.sampleInfo.SampleCodeCSharp = "";
            this.sampleInfo.SampleCodeVBasic = "";
            this.sampleInfo.SampleDescription = "TODO: set sample description in code-behind";
            this.sampleInfo.SampleTitle = "Code Sample Viewer";
            // 
            // ultraTouchProvider1
            // 
            this.ultraTouchProvider1.ContainingControl = this;
            // 
            // ultraRadialMenu1
            // 
            radialMenuTool2.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.None;
            radialMenuTool2.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentToolToGo;
            radialMenuTool2.Key = "Color";
            radialMenuTool2.LastToggledChildToolIndex = 1;
            radialMenuTool2.Text = "Font";
            radialMenuColorTool1.Checkable = true;
            radialMenuColorTool1.ChildToolDisplayStyle = Infragistics.Win.UltraWinRadialMenu.ChildToolDisplayStyle.ColorWell;
            radialMenuColorTool1.Color = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(235)))), ((int)(((byte)(156)))));
            radialMenuColorTool1.Enabled = false;
            radialMenuColorTool1.Key = "Fill Color";
            radialMenuColorTool1.LastToggledChildToolIndex = 0;
            radialMenuColorTool1.Text = "Fill";
            radialMenuColorWellTool1.Checked = true;
            radialMenuColorWellTool1.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.RadioButton;
            radialMenuColorWellTool1.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentToolToGo;
            radialMenuColorWellTool1.Color = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(235)))), ((int)(((byte)(156)))));
            radialMenuColorWellTool1.LastToggledChildToolIndex = 0;
            radialMenuColorWellTool2.Checked = true;
            radialMenuColorWellTool2.Color = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(235)))), ((int)(((byte)(156)))));
            radialMenuColorWellTool1.Tools.Add(radialMenuColorWellTool2);
            radialMenuColorWellTool1.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Yellow));
            radialMenuColorWellTool1.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(172, 77, 37)));
            radialMenuColorWellTool1.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(209, 98, 39)));
            radialMenuColorWellTool1.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(235, 124, 35)));
            radialMenuColorWellTool1.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(246, 144, 30)));
            radialMenuColorWellTool1.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(255, 192, 0)));
            radialMenuColorWellTool1.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(255, 213, 95)));
            radialMenuColorWellTool3.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.RadioButton;
            radialMenuColorWellTool3.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentToolToGo;
            radialMenuColorWellTool3.Color = System.Drawing.Color.FromArgb(((int)(((byte)(246)))), ((int)(((byte)(162)))), ((int)(((byte)(164)))));
            radialMenuColorWellTool3.LastToggledChildToolIndex = 0;
            radialMenuColorWellTool3.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(246, 162, 164)));
            radialMenuColorWellTool3.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(255, 198, 205)));
            radialMenuColorWellTool3.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(232, 21, 141)));
            radialMenuColorWellTool3.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Fuchsia));
            radialMenuColorWellTool3.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(99, 3, 49)));
            radialMenuColorWellTool3.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Maroon));
            radialMenuColorWellTool3.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(192, 0, 0)));
            radialMenuColorWellTool3.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Red));
            radialMenuColorWellTool4.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.RadioButton;
            radialMenuColorWellTool4.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentToolToGo;
            radialMenuColorWellTool4.Color = System.Drawing.Color.FromArgb(((int)(((byte)(198)))), ((int)(((byte)(239)))), ((int)(((byte)(206)))));
            radialMenuColorWellTool4.LastToggledChildToolIndex = 0;
            radialMenuColorWellTool4.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(198, 239, 206)));
            radialMenuColorWellTool4.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Lime));
            radialMenuColorWellTool4.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(29, 66, 30)));
            radialMenuColorWellTool4.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(29, 90, 45)));
            radialMenuColorWellTool4.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(29, 90, 45)));
            radialMenuColorWellTool4.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Green));
            radialMenuColorWellTool4.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 176, 80)));
            radialMenuColorWellTool4.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(146, 208, 80)));
            radialMenuColorWellTool5.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.RadioButton;
            radialMenuColorWellTool5.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentToolToGo;
            radialMenuColorWellTool5.Color = System.Drawing.Color.FromArgb(((int)(((byte)(197)))), ((int)(((byte)(247)))), ((int)(((byte)(255)))));
            radialMenuColorWellTool5.LastToggledChildToolIndex = 0;
            radialMenuColorWellTool5.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(197, 247, 255)));
            radialMenuColorWellTool5.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(112, 48, 160)));
            radialMenuColorWellTool5.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Purple));
            radialMenuColorWellTool5.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 32, 96)));
            radialMenuColorWellTool5.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Blue));
            radialMenuColorWellTool5.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 112, 192)));
            radialMenuColorWellTool5.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 176, 240)));
            radialMenuColorWellTool5.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Aqua));
            radialMenuColorWellTool6.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.RadioButton;
            radialMenuColorWellTool6.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentToolToGo;
            radialMenuColorWellTool6.Color = System.Drawing.Color.White;
            radialMenuColorWellTool6.LastToggledChildToolIndex = 0;
            radialMenuColorWellTool6.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.White));
            radialMenuColorWellTool6.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Black));
            radialMenuColorWellTool6.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(50, 50, 50)));
            radialMenuColorWellTool6.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(100, 100, 100)));
            radialMenuColorWellTool6.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(150, 150, 150)));
            radialMenuColorWellTool6.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(185, 185, 185)));
            radialMenuColorWellTool6.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(215, 215, 215)));
            radialMenuColorWellTool6.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(240, 240, 240)));
            radialMenuColorTool1.Tools.Add(radialMenuColorWellTool1);
            radialMenuColorTool1.Tools.Add(radialMenuColorWellTool3);
            radialMenuColorTool1.Tools.Add(radialMenuColorWellTool4);
            radialMenuColorTool1.Tools.Add(radialMenuColorWellTool5);
            radialMenuColorTool1.Tools.Add(radialMenuColorWellTool6);
            appearance1.Image = ((object)(resources.GetObject("appearance1.Image")));
            radialMenuColorTool1.ToolSettings.Appearance = appearance1;
            radialMenuColorTool1.ToolSettings.ColorToolReplaceableColor = System.Drawing.Color.Yellow;
            radialMenuColorTool2.Checkable = true;
            radialMenuColorTool2.Checked = true;
            radialMenuColorTool2.ChildToolDisplayStyle = Infragistics.Win.UltraWinRadialMenu.ChildToolDisplayStyle.ColorWell;
            radialMenuColorTool2.Color = System.Drawing.Color.Black;
            radialMenuColorTool2.Key = "Font Color";
            radialMenuColorTool2.LastToggledChildToolIndex = 4;
            radialMenuColorTool2.Text = "Font";
            radialMenuColorWellTool7.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.RadioButton;
            radialMenuColorWellTool7.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentToolToGo;
            radialMenuColorWellTool7.Color = System.Drawing.Color.FromArgb(((int)(((byte)(246)))), ((int)(((byte)(144)))), ((int)(((byte)(30)))));
            radialMenuColorWellTool7.LastToggledChildToolIndex = 0;
            radialMenuColorWellTool7.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(246, 144, 30)));
            radialMenuColorWellTool7.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(255, 192, 0)));
            radialMenuColorWellTool7.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(255, 213, 95)));
            radialMenuColorWellTool7.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(255, 235, 156)));
            radialMenuColorWellTool7.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Yellow));
            radialMenuColorWellTool7.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(172, 77, 37)));
            radialMenuColorWellTool7.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(209, 98, 39)));
            radialMenuColorWellTool7.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(235, 124, 35)));
            radialMenuColorWellTool8.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.RadioButton;
            radialMenuColorWellTool8.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentToolToGo;
            radialMenuColorWellTool8.Color = System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(0)))), ((int)(((byte)(0)))));
            radialMenuColorWellTool8.LastToggledChildToolIndex = 0;
            radialMenuColorWellTool8.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(192, 0, 0)));
            radialMenuColorWellTool8.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Red));
            radialMenuColorWellTool8.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(246, 162, 164)));
            radialMenuColorWellTool8.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(255, 199, 206)));
            radialMenuColorWellTool8.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(232, 21, 141)));
            radialMenuColorWellTool8.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Fuchsia));
            radialMenuColorWellTool8.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(99, 3, 49)));
            radialMenuColorWellTool8.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Maroon));
            radialMenuColorWellTool9.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.RadioButton;
            radialMenuColorWellTool9.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentToolToGo;
            radialMenuColorWellTool9.Color = System.Drawing.Color.Green;
            radialMenuColorWellTool9.LastToggledChildToolIndex = 0;
            radialMenuColorWellTool9.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Green));
            radialMenuColorWellTool9.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 176, 80)));
            radialMenuColorWellTool9.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(146, 208, 80)));
            radialMenuColorWellTool9.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(198, 239, 206)));
            radialMenuColorWellTool9.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Lime));
            radialMenuColorWellTool9.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(29, 66, 30)));
            radialMenuColorWellTool9.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(29, 90, 45)));
            radialMenuColorWellTool9.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(29, 90, 45)));
            radialMenuColorWellTool10.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.RadioButton;
            radialMenuColorWellTool10.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentToolToGo;
            radialMenuColorWellTool10.Color = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(32)))), ((int)(((byte)(96)))));
            radialMenuColorWellTool10.LastToggledChildToolIndex = 0;
            radialMenuColorWellTool10.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 32, 96)));
            radialMenuColorWellTool10.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Blue));
            radialMenuColorWellTool10.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 112, 192)));
            radialMenuColorWellTool10.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 176, 240)));
            radialMenuColorWellTool10.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Aqua));
            radialMenuColorWellTool10.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(197, 247, 255)));
            radialMenuColorWellTool10.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(112, 48, 160)));
            radialMenuColorWellTool10.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Purple));
            radialMenuColorWellTool11.Checked = true;
            radialMenuColorWellTool11.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.RadioButton;
            radialMenuColorWellTool11.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentToolToGo;
            radialMenuColorWellTool11.Color = System.Drawing.Color.Black;
            radialMenuColorWellTool11.LastToggledChildToolIndex = 0;
            radialMenuColorWellTool12.Checked = true;
            radialMenuColorWellTool12.Color = System.Drawing.Color.Black;
            radialMenuColorWellTool11.Tools.Add(radialMenuColorWellTool12);
            radialMenuColorWellTool11.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(50, 50, 50)));
            radialMenuColorWellTool11.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(100, 100, 100)));
            radialMenuColorWellTool11.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(150, 150, 150)));
            radialMenuColorWellTool11.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(185, 185, 185)));
            radialMenuColorWellTool11.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(215, 215, 215)));
            radialMenuColorWellTool11.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(240, 240, 240)));
            radialMenuColorWellTool11.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.White));
            radialMenuColorTool2.Tools.Add(radialMenuColorWellTool7);
            radialMenuColorTool2.Tools.Add(radialMenuColorWellTool8);
            radialMenuColorTool2.Tools.Add(radialMenuColorWellTool9);
            radialMenuColorTool2.Tools.Add(radialMenuColorWellTool10);
            radialMenuColorTool2.Tools.Add(radialMenuColorWellTool11);
            appearance2.Image = ((object)(resources.GetObject("appearance2.Image")));
            radialMenuColorTool2.ToolSettings.Appearance = appearance2;
            radialMenuColorTool2.ToolSettings.ColorToolReplaceableColor = System.Drawing.Color.Yellow;
            radialMenuColorTool3.Checkable = true;
            radialMenuColorTool3.ChildToolDisplayStyle = Infragistics.Win.UltraWinRadialMenu.ChildToolDisplayStyle.ColorWell;
            radialMenuColorTool3.Color = System.Drawing.Color.Yellow;
            radialMenuColorTool3.Key = "Highlight Color";
            radialMenuColorTool3.LastToggledChildToolIndex = 0;
            radialMenuColorTool3.Text = "Highlight";
            radialMenuColorWellTool13.Checked = true;
            radialMenuColorWellTool13.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.RadioButton;
            radialMenuColorWellTool13.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentToolToGo;
            radialMenuColorWellTool13.Color = System.Drawing.Color.Yellow;
            radialMenuColorWellTool13.LastToggledChildToolIndex = 0;
            radialMenuColorWellTool14.Checked = true;
            radialMenuColorWellTool14.Color = System.Drawing.Color.Yellow;
            radialMenuColorWellTool13.Tools.Add(radialMenuColorWellTool14);
            radialMenuColorWellTool13.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(172, 77, 37)));
            radialMenuColorWellTool13.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(209, 98, 39)));
            radialMenuColorWellTool13.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(235, 124, 35)));
            radialMenuColorWellTool13.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(246, 144, 30)));
            radialMenuColorWellTool13.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(255, 192, 0)));
            radialMenuColorWellTool13.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(255, 213, 95)));
            radialMenuColorWellTool13.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(255, 235, 156)));
            radialMenuColorWellTool15.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.RadioButton;
            radialMenuColorWellTool15.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentToolToGo;
            radialMenuColorWellTool15.Color = System.Drawing.Color.Red;
            radialMenuColorWellTool15.LastToggledChildToolIndex = 0;
            radialMenuColorWellTool15.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Red));
            radialMenuColorWellTool15.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(246, 162, 164)));
            radialMenuColorWellTool15.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(255, 199, 206)));
            radialMenuColorWellTool15.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(232, 21, 141)));
            radialMenuColorWellTool15.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Fuchsia));
            radialMenuColorWellTool15.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(99, 3, 49)));
            radialMenuColorWellTool15.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Maroon));
            radialMenuColorWellTool15.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(192, 0, 0)));
            radialMenuColorWellTool16.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.RadioButton;
            radialMenuColorWellTool16.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentToolToGo;
            radialMenuColorWellTool16.Color = System.Drawing.Color.Lime;
            radialMenuColorWellTool16.LastToggledChildToolIndex = 0;
            radialMenuColorWellTool16.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Lime));
            radialMenuColorWellTool16.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(29, 66, 30)));
            radialMenuColorWellTool16.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(29, 90, 45)));
            radialMenuColorWellTool16.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(29, 90, 45)));
            radialMenuColorWellTool16.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Green));
            radialMenuColorWellTool16.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 176, 80)));
            radialMenuColorWellTool16.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(146, 208, 80)));
            radialMenuColorWellTool16.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(198, 239, 206)));
            radialMenuColorWellTool17.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.RadioButton;
            radialMenuColorWellTool17.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentToolToGo;
            radialMenuColorWellTool17.Color = System.Drawing.Color.Aqua;
            radialMenuColorWellTool17.LastToggledChildToolIndex = 0;
            radialMenuColorWellTool17.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Aqua));
            radialMenuColorWellTool17.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(197, 247, 255)));
            radialMenuColorWellTool17.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(112, 48, 160)));
            radialMenuColorWellTool17.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Purple));
            radialMenuColorWellTool17.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 32, 96)));
            radialMenuColorWellTool17.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Blue));
            radialMenuColorWellTool17.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 112, 192)));
            radialMenuColorWellTool17.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 176, 240)));
            radialMenuColorWellTool18.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.RadioButton;
            radialMenuColorWellTool18.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentToolToGo;
            radialMenuColorWellTool18.Color = System.Drawing.Color.White;
            radialMenuColorWellTool18.LastToggledChildToolIndex = 0;
            radialMenuColorWellTool18.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.White));
            radialMenuColorWellTool18.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Black));
            radialMenuColorWellTool18.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(50, 50, 50)));
            radialMenuColorWellTool18.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(100, 100, 100)));
            radialMenuColorWellTool18.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(150, 150, 150)));
            radialMenuColorWellTool18.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(185, 185, 185)));
            radialMenuColorWellTool18.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(215, 215, 215)));
            radialMenuColorWellTool18.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(240, 240, 240)));
            radialMenuColorTool3.Tools.Add(radialMenuColorWellTool13);
            radialMenuColorTool3.Tools.Add(radialMenuColorWellTool15);
            radialMenuColorTool3.Tools.Add(radialMenuColorWellTool16);
            radialMenuColorTool3.Tools.Add(radialMenuColorWellTool17);
            radialMenuColorTool3.Tools.Add(radialMenuColorWellTool18);
            appearance3.Image = ((object)(resources.GetObject("appearance3.Image")));
            radialMenuColorTool3.ToolSettings.Appearance = appearance3;
            radialMenuColorTool3.ToolSettings.ColorToolReplaceableColor = System.Drawing.Color.Yellow;
            radialMenuTool2.Tools.Add(radialMenuColorTool1);
            radialMenuTool2.Tools.Add(radialMenuColorTool2);
            radialMenuTool2.Tools.Add(radialMenuColorTool3);
            radialMenuTool2.ToolSettings.ColorToolReplaceableColor = System.Drawing.Color.Yellow;
            radialMenuTool2.UseAppearanceOfLastToggledChildTool = true;
            radialMenuTool2.UseToolTipTextOfLastToggledChildTool = true;
            radialMenuTool2.VisiblePosition = 0;
            radialMenuFontListTool1.Key = "Font Type";
            radialMenuFontListTool1.Text = "Font Type";
            appearance4.Image = ((object)(resources.GetObject("appearance4.Image")));
            radialMenuFontListTool1.ToolSettings.Appearance = appearance4;
            radialMenuFontListTool1.VisiblePosition = 1;
            radialMenuTool3.Checkable = true;
            radialMenuTool3.Key = "Bold";
            radialMenuTool3.Text = "Bold";
            radialMenuTool4.Checkable = true;
            radialMenuTool4.Key = "Bold";
            radialMenuTool4.Text = "Bold";
            appearance5.Image = ((object)(resources.GetObject("appearance5.Image")));
            radialMenuTool4.ToolSettings.Appearance = appearance5;
            radialMenuTool4.VisiblePosition = 0;
            radialMenuTool5.Checkable = true;
            radialMenuTool5.Key = "Underline";
            radialMenuTool5.Text = "Underline";
            appearance6.Image = ((object)(resources.GetObject("appearance6.Image")));
            radialMenuTool5.ToolSettings.Appearance = appearance6;
            radialMenuTool5.VisiblePosition = 7;
            radialMenuTool6.Checkable = true;
            radialMenuTool6.Key = "Italic";
            radialMenuTool6.Text = "Italic";
            appearance7.Image = ((object)(resources.GetObject("appearance7.Image")));
            radialMenuTool6.ToolSettings.Appearance = appearance7;
            radialMenuTool6.VisiblePosition = 1;
            radialMenuTool3.Tools.Add(radialMenuTool4);
            radialMenuTool3.Tools.Add(radialMenuTool5);
            radialMenuTool3.Tools.Add(radialMenuTool6);
            appearance8.Image = ((object)(resources.GetObject("appearance8.Image")));
            radialMenuTool3.ToolSettings.Appearance = appearance8;
            radialMenuTool3.VisiblePosition = 2;
            radialMenuTool7.Checkable = true;
            radialMenuTool7.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.RadioButton;
            radialMenuTool7.Key = "Bullet";
            radialMenuTool7.Text = "Bullet";
            appearance9.Image = ((object)(resources.GetObject("appearance9.Image")));
            radialMenuTool7.ToolSettings.Appearance = appearance9;
            radialMenuTool7.VisiblePosition = 3;
            radialMenuTool8.Checkable = true;
            radialMenuTool8.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.None;
            radialMenuTool8.Key = "Parent Center";
            radialMenuTool8.Text = "Center";
            radialMenuTool9.Checkable = true;
            radialMenuTool9.Key = "Align Left";
            radialMenuTool9.Text = "Align Left";
            appearance10.Image = ((object)(resources.GetObject("appearance10.Image")));
            radialMenuTool9.ToolSettings.Appearance = appearance10;
            radialMenuTool9.VisiblePosition = 7;
            radialMenuTool10.Checkable = true;
            radialMenuTool10.Key = "Center";
            radialMenuTool10.Text = "Center";
            appearance11.Image = ((object)(resources.GetObject("appearance11.Image")));
            radialMenuTool10.ToolSettings.Appearance = appearance11;
            radialMenuTool10.VisiblePosition = 0;
            radialMenuTool11.Checkable = true;
            radialMenuTool11.Key = "Align Right";
            radialMenuTool11.Text = "Align Right";
            appearance12.Image = ((object)(resources.GetObject("appearance12.Image")));
            radialMenuTool11.ToolSettings.Appearance = appearance12;
            radialMenuTool11.VisiblePosition = 1;
            radialMenuTool12.Key = "Indent";
            radialMenuTool12.Text = "Indent";
            radialMenuTool13.Key = "Indent More";
            radialMenuTool13.Text = "Indent More";
            appearance13.Image = ((object)(resources.GetObject("appearance13.Image")));
            radialMenuTool13.ToolSettings.Appearance = appearance13;
            radialMenuTool13.VisiblePosition = 1;
            radialMenuTool14.Key = "Indent Less";
            radialMenuTool14.Text = "Indent Less";
            appearance14.Image = ((object)(resources.GetObject("appearance14.Image")));
            radialMenuTool14.ToolSettings.Appearance = appearance14;
            radialMenuTool14.VisiblePosition = 2;
            radialMenuTool12.Tools.Add(radialMenuTool13);
            radialMenuTool12.Tools.Add(radialMenuTool14);
            appearance15.Image = ((object)(resources.GetObject("appearance15.Image")));
            radialMenuTool12.ToolSettings.Appearance = appearance15;
            radialMenuTool12.VisiblePosition = 2;
            radialMenuTool8.Tools.Add(radialMenuTool9);
            radialMenuTool8.Tools.Add(radialMenuTool10);
            radialMenuTool8.Tools.Add(radialMenuTool11);
            radialMenuTool8.Tools.Add(radialMenuTool12);
            appearance16.Image = ((object)(resources.GetObject("appearance16.Image")));
            radialMenuTool8.ToolSettings.Appearance = appearance16;
            radialMenuTool8.VisiblePosition = 4;
            radialMenuTool15.Key = "Undo";
            radialMenuTool15.Text = "Undo";
            radialMenuTool16.Key = "Undo";
            radialMenuTool16.Text = "Undo";
            appearance17.Image = ((object)(resources.GetObject("appearance17.Image")));
            radialMenuTool16.ToolSettings.Appearance = appearance17;
            radialMenuTool16.VisiblePosition = 0;
            radialMenuTool17.Key = "Redo";
            radialMenuTool17.Text = "Redo";
            appearance18.Image = ((object)(resources.GetObject("appearance18.Image")));
            radialMenuTool17.ToolSettings.Appearance = appearance18;
            radialMenuTool17.VisiblePosition = 1;
            radialMenuTool15.Tools.Add(radialMenuTool16);
            radialMenuTool15.Tools.Add(radialMenuTool17);
            appearance19.Image = ((object)(resources.GetObject("appearance19.Image")));
            radialMenuTool15.ToolSettings.Appearance = appearance19;
            radialMenuTool15.VisiblePosition = 5;
            radialMenuTool18.Key = "Copy";
            radialMenuTool18.Text = "Copy";
            radialMenuTool19.Key = "Cut";
            radialMenuTool19.Text = "Cut";
            appearance20.Image = ((object)(resources.GetObject("appearance20.Image")));
            radialMenuTool19.ToolSettings.Appearance = appearance20;
            radialMenuTool19.VisiblePosition = 7;
            radialMenuTool20.Key = "Copy";
            radialMenuTool20.Text = "Copy";
            appearance21.Image = ((object)(resources.GetObject("appearance21.Image")));
            radialMenuTool20.ToolSettings.Appearance = appearance21;
            radialMenuTool20.VisiblePosition = 0;
            radialMenuTool21.Key = "Paste";
            radialMenuTool21.Text = "Paste";
            appearance22.Image = ((object)(resources.GetObject("appearance22.Image")));
            radialMenuTool21.ToolSettings.Appearance = appearance22;
            radialMenuTool21.VisiblePosition = 1;
            radialMenuTool18.Tools.Add(radialMenuTool19);
            radialMenuTool18.Tools.Add(radialMenuTool20);
            radialMenuTool18.Tools.Add(radialMenuTool21);
            appearance23.Image = ((object)(resources.GetObject("appearance23.Image")));
            radialMenuTool18.ToolSettings.Appearance = appearance23;
            radialMenuTool18.VisiblePosition = 6;
            radialMenuNumericTool1.Key = "Font Size";
            radialMenuNumericTool1.Text = "Font Size";
            numericGaugeToolTickmark1.ShowLabel = false;
            numericGaugeToolTickmark1.Value = 9;
            radialMenuNumericGaugeTool1.Tickmarks.Add(numericGaugeToolTickmark1);
            radialMenuNumericGaugeTool1.Tickmarks.Add(new Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(9));
            radialMenuNumericGaugeTool1.Tickmarks.Add(new Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(11));
            radialMenuNumericGaugeTool1.Tickmarks.Add(new Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(13));
            radialMenuNumericGaugeTool1.Tickmarks.Add(new Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(16));
            radialMenuNumericGaugeTool1.Tickmarks.Add(new Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(20));
            radialMenuNumericGaugeTool1.Tickmarks.Add(new Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(26));
            radialMenuNumericGaugeTool1.Tickmarks.Add(new Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(36));
            radialMenuNumericGaugeTool1.Tickmarks.Add(new Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(72));
            radialMenuNumericTool1.Tools.Add(radialMenuNumericGaugeTool1);
            appearance24.Image = ((object)(resources.GetObject("appearance24.Image")));
            radialMenuNumericTool1.ToolSettings.Appearance = appearance24;
            radialMenuNumericTool1.Value = 9;
            radialMenuNumericTool1.VisiblePosition = 7;
            radialMenuTool1.Tools.Add(radialMenuTool2);
            radialMenuTool1.Tools.Add(radialMenuFontListTool1);
            radialMenuTool1.Tools.Add(radialMenuTool3);
            radialMenuTool1.Tools.Add(radialMenuTool7);
            radialMenuTool1.Tools.Add(radialMenuTool8);
            radialMenuTool1.Tools.Add(radialMenuTool15);
            radialMenuTool1.Tools.Add(radialMenuTool18);
            radialMenuTool1.Tools.Add(radialMenuNumericTool1);
            this.ultraRadialMenu1.CenterTool = radialMenuTool1;
            this.ultraRadialMenu1.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.ultraRadialMenu1.OwningControl = this;
            // 
            // SampleForm
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.Controls.Add(this.MainPanel);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Left);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Right);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Top);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Bottom);
            this.Name = "RadialMenuDemo";
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
            this.MainPanel.ClientArea.ResumeLayout(false);
            this.MainPanel.ResumeLayout(false);
            this.PanelCenter.ClientArea.ResumeLayout(false);
            this.PanelCenter.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).EndInit();
            this.ultraTabControl1.ResumeLayout(false);
            this.PanelRight.ClientArea.ResumeLayout(false);
            this.PanelRight.ResumeLayout(false);
            this.PanelTop.ClientArea.ResumeLayout(false);
            this.PanelTop.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraRadialMenu1)).EndInit();
            this.ResumeLayout(false);

        }

        #endregion

        #endregion Methods
    }
}
