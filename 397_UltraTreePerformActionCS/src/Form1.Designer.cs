#pragma warning disable 1591

namespace UltraTree_PerformAction_CS
{
	partial class Form1
	{
#region Constructors and Destructors
		/// <summary>
		/// Releases unmanaged and - optionally - managed resources.
		/// </summary>
		/// <param name="disposing"><b>true</b> to release both managed and unmanaged resources; <b>false</b> to release only unmanaged resources.</param>
		protected override void Dispose(bool disposing)
		{
            if ( disposing && components != null)
                components.Dispose();

            base.Dispose(disposing);
		}
#endregion //Constructors and Destructors

#region Methods

		#region Windows Form Designer generated code

		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            this.ultraTree1 = new Infragistics.Win.UltraWinTree.UltraTree();
            this.groupBox1 = new System.Windows.Forms.GroupBox();
            this.chkSimulateShiftKey = new System.Windows.Forms.CheckBox();
            this.chkSimulateControlKey = new System.Windows.Forms.CheckBox();
            this.cmdPerform = new System.Windows.Forms.Button();
            this.lblCurrentState = new System.Windows.Forms.Label();
            this.lstCurrentState = new System.Windows.Forms.ListBox();
            this.cboPerformAction = new System.Windows.Forms.ComboBox();
            this.lblAction = new System.Windows.Forms.Label();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTree1)).BeginInit();
            this.groupBox1.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraTree1
            // 
            resources.ApplyResources(this.ultraTree1, "ultraTree1");
            this.ultraTree1.Name = "ultraTree1";
            this.ultraTree1.AfterSelect += new Infragistics.Win.UltraWinTree.AfterNodeSelectEventHandler(this.ultraTree1_AfterSelect);
            this.ultraTree1.Leave += new System.EventHandler(this.ultraTree1_Leave);
            // 
            // groupBox1
            // 
            this.groupBox1.Controls.Add(this.chkSimulateShiftKey);
            this.groupBox1.Controls.Add(this.chkSimulateControlKey);
            this.groupBox1.Controls.Add(this.cmdPerform);
            this.groupBox1.Controls.Add(this.lblCurrentState);
            this.groupBox1.Controls.Add(this.lstCurrentState);
            this.groupBox1.Controls.Add(this.cboPerformAction);
            this.groupBox1.Controls.Add(this.lblAction);
            resources.ApplyResources(this.groupBox1, "groupBox1");
            this.groupBox1.Name = "groupBox1";
            this.groupBox1.TabStop = false;
            this.groupBox1.Enter += new System.EventHandler(this.groupBox1_Enter);
            // 
            // chkSimulateShiftKey
            // 
            resources.ApplyResources(this.chkSimulateShiftKey, "chkSimulateShiftKey");
            this.chkSimulateShiftKey.Name = "chkSimulateShiftKey";
            // 
            // chkSimulateControlKey
            // 
            resources.ApplyResources(this.chkSimulateControlKey, "chkSimulateControlKey");
            this.chkSimulateControlKey.Name = "chkSimulateControlKey";
            // 
            // cmdPerform
            // 
            resources.ApplyResources(this.cmdPerform, "cmdPerform");
            this.cmdPerform.Name = "cmdPerform";
            this.cmdPerform.Click += new System.EventHandler(this.cmdPerform_Click);
            // 
            // lblCurrentState
            // 
            resources.ApplyResources(this.lblCurrentState, "lblCurrentState");
            this.lblCurrentState.Name = "lblCurrentState";
            this.lblCurrentState.Click += new System.EventHandler(this.lblCurrentState_Click);
            // 
            // lstCurrentState
            // 
            resources.ApplyResources(this.lstCurrentState, "lstCurrentState");
            this.lstCurrentState.Name = "lstCurrentState";
            this.lstCurrentState.SelectedIndexChanged += new System.EventHandler(this.lstCurrentState_SelectedIndexChanged);
            // 
            // cboPerformAction
            // 
            resources.ApplyResources(this.cboPerformAction, "cboPerformAction");
            this.cboPerformAction.Name = "cboPerformAction";
            this.cboPerformAction.SelectedIndexChanged += new System.EventHandler(this.cboPerformAction_SelectedIndexChanged);
            // 
            // lblAction
            // 
            resources.ApplyResources(this.lblAction, "lblAction");
            this.lblAction.Name = "lblAction";
            this.lblAction.Click += new System.EventHandler(this.lblAction_Click);
            // 
            // Form1
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.groupBox1);
            this.Controls.Add(this.ultraTree1);
            this.Name = "Form1";
            this.Load += new System.EventHandler(this.Form1_Load);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTree1)).EndInit();
            this.groupBox1.ResumeLayout(false);
            this.groupBox1.PerformLayout();
            this.ResumeLayout(false);
		}

		#endregion

#endregion //Methods

#region Fields

        private Infragistics.Win.UltraWinTree.UltraTree ultraTree1;
        private System.Windows.Forms.GroupBox groupBox1;
        internal System.Windows.Forms.CheckBox chkSimulateShiftKey;
        internal System.Windows.Forms.CheckBox chkSimulateControlKey;
        internal System.Windows.Forms.Button cmdPerform;
        internal System.Windows.Forms.Label lblCurrentState;
        internal System.Windows.Forms.ListBox lstCurrentState;
        internal System.Windows.Forms.ComboBox cboPerformAction;
        internal System.Windows.Forms.Label lblAction;

#endregion //Fields

#region Properties

#endregion //Properties

	}
}

#pragma warning restore 1591
