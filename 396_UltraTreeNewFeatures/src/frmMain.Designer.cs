namespace UltraTree_NewFeatures
{
	partial class frmMain
	{
		private System.ComponentModel.IContainer components = null;

		protected override void Dispose(bool disposing)
		{
			if (disposing && components != null)
				components.Dispose();
			base.Dispose(disposing);
		}

		private void InitializeComponent()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmMain));
			this.splitter1 = new System.Windows.Forms.Splitter();
			this.panel1 = new System.Windows.Forms.Panel();
			this.ultraColorPicker1 = new Infragistics.Win.UltraWinEditors.UltraColorPicker();
			this.ultraFontNameEditor1 = new Infragistics.Win.UltraWinEditors.UltraFontNameEditor();
			this.ultraDateTimeEditor1 = new Infragistics.Win.UltraWinEditors.UltraDateTimeEditor();
			this.groupBox2 = new System.Windows.Forms.GroupBox();
			this.textBox1 = new System.Windows.Forms.TextBox();
			this.button1 = new System.Windows.Forms.Button();
			this.groupBox1 = new System.Windows.Forms.GroupBox();
			this.listBox1 = new System.Windows.Forms.ListBox();
			this.ultraTree1 = new Infragistics.Win.UltraWinTree.UltraTree();
			this.panel1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraColorPicker1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraFontNameEditor1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraDateTimeEditor1)).BeginInit();
			this.groupBox2.SuspendLayout();
			this.groupBox1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraTree1)).BeginInit();
			this.SuspendLayout();
			resources.ApplyResources(this.splitter1, "splitter1");
			this.splitter1.Name = "splitter1";
			this.splitter1.TabStop = false;
			this.panel1.Controls.Add(this.ultraColorPicker1);
			this.panel1.Controls.Add(this.ultraFontNameEditor1);
			this.panel1.Controls.Add(this.ultraDateTimeEditor1);
			this.panel1.Controls.Add(this.groupBox2);
			this.panel1.Controls.Add(this.button1);
			this.panel1.Controls.Add(this.groupBox1);
			resources.ApplyResources(this.panel1, "panel1");
			this.panel1.Name = "panel1";
			resources.ApplyResources(this.ultraColorPicker1, "ultraColorPicker1");
			this.ultraColorPicker1.Name = "ultraColorPicker1";
			resources.ApplyResources(this.ultraFontNameEditor1, "ultraFontNameEditor1");
			this.ultraFontNameEditor1.Name = "ultraFontNameEditor1";
			this.ultraDateTimeEditor1.DateTime = new System.DateTime(2003, 9, 15, 0, 0, 0, 0);
			resources.ApplyResources(this.ultraDateTimeEditor1, "ultraDateTimeEditor1");
			this.ultraDateTimeEditor1.Name = "ultraDateTimeEditor1";
			this.ultraDateTimeEditor1.Value = new System.DateTime(2003, 9, 15, 0, 0, 0, 0);
			this.groupBox2.Controls.Add(this.textBox1);
			resources.ApplyResources(this.groupBox2, "groupBox2");
			this.groupBox2.Name = "groupBox2";
			this.groupBox2.TabStop = false;
			resources.ApplyResources(this.textBox1, "textBox1");
			this.textBox1.Name = "textBox1";
			this.textBox1.ReadOnly = true;
			resources.ApplyResources(this.button1, "button1");
			this.button1.Name = "button1";
			this.button1.Click += new System.EventHandler(this.button1_Click);
			this.groupBox1.Controls.Add(this.listBox1);
			resources.ApplyResources(this.groupBox1, "groupBox1");
			this.groupBox1.Name = "groupBox1";
			this.groupBox1.TabStop = false;
			this.groupBox1.Tag = "";
			resources.ApplyResources(this.listBox1, "listBox1");
			this.listBox1.Name = "listBox1";
			this.listBox1.SelectedIndexChanged += new System.EventHandler(this.listBox1_SelectedIndexChanged);
			resources.ApplyResources(this.ultraTree1, "ultraTree1");
			this.ultraTree1.Name = "ultraTree1";
			resources.ApplyResources(this, "$this");
			this.Controls.Add(this.splitter1);
			this.Controls.Add(this.panel1);
			this.Controls.Add(this.ultraTree1);
			this.Name = "frmMain";
			this.Load += new System.EventHandler(this.frmMain_Load);
			this.panel1.ResumeLayout(false);
			this.panel1.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraColorPicker1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraFontNameEditor1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraDateTimeEditor1)).EndInit();
			this.groupBox2.ResumeLayout(false);
			this.groupBox2.PerformLayout();
			this.groupBox1.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.ultraTree1)).EndInit();
			this.ResumeLayout(false);
		}

		internal System.Windows.Forms.Splitter splitter1;
		internal System.Windows.Forms.Panel panel1;
		internal Infragistics.Win.UltraWinEditors.UltraColorPicker ultraColorPicker1;
		internal Infragistics.Win.UltraWinEditors.UltraFontNameEditor ultraFontNameEditor1;
		internal Infragistics.Win.UltraWinEditors.UltraDateTimeEditor ultraDateTimeEditor1;
		internal System.Windows.Forms.GroupBox groupBox2;
		internal System.Windows.Forms.TextBox textBox1;
		internal System.Windows.Forms.Button button1;
		internal System.Windows.Forms.GroupBox groupBox1;
		internal System.Windows.Forms.ListBox listBox1;
		internal Infragistics.Win.UltraWinTree.UltraTree ultraTree1;
	}
}
