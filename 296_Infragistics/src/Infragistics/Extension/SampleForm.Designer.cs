namespace Infragistics.Extension
{
	partial class SampleForm
	{
		private System.ComponentModel.IContainer components = null;

		protected override void Dispose(bool disposing)
		{
			if (disposing && (components != null))
			{
				components.Dispose();
			}
			base.Dispose(disposing);
		}

		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
			this._CardView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this._CardView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this._CardView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this._CardView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
			this.PanelCenter = new Infragistics.Win.Misc.UltraPanel();
			this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
			this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
			this.sampleInfo = new SampleInfoControl();
			((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
			this.MainPanel.ClientArea.SuspendLayout();
			this.MainPanel.SuspendLayout();
			this.PanelCenter.SuspendLayout();
			this.PanelTop.ClientArea.SuspendLayout();
			this.PanelTop.SuspendLayout();
			this.SuspendLayout();
			// 
			// ultraFormManager1
			// 
			this.ultraFormManager1.Form = this;
			this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardWithRibbon;
			this.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			// 
			// _CardView_UltraFormManager_Dock_Area_Top
			// 
			this._CardView_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._CardView_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control;
			this._CardView_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top;
			this._CardView_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
			this._CardView_UltraFormManager_Dock_Area_Top.FormManager = this.ultraFormManager1;
			this._CardView_UltraFormManager_Dock_Area_Top.Location = new System.Drawing.Point(0, 0);
			this._CardView_UltraFormManager_Dock_Area_Top.Name = "_CardView_UltraFormManager_Dock_Area_Top";
			this._CardView_UltraFormManager_Dock_Area_Top.Size = new System.Drawing.Size(988, 30);
			// 
			// _CardView_UltraFormManager_Dock_Area_Bottom
			// 
			this._CardView_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._CardView_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control;
			this._CardView_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom;
			this._CardView_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
			this._CardView_UltraFormManager_Dock_Area_Bottom.FormManager = this.ultraFormManager1;
			this._CardView_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8;
			this._CardView_UltraFormManager_Dock_Area_Bottom.Location = new System.Drawing.Point(0, 634);
			this._CardView_UltraFormManager_Dock_Area_Bottom.Name = "_CardView_UltraFormManager_Dock_Area_Bottom";
			this._CardView_UltraFormManager_Dock_Area_Bottom.Size = new System.Drawing.Size(988, 8);
			// 
			// _CardView_UltraFormManager_Dock_Area_Left
			// 
			this._CardView_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._CardView_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control;
			this._CardView_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left;
			this._CardView_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
			this._CardView_UltraFormManager_Dock_Area_Left.FormManager = this.ultraFormManager1;
			this._CardView_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8;
			this._CardView_UltraFormManager_Dock_Area_Left.Location = new System.Drawing.Point(0, 30);
			this._CardView_UltraFormManager_Dock_Area_Left.Name = "_CardView_UltraFormManager_Dock_Area_Left";
			this._CardView_UltraFormManager_Dock_Area_Left.Size = new System.Drawing.Size(8, 604);
			// 
			// _CardView_UltraFormManager_Dock_Area_Right
			// 
			this._CardView_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._CardView_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control;
			this._CardView_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right;
			this._CardView_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
			this._CardView_UltraFormManager_Dock_Area_Right.FormManager = this.ultraFormManager1;
			this._CardView_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8;
			this._CardView_UltraFormManager_Dock_Area_Right.Location = new System.Drawing.Point(980, 30);
			this._CardView_UltraFormManager_Dock_Area_Right.Name = "_CardView_UltraFormManager_Dock_Area_Right";
			this._CardView_UltraFormManager_Dock_Area_Right.Size = new System.Drawing.Size(8, 604);
			// 
			// MainPanel
			// 
			this.MainPanel.ClientArea.Controls.Add(this.PanelCenter);
			this.MainPanel.ClientArea.Controls.Add(this.SplitterTop);
			this.MainPanel.ClientArea.Controls.Add(this.PanelTop);
			this.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill;
			this.MainPanel.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.MainPanel.Location = new System.Drawing.Point(8, 30);
			this.MainPanel.Name = "MainPanel";
			this.MainPanel.Size = new System.Drawing.Size(972, 604);
			this.MainPanel.TabIndex = 43;
			// 
			// PanelCenter
			// 
			this.PanelCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
			this.PanelCenter.Dock = System.Windows.Forms.DockStyle.Fill;
			this.PanelCenter.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.PanelCenter.Location = new System.Drawing.Point(0, 102);
			this.PanelCenter.Name = "PanelCenter";
			this.PanelCenter.Size = new System.Drawing.Size(972, 502);
			this.PanelCenter.TabIndex = 32;
			// 
			// SplitterTop
			// 
			this.SplitterTop.BackColor = System.Drawing.SystemColors.Control;
			this.SplitterTop.Dock = System.Windows.Forms.DockStyle.Top;
			this.SplitterTop.Location = new System.Drawing.Point(0, 90);
			this.SplitterTop.Name = "SplitterTop";
			this.SplitterTop.RestoreExtent = 100;
			this.SplitterTop.Size = new System.Drawing.Size(972, 12);
			this.SplitterTop.TabIndex = 18;
			// 
			// PanelTop
			// 
			this.PanelTop.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
			this.PanelTop.ClientArea.Controls.Add(this.sampleInfo);
			this.PanelTop.Dock = System.Windows.Forms.DockStyle.Top;
			this.PanelTop.Location = new System.Drawing.Point(0, 0);
			this.PanelTop.Name = "PanelTop";
			this.PanelTop.Size = new System.Drawing.Size(972, 90);
			this.PanelTop.TabIndex = 17;
			this.PanelTop.Tag = "Top";
			// 
			// sampleInfo
			// 
			this.sampleInfo.BackColor = System.Drawing.Color.White;
			this.sampleInfo.CodeViewerFilePathCS = null;
			this.sampleInfo.CodeViewerFilePathVB = null;
			this.sampleInfo.Dock = System.Windows.Forms.DockStyle.Fill;
			this.sampleInfo.Location = new System.Drawing.Point(0, 0);
			this.sampleInfo.Name = "sampleInfo";
			this.sampleInfo.SampleCodeCSharp = "";
			this.sampleInfo.SampleCodeVBasic = "";
			this.sampleInfo.SampleDescription = "TODO: set sample description";
			this.sampleInfo.SampleTitle = "Code Sample Viewer";
			this.sampleInfo.Size = new System.Drawing.Size(972, 90);
			this.sampleInfo.TabIndex = 0;
			// 
			// SampleForm
			// 
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(988, 642);
			this.Controls.Add(this.MainPanel);
			this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Left);
			this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Right);
			this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Top);
			this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Bottom);
			this.Name = "SampleForm";
			this.Text = "SampleForm";
			((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
			this.MainPanel.ClientArea.ResumeLayout(false);
			this.MainPanel.ResumeLayout(false);
			this.PanelCenter.ResumeLayout(false);
			this.PanelTop.ClientArea.ResumeLayout(false);
			this.PanelTop.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private Infragistics.Win.UltraWinForm.UltraFormManager ultraFormManager1;
		private Infragistics.Win.Misc.UltraPanel MainPanel;
		private Infragistics.Win.Misc.UltraPanel PanelCenter;
		private Infragistics.Win.Misc.UltraSplitter SplitterTop;
		private Infragistics.Win.Misc.UltraPanel PanelTop;
		private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Left;
		private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Right;
		private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Top;
		private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Bottom;
		private SampleInfoControl sampleInfo;
	}
}
