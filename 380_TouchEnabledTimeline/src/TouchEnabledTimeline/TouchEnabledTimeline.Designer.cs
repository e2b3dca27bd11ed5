using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Extension;
using Infragistics.Win.Misc;
using System.ComponentModel;
using Infragistics.Win.Touch;
using TouchEnabledTimeline.Properties;

namespace TouchEnabledTimeline
{
	public partial class TouchEnabledTimeline
	{
		#region Base class overrides

		protected override void Dispose(bool disposing)
		{
			// Clean up any resources being used.
			if (disposing && (components != null))
			{
				components.Dispose();
			}

			base.Dispose(disposing);
		}
		#endregion //Base class overrides

		#region Designer generated code
        private System.ComponentModel.IContainer components;
        private Infragistics.Win.UltraWinForm.UltraFormManager ultraFormManager1;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Left;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Right;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Top;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Bottom;
        private UltraPanel MainPanel;
        private UltraSplitter SplitterTop;
        private UltraPanel PanelTop;
        private UltraSplitter SplitterRight;
        private UltraPanel PanelRight;
        private UltraPanel PanelCenter;
        private UltraTimelineView ultraTimelineView1;
        private UltraCalendarInfo ultraCalendarInfo1;
        private UltraCalendarLook ultraCalendarLook1;
        private UltraButton btnEnableTouch;
		private UltraTouchProvider ultraTouchProvider1;
        private Infragistics.Extension.SampleInfoControl sampleInfo;

		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(TouchEnabledTimeline));
			this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
			this._CardView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this._CardView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this._CardView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this._CardView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
			this.PanelCenter = new Infragistics.Win.Misc.UltraPanel();
			this.ultraTimelineView1 = new Infragistics.Win.UltraWinSchedule.UltraTimelineView();
			this.ultraCalendarInfo1 = new Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(this.components);
			this.ultraCalendarLook1 = new Infragistics.Win.UltraWinSchedule.UltraCalendarLook(this.components);
			this.SplitterRight = new Infragistics.Win.Misc.UltraSplitter();
			this.PanelRight = new Infragistics.Win.Misc.UltraPanel();
			this.btnEnableTouch = new Infragistics.Win.Misc.UltraButton();
			this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
			this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
			this.ultraTouchProvider1 = new Infragistics.Win.Touch.UltraTouchProvider(this.components);
			this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
			((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
			this.MainPanel.ClientArea.SuspendLayout();
			this.MainPanel.SuspendLayout();
			this.PanelCenter.ClientArea.SuspendLayout();
			this.PanelCenter.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraTimelineView1)).BeginInit();
			this.PanelRight.ClientArea.SuspendLayout();
			this.PanelRight.SuspendLayout();
			this.PanelTop.ClientArea.SuspendLayout();
			this.PanelTop.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).BeginInit();
			this.SuspendLayout();
			// 
			// ultraFormManager1
			// 
			this.ultraFormManager1.Form = this;
			this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSafeRegion;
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
			this.PanelCenter.ClientArea.Controls.Add(this.ultraTimelineView1);
			resources.ApplyResources(this.PanelCenter, "PanelCenter");
			this.PanelCenter.Name = "PanelCenter";
			// 
			// ultraTimelineView1
			// 
			resources.ApplyResources(this.ultraTimelineView1, "ultraTimelineView1");
			this.ultraTimelineView1.CalendarInfo = this.ultraCalendarInfo1;
			this.ultraTimelineView1.CalendarLook = this.ultraCalendarLook1;
			this.ultraTimelineView1.Name = "ultraTimelineView1";
			// 
			// ultraCalendarInfo1
			// 
			this.ultraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = this;
			this.ultraCalendarInfo1.DataBindingsForOwners.BindingContextControl = this;
			// 
			// SplitterRight
			// 
			this.SplitterRight.BackColor = System.Drawing.SystemColors.Control;
			resources.ApplyResources(this.SplitterRight, "SplitterRight");
			this.SplitterRight.Name = "SplitterRight";
			this.SplitterRight.RestoreExtent = 250;
			// 
			// PanelRight
			// 
			this.PanelRight.AutoScroll = true;
			this.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
			// 
			// PanelRight.ClientArea
			// 
			this.PanelRight.ClientArea.Controls.Add(this.btnEnableTouch);
			resources.ApplyResources(this.PanelRight, "PanelRight");
			this.PanelRight.Name = "PanelRight";
			// 
			// btnEnableTouch
			// 
			resources.ApplyResources(this.btnEnableTouch, "btnEnableTouch");
			this.btnEnableTouch.Name = "btnEnableTouch";
			this.btnEnableTouch.ShowFocusRect = false;
			// 
			// SplitterTop
			// 
			this.SplitterTop.BackColor = System.Drawing.SystemColors.Control;
			resources.ApplyResources(this.SplitterTop, "SplitterTop");
			this.SplitterTop.Name = "SplitterTop";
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
			this.PanelTop.Tag = "Top";
			// 
			// ultraTouchProvider1
			// 
			this.ultraTouchProvider1.ContainingControl = this;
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
			// TouchEnabledTimeline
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
			this.PanelCenter.ClientArea.ResumeLayout(false);
			this.PanelCenter.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.ultraTimelineView1)).EndInit();
			this.PanelRight.ClientArea.ResumeLayout(false);
			this.PanelRight.ResumeLayout(false);
			this.PanelTop.ClientArea.ResumeLayout(false);
			this.PanelTop.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).EndInit();
			this.ResumeLayout(false);

		}
		#endregion //Designer generated code
	}
}
