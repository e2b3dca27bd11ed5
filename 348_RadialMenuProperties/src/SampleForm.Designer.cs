using Infragistics.Win.UltraWinRadialMenu;

namespace RadialMenuProperties
{
	partial class SampleForm
	{
		private Infragistics.Win.UltraWinRadialMenu.RadialMenuNumericGaugeTool _rangeTool;
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components = null;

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
		private Infragistics.Win.Touch.UltraTouchProvider ultraTouchProvider1;
		private TrackBarWithLabel tbRangeTotalValue;
		private TrackBarWithLabel tbWedgeSpace;
		private TrackBarWithLabel tbWedgeCount;
		private TrackBarWithLabel tbRotationInDegrees;
		private TrackBarWithLabel tbRotationInPercentage;
		private TrackBarWithLabel tbOuterRingThickness;
		private TrackBarWithLabel tbHeight;
		private TrackBarWithLabel tbWidth;
		private UltraRadialMenu ultraRadialMenu1; 
		private Infragistics.Extension.SampleInfoControl sampleInfo;

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		/// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
		protected override void Dispose(bool disposing)
		{
			if(disposing && (components != null))
			{
				components.Dispose();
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
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(SampleForm));
			this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
			this._CardView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this._CardView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this._CardView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this._CardView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
			this.PanelCenter = new Infragistics.Win.Misc.UltraPanel();
			this.SplitterRight = new Infragistics.Win.Misc.UltraSplitter();
			this.PanelRight = new Infragistics.Win.Misc.UltraPanel();
			this.tbRangeTotalValue = new RadialMenuProperties.TrackBarWithLabel();
			this.tbWedgeSpace = new RadialMenuProperties.TrackBarWithLabel();
			this.tbWedgeCount = new RadialMenuProperties.TrackBarWithLabel();
			this.tbRotationInDegrees = new RadialMenuProperties.TrackBarWithLabel();
			this.tbRotationInPercentage = new RadialMenuProperties.TrackBarWithLabel();
			this.tbOuterRingThickness = new RadialMenuProperties.TrackBarWithLabel();
			this.tbHeight = new RadialMenuProperties.TrackBarWithLabel();
			this.tbWidth = new RadialMenuProperties.TrackBarWithLabel();
			this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
			this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
			this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
			this.ultraTouchProvider1 = new Infragistics.Win.Touch.UltraTouchProvider(this.components);
			this.ultraRadialMenu1 = new Infragistics.Win.UltraWinRadialMenu.UltraRadialMenu(this.components);
			((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
			this.MainPanel.ClientArea.SuspendLayout();
			this.MainPanel.SuspendLayout();
			this.PanelCenter.SuspendLayout();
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
			this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.VisualStudio;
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
			resources.ApplyResources(this.PanelCenter, "PanelCenter");
			this.PanelCenter.Name = "PanelCenter";
			// 
			// SplitterRight
			// 
			this.SplitterRight.BackColor = System.Drawing.SystemColors.Control;
			resources.ApplyResources(this.SplitterRight, "SplitterRight");
			this.SplitterRight.Name = "SplitterRight";
			this.SplitterRight.RestoreExtent = 250;
			this.SplitterRight.CollapsedChanged += new System.EventHandler(this.OnPanelCenter_Resize);
			// 
			// PanelRight
			// 
			this.PanelRight.AutoScroll = true;
			this.PanelRight.AutoScrollMinSize = new System.Drawing.Size(0, 510);
			this.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
			// 
			// PanelRight.ClientArea
			// 
			this.PanelRight.ClientArea.Controls.Add(this.tbRangeTotalValue);
			this.PanelRight.ClientArea.Controls.Add(this.tbWedgeSpace);
			this.PanelRight.ClientArea.Controls.Add(this.tbWedgeCount);
			this.PanelRight.ClientArea.Controls.Add(this.tbRotationInDegrees);
			this.PanelRight.ClientArea.Controls.Add(this.tbRotationInPercentage);
			this.PanelRight.ClientArea.Controls.Add(this.tbOuterRingThickness);
			this.PanelRight.ClientArea.Controls.Add(this.tbHeight);
			this.PanelRight.ClientArea.Controls.Add(this.tbWidth);
			resources.ApplyResources(this.PanelRight, "PanelRight");
			this.PanelRight.Name = "PanelRight";
			// 
			// tbRangeTotalValue
			// 
			resources.ApplyResources(this.tbRangeTotalValue, "tbRangeTotalValue");
			this.tbRangeTotalValue.BackColor = System.Drawing.Color.Transparent;
			this.tbRangeTotalValue.LargeChange = 5;
			this.tbRangeTotalValue.MaxValue = 48;
			this.tbRangeTotalValue.MinValue = 8;
			this.tbRangeTotalValue.Name = "tbRangeTotalValue";
			this.tbRangeTotalValue.SmallChange = 1;
			this.tbRangeTotalValue.Value = 12;
			// 
			// tbWedgeSpace
			// 
			resources.ApplyResources(this.tbWedgeSpace, "tbWedgeSpace");
			this.tbWedgeSpace.BackColor = System.Drawing.Color.Transparent;
			this.tbWedgeSpace.LargeChange = 5;
			this.tbWedgeSpace.MaxValue = 20;
			this.tbWedgeSpace.MinValue = 0;
			this.tbWedgeSpace.Name = "tbWedgeSpace";
			this.tbWedgeSpace.SmallChange = 1;
			this.tbWedgeSpace.Value = 1;
			// 
			// tbWedgeCount
			// 
			resources.ApplyResources(this.tbWedgeCount, "tbWedgeCount");
			this.tbWedgeCount.BackColor = System.Drawing.Color.Transparent;
			this.tbWedgeCount.LargeChange = 5;
			this.tbWedgeCount.MaxValue = 36;
			this.tbWedgeCount.MinValue = 2;
			this.tbWedgeCount.Name = "tbWedgeCount";
			this.tbWedgeCount.SmallChange = 1;
			this.tbWedgeCount.Value = 8;
			// 
			// tbRotationInDegrees
			// 
			resources.ApplyResources(this.tbRotationInDegrees, "tbRotationInDegrees");
			this.tbRotationInDegrees.BackColor = System.Drawing.Color.Transparent;
			this.tbRotationInDegrees.LargeChange = 5;
			this.tbRotationInDegrees.MaxValue = 360;
			this.tbRotationInDegrees.MinValue = -360;
			this.tbRotationInDegrees.Name = "tbRotationInDegrees";
			this.tbRotationInDegrees.SmallChange = 1;
			this.tbRotationInDegrees.Value = 0;
			// 
			// tbRotationInPercentage
			// 
			resources.ApplyResources(this.tbRotationInPercentage, "tbRotationInPercentage");
			this.tbRotationInPercentage.BackColor = System.Drawing.Color.Transparent;
			this.tbRotationInPercentage.LargeChange = 5;
			this.tbRotationInPercentage.MaxValue = 300;
			this.tbRotationInPercentage.MinValue = -300;
			this.tbRotationInPercentage.Name = "tbRotationInPercentage";
			this.tbRotationInPercentage.SmallChange = 1;
			this.tbRotationInPercentage.Value = -50;
			// 
			// tbOuterRingThickness
			// 
			resources.ApplyResources(this.tbOuterRingThickness, "tbOuterRingThickness");
			this.tbOuterRingThickness.BackColor = System.Drawing.Color.Transparent;
			this.tbOuterRingThickness.LargeChange = 5;
			this.tbOuterRingThickness.MaxValue = 50;
			this.tbOuterRingThickness.MinValue = 5;
			this.tbOuterRingThickness.Name = "tbOuterRingThickness";
			this.tbOuterRingThickness.SmallChange = 1;
			this.tbOuterRingThickness.Value = 25;
			// 
			// tbHeight
			// 
			resources.ApplyResources(this.tbHeight, "tbHeight");
			this.tbHeight.BackColor = System.Drawing.Color.Transparent;
			this.tbHeight.LargeChange = 5;
			this.tbHeight.MaxValue = 500;
			this.tbHeight.MinValue = 100;
			this.tbHeight.Name = "tbHeight";
			this.tbHeight.SmallChange = 1;
			this.tbHeight.Value = 265;
			// 
			// tbWidth
			// 
			resources.ApplyResources(this.tbWidth, "tbWidth");
			this.tbWidth.BackColor = System.Drawing.Color.Transparent;
			this.tbWidth.LargeChange = 5;
			this.tbWidth.MaxValue = 500;
			this.tbWidth.MinValue = 100;
			this.tbWidth.Name = "tbWidth";
			this.tbWidth.SmallChange = 1;
			this.tbWidth.Value = 265;
			// 
			// SplitterTop
			// 
			this.SplitterTop.BackColor = System.Drawing.SystemColors.Control;
			resources.ApplyResources(this.SplitterTop, "SplitterTop");
			this.SplitterTop.Name = "SplitterTop";
			this.SplitterTop.RestoreExtent = 100;
			this.SplitterTop.CollapsedChanged += new System.EventHandler(this.OnPanelCenter_Resize);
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
			// Associate the radial menu with this form.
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
			this.Name = "Form1";
			((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
			this.MainPanel.ClientArea.ResumeLayout(false);
			this.MainPanel.ResumeLayout(false);
			this.PanelCenter.ResumeLayout(false);
			this.PanelRight.ClientArea.ResumeLayout(false);
			this.PanelRight.ResumeLayout(false);
			this.PanelTop.ClientArea.ResumeLayout(false);
			this.PanelTop.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraRadialMenu1)).EndInit();
			this.ResumeLayout(false);
		}
		#endregion
	
       
	}
}
