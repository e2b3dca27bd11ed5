using System;
using System.Runtime.CompilerServices;

namespace Infragistics.Samples
{
	/// <summary>
	/// Summary description for SamplesForm.
	/// </summary>
	/// <remarks>
	/// Major changes:
	/// 1. Form is inherited from System.Windows.Forms.Form.
	/// 2. In the constructor a call to a method is inserted. The following line is inserted: InitializeForm().
	/// </remarks>
	[Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	partial class SamplesForm: System.Windows.Forms.Form
	{
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components;

        [AccessedThroughProperty("UltraFormManager1")]
        private Infragistics.Win.UltraWinForm.UltraFormManager _UltraFormManager1;
        [AccessedThroughProperty("_Form1_UltraFormManager_Dock_Area_Left")]
        private Infragistics.Win.UltraWinForm.UltraFormDockArea __Form1_UltraFormManager_Dock_Area_Left;
        [AccessedThroughProperty("_Form1_UltraFormManager_Dock_Area_Right")]
        private Infragistics.Win.UltraWinForm.UltraFormDockArea __Form1_UltraFormManager_Dock_Area_Right;
        [AccessedThroughProperty("_Form1_UltraFormManager_Dock_Area_Top")]
        private Infragistics.Win.UltraWinForm.UltraFormDockArea __Form1_UltraFormManager_Dock_Area_Top;
        [AccessedThroughProperty("_Form1_UltraFormManager_Dock_Area_Bottom")]
        private Infragistics.Win.UltraWinForm.UltraFormDockArea __Form1_UltraFormManager_Dock_Area_Bottom;
        [AccessedThroughProperty("MainPanel")]
        private Infragistics.Win.Misc.UltraPanel _MainPanel;
        [AccessedThroughProperty("SplitterTop")]
        private Infragistics.Win.Misc.UltraSplitter _SplitterTop;
        [AccessedThroughProperty("PanelTop")]
        private Infragistics.Win.Misc.UltraPanel _PanelTop;
        [AccessedThroughProperty("SplitterRight")]
        private Infragistics.Win.Misc.UltraSplitter _SplitterRight;
        [AccessedThroughProperty("PanelRight")]
        private Infragistics.Win.Misc.UltraPanel _PanelRight;
        [AccessedThroughProperty("PanelCenter")]
        private Infragistics.Win.Misc.UltraPanel _PanelCenter;
        [AccessedThroughProperty("sampleInfo")]
        private Infragistics.Extension.SampleInfoControl _sampleInfo;
        [AccessedThroughProperty("tableLayoutPanel1")]
        private System.Windows.Forms.TableLayoutPanel _tableLayoutPanel1;
        [AccessedThroughProperty("cboEncodingMode")]
        private Infragistics.Win.UltraWinEditors.UltraComboEditor _cboEncodingMode;
        [AccessedThroughProperty("lblEncodingMode")]
        private Infragistics.Win.Misc.UltraLabel _lblEncodingMode;
        [AccessedThroughProperty("lblData")]
        private Infragistics.Win.Misc.UltraLabel _lblData;
        [AccessedThroughProperty("cboData")]
        private Infragistics.Win.UltraWinEditors.UltraComboEditor _cboData;
		
		[System.Diagnostics.DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			try
			{
				if (disposing && components != null)
				{
					components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}
		
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(SamplesForm));
            this.UltraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
            this._Form1_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._Form1_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._Form1_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._Form1_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
            this.PanelCenter = new Infragistics.Win.Misc.UltraPanel();
            this.SplitterRight = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelRight = new Infragistics.Win.Misc.UltraPanel();
            this.tableLayoutPanel1 = new System.Windows.Forms.TableLayoutPanel();
            this.cboEncodingMode = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.lblEncodingMode = new Infragistics.Win.Misc.UltraLabel();
            this.lblData = new Infragistics.Win.Misc.UltraLabel();
            this.cboData = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
            this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
            ((System.ComponentModel.ISupportInitialize)(this.UltraFormManager1)).BeginInit();
            this.MainPanel.ClientArea.SuspendLayout();
            this.MainPanel.SuspendLayout();
            this.PanelCenter.SuspendLayout();
            this.PanelRight.ClientArea.SuspendLayout();
            this.PanelRight.SuspendLayout();
            this.tableLayoutPanel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cboEncodingMode)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboData)).BeginInit();
            this.PanelTop.ClientArea.SuspendLayout();
            this.PanelTop.SuspendLayout();
            this.SuspendLayout();
            // 
            // UltraFormManager1
            // 
            this.UltraFormManager1.Form = this;
            this.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardWithoutSolidBackground;
            this.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.OfficeAppStyle;
            this.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            // 
            // _Form1_UltraFormManager_Dock_Area_Left
            // 
            this._Form1_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._Form1_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))));
            this._Form1_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left;
            this._Form1_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
            this._Form1_UltraFormManager_Dock_Area_Left.FormManager = this.UltraFormManager1;
            this._Form1_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 1;
            resources.ApplyResources(this._Form1_UltraFormManager_Dock_Area_Left, "_Form1_UltraFormManager_Dock_Area_Left");
            this._Form1_UltraFormManager_Dock_Area_Left.Name = "_Form1_UltraFormManager_Dock_Area_Left";
            // 
            // _Form1_UltraFormManager_Dock_Area_Right
            // 
            this._Form1_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._Form1_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))));
            this._Form1_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right;
            this._Form1_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
            this._Form1_UltraFormManager_Dock_Area_Right.FormManager = this.UltraFormManager1;
            this._Form1_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 1;
            resources.ApplyResources(this._Form1_UltraFormManager_Dock_Area_Right, "_Form1_UltraFormManager_Dock_Area_Right");
            this._Form1_UltraFormManager_Dock_Area_Right.Name = "_Form1_UltraFormManager_Dock_Area_Right";
            // 
            // _Form1_UltraFormManager_Dock_Area_Top
            // 
            this._Form1_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._Form1_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))));
            this._Form1_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top;
            this._Form1_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
            this._Form1_UltraFormManager_Dock_Area_Top.FormManager = this.UltraFormManager1;
            resources.ApplyResources(this._Form1_UltraFormManager_Dock_Area_Top, "_Form1_UltraFormManager_Dock_Area_Top");
            this._Form1_UltraFormManager_Dock_Area_Top.Name = "_Form1_UltraFormManager_Dock_Area_Top";
            // 
            // _Form1_UltraFormManager_Dock_Area_Bottom
            // 
            this._Form1_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._Form1_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))));
            this._Form1_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom;
            this._Form1_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
            this._Form1_UltraFormManager_Dock_Area_Bottom.FormManager = this.UltraFormManager1;
            this._Form1_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 1;
            resources.ApplyResources(this._Form1_UltraFormManager_Dock_Area_Bottom, "_Form1_UltraFormManager_Dock_Area_Bottom");
            this._Form1_UltraFormManager_Dock_Area_Bottom.Name = "_Form1_UltraFormManager_Dock_Area_Bottom";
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
            resources.ApplyResources(this.PanelCenter, "PanelCenter");
            this.PanelCenter.Name = "PanelCenter";
            // 
            // SplitterRight
            // 
            this.SplitterRight.BackColor = System.Drawing.SystemColors.Control;
            resources.ApplyResources(this.SplitterRight, "SplitterRight");
            this.SplitterRight.Name = "SplitterRight";
            this.SplitterRight.RestoreExtent = 240;
            // 
            // PanelRight
            // 
            // 
            // PanelRight.ClientArea
            // 
            this.PanelRight.ClientArea.Controls.Add(this.tableLayoutPanel1);
            resources.ApplyResources(this.PanelRight, "PanelRight");
            this.PanelRight.Name = "PanelRight";
            // 
            // tableLayoutPanel1
            // 
            this.tableLayoutPanel1.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.tableLayoutPanel1, "tableLayoutPanel1");
            this.tableLayoutPanel1.Controls.Add(this.cboEncodingMode, 3, 3);
            this.tableLayoutPanel1.Controls.Add(this.lblEncodingMode, 1, 3);
            this.tableLayoutPanel1.Controls.Add(this.lblData, 1, 1);
            this.tableLayoutPanel1.Controls.Add(this.cboData, 3, 1);
            this.tableLayoutPanel1.Name = "tableLayoutPanel1";
            // 
            // cboEncodingMode
            // 
            resources.ApplyResources(this.cboEncodingMode, "cboEncodingMode");
            this.cboEncodingMode.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            this.cboEncodingMode.Name = "cboEncodingMode";
            // 
            // lblEncodingMode
            // 
            resources.ApplyResources(this.lblEncodingMode, "lblEncodingMode");
            this.lblEncodingMode.Name = "lblEncodingMode";
            // 
            // lblData
            // 
            resources.ApplyResources(this.lblData, "lblData");
            this.lblData.Name = "lblData";
            // 
            // cboData
            // 
            resources.ApplyResources(this.cboData, "cboData");
            this.cboData.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            this.cboData.Name = "cboData";
            // 
            // SplitterTop
            // 
            this.SplitterTop.BackColor = System.Drawing.SystemColors.Control;
            resources.ApplyResources(this.SplitterTop, "SplitterTop");
            this.SplitterTop.Name = "SplitterTop";
            this.SplitterTop.RestoreExtent = 80;
            // 
            // PanelTop
            // 
            // 
            // PanelTop.ClientArea
            // 
            this.PanelTop.ClientArea.Controls.Add(this.sampleInfo);
            resources.ApplyResources(this.PanelTop, "PanelTop");
            this.PanelTop.Name = "PanelTop";
            // 
            // sampleInfo
            // 
            this.sampleInfo.BackColor = System.Drawing.Color.White;
            this.sampleInfo.CodeViewerFilePathCS = null;
            this.sampleInfo.CodeViewerFilePathVB = null;
            resources.ApplyResources(this.sampleInfo, "sampleInfo");
            this.sampleInfo.Name = "sampleInfo";
            this.sampleInfo.SampleCodeCSharp = null;
            this.sampleInfo.SampleCodeVBasic = "";
            this.sampleInfo.SampleDescription = "";
            this.sampleInfo.SampleTitle = "Code Sample Viewer";
            // 
            // SamplesForm
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.Controls.Add(this.MainPanel);
            this.Controls.Add(this._Form1_UltraFormManager_Dock_Area_Left);
            this.Controls.Add(this._Form1_UltraFormManager_Dock_Area_Right);
            this.Controls.Add(this._Form1_UltraFormManager_Dock_Area_Top);
            this.Controls.Add(this._Form1_UltraFormManager_Dock_Area_Bottom);
            this.Name = "SamplesForm";
            ((System.ComponentModel.ISupportInitialize)(this.UltraFormManager1)).EndInit();
            this.MainPanel.ClientArea.ResumeLayout(false);
            this.MainPanel.ResumeLayout(false);
            this.PanelCenter.ResumeLayout(false);
            this.PanelRight.ClientArea.ResumeLayout(false);
            this.PanelRight.ResumeLayout(false);
            this.tableLayoutPanel1.ResumeLayout(false);
            this.tableLayoutPanel1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cboEncodingMode)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboData)).EndInit();
            this.PanelTop.ClientArea.ResumeLayout(false);
            this.PanelTop.ResumeLayout(false);
            this.ResumeLayout(false);

		}

        internal virtual Infragistics.Win.UltraWinForm.UltraFormManager UltraFormManager1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._UltraFormManager1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._UltraFormManager1 = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinForm.UltraFormDockArea _Form1_UltraFormManager_Dock_Area_Left
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this.__Form1_UltraFormManager_Dock_Area_Left;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this.__Form1_UltraFormManager_Dock_Area_Left = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinForm.UltraFormDockArea _Form1_UltraFormManager_Dock_Area_Right
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this.__Form1_UltraFormManager_Dock_Area_Right;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this.__Form1_UltraFormManager_Dock_Area_Right = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinForm.UltraFormDockArea _Form1_UltraFormManager_Dock_Area_Top
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this.__Form1_UltraFormManager_Dock_Area_Top;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this.__Form1_UltraFormManager_Dock_Area_Top = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinForm.UltraFormDockArea _Form1_UltraFormManager_Dock_Area_Bottom
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this.__Form1_UltraFormManager_Dock_Area_Bottom;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this.__Form1_UltraFormManager_Dock_Area_Bottom = value;
            }
        }
        internal virtual Infragistics.Win.Misc.UltraPanel MainPanel
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._MainPanel;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._MainPanel = value;
            }
        }
        internal virtual Infragistics.Win.Misc.UltraSplitter SplitterTop
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._SplitterTop;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._SplitterTop = value;
            }
        }
        internal virtual Infragistics.Win.Misc.UltraPanel PanelTop
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._PanelTop;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._PanelTop = value;
            }
        }
        internal virtual Infragistics.Win.Misc.UltraSplitter SplitterRight
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._SplitterRight;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._SplitterRight = value;
            }
        }
        internal virtual Infragistics.Win.Misc.UltraPanel PanelRight
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._PanelRight;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._PanelRight = value;
            }
        }
        internal virtual Infragistics.Win.Misc.UltraPanel PanelCenter
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._PanelCenter;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._PanelCenter = value;
            }
        }
        internal virtual Infragistics.Extension.SampleInfoControl sampleInfo
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._sampleInfo;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._sampleInfo = value;
            }
        }
        private System.Windows.Forms.TableLayoutPanel tableLayoutPanel1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._tableLayoutPanel1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._tableLayoutPanel1 = value;
            }
        }
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cboEncodingMode
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._cboEncodingMode;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.cboEncodingMode_ValueChanged);
                if (this._cboEncodingMode != null)
                {
                    this._cboEncodingMode.ValueChanged -= handler;
                }
                this._cboEncodingMode = value;
                if (this._cboEncodingMode != null)
                {
                    this._cboEncodingMode.ValueChanged += handler;
                }
            }
        }
        private Infragistics.Win.Misc.UltraLabel lblEncodingMode
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._lblEncodingMode;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lblEncodingMode = value;
            }
        }
        private Infragistics.Win.Misc.UltraLabel lblData
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._lblData;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lblData = value;
            }
        }
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cboData
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._cboData;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.cboData_ValueChanged);
                if (this._cboData != null)
                {
                    this._cboData.ValueChanged -= handler;
                }
                this._cboData = value;
                if (this._cboData != null)
                {
                    this._cboData.ValueChanged += handler;
                }
            }
        }
    }
}
