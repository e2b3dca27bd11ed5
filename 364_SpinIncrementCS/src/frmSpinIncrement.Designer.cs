namespace SpinIncrement_CS
{
	partial class frmSpinIncrement
	{
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components = null;

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		/// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
		protected override void Dispose(bool disposing)
		{
			if (disposing && (components != null))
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
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmSpinIncrement));
			Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
			this.label4 = new System.Windows.Forms.Label();
			this.label3 = new System.Windows.Forms.Label();
			this.label2 = new System.Windows.Forms.Label();
			this.label1 = new System.Windows.Forms.Label();
			this.ultraMaskedEdit1 = new Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit();
			this.ultraDateTimeEditor1 = new Infragistics.Win.UltraWinEditors.UltraDateTimeEditor();
			this.ultraNumericEditor1 = new Infragistics.Win.UltraWinEditors.UltraNumericEditor();
			this.ultraCurrencyEditor1 = new Infragistics.Win.UltraWinEditors.UltraCurrencyEditor();
			this.label6 = new System.Windows.Forms.Label();
			this.label7 = new System.Windows.Forms.Label();
			this.lblMaxUltraMaskedEdit = new System.Windows.Forms.Label();
			this.lblMinUltraMaskedEdit = new System.Windows.Forms.Label();
			this.lblMaxUltraDateTimeEditor = new System.Windows.Forms.Label();
			this.lblMinUltraDateTimeEditor = new System.Windows.Forms.Label();
			this.lblMaxUltraCurrencyEditor = new System.Windows.Forms.Label();
			this.lblMinUltraCurrencyEditor = new System.Windows.Forms.Label();
			this.lblMaxUltraNumericEditor = new System.Windows.Forms.Label();
			this.lblMinUltraNumericEditor = new System.Windows.Forms.Label();
			this.ckUltraMaskedEdit = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.ckUltraDateTimeEditor = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.ckUltraCurrencyEditor = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.ckUltraNumericEditor = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.ultraLabel1 = new Infragistics.Win.Misc.UltraLabel();
			this.label5 = new System.Windows.Forms.Label();
			this.cboIncrementUltraNumericEditor = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.cboIncrementUltraCurrencyEditor = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.cboIncrementUltraDateTimeEditor = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.cboIncrementUltraMaskedEdit = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			((System.ComponentModel.ISupportInitialize)(this.ultraDateTimeEditor1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraNumericEditor1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCurrencyEditor1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ckUltraMaskedEdit)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ckUltraDateTimeEditor)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ckUltraCurrencyEditor)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ckUltraNumericEditor)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.cboIncrementUltraNumericEditor)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.cboIncrementUltraCurrencyEditor)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.cboIncrementUltraDateTimeEditor)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.cboIncrementUltraMaskedEdit)).BeginInit();
			this.SuspendLayout();
			// 
			// label4
			// 
			resources.ApplyResources(this.label4, "label4");
			this.label4.Name = "label4";
			// 
			// label3
			// 
			resources.ApplyResources(this.label3, "label3");
			this.label3.Name = "label3";
			// 
			// label2
			// 
			resources.ApplyResources(this.label2, "label2");
			this.label2.Name = "label2";
			// 
			// label1
			// 
			resources.ApplyResources(this.label1, "label1");
			this.label1.Name = "label1";
			// 
			// ultraMaskedEdit1
			// 
			resources.ApplyResources(this.ultraMaskedEdit1, "ultraMaskedEdit1");
			this.ultraMaskedEdit1.Name = "ultraMaskedEdit1";
			this.ultraMaskedEdit1.NonAutoSizeHeight = 20;
			// 
			// ultraDateTimeEditor1
			// 
			resources.ApplyResources(this.ultraDateTimeEditor1, "ultraDateTimeEditor1");
			this.ultraDateTimeEditor1.MaskInput = "{LOC}mm/dd/yyyy hh:mm:ss tt";
			this.ultraDateTimeEditor1.Name = "ultraDateTimeEditor1";
			// 
			// ultraNumericEditor1
			// 
			resources.ApplyResources(this.ultraNumericEditor1, "ultraNumericEditor1");
			this.ultraNumericEditor1.Name = "ultraNumericEditor1";
			// 
			// ultraCurrencyEditor1
			// 
			resources.ApplyResources(this.ultraCurrencyEditor1, "ultraCurrencyEditor1");
			this.ultraCurrencyEditor1.Name = "ultraCurrencyEditor1";
			// 
			// label6
			// 
			resources.ApplyResources(this.label6, "label6");
			this.label6.Name = "label6";
			// 
			// label7
			// 
			resources.ApplyResources(this.label7, "label7");
			this.label7.Name = "label7";
			// 
			// lblMaxUltraMaskedEdit
			// 
			resources.ApplyResources(this.lblMaxUltraMaskedEdit, "lblMaxUltraMaskedEdit");
			this.lblMaxUltraMaskedEdit.Name = "lblMaxUltraMaskedEdit";
			// 
			// lblMinUltraMaskedEdit
			// 
			resources.ApplyResources(this.lblMinUltraMaskedEdit, "lblMinUltraMaskedEdit");
			this.lblMinUltraMaskedEdit.Name = "lblMinUltraMaskedEdit";
			// 
			// lblMaxUltraDateTimeEditor
			// 
			resources.ApplyResources(this.lblMaxUltraDateTimeEditor, "lblMaxUltraDateTimeEditor");
			this.lblMaxUltraDateTimeEditor.Name = "lblMaxUltraDateTimeEditor";
			// 
			// lblMinUltraDateTimeEditor
			// 
			resources.ApplyResources(this.lblMinUltraDateTimeEditor, "lblMinUltraDateTimeEditor");
			this.lblMinUltraDateTimeEditor.Name = "lblMinUltraDateTimeEditor";
			// 
			// lblMaxUltraCurrencyEditor
			// 
			resources.ApplyResources(this.lblMaxUltraCurrencyEditor, "lblMaxUltraCurrencyEditor");
			this.lblMaxUltraCurrencyEditor.Name = "lblMaxUltraCurrencyEditor";
			// 
			// lblMinUltraCurrencyEditor
			// 
			resources.ApplyResources(this.lblMinUltraCurrencyEditor, "lblMinUltraCurrencyEditor");
			this.lblMinUltraCurrencyEditor.Name = "lblMinUltraCurrencyEditor";
			// 
			// lblMaxUltraNumericEditor
			// 
			resources.ApplyResources(this.lblMaxUltraNumericEditor, "lblMaxUltraNumericEditor");
			this.lblMaxUltraNumericEditor.Name = "lblMaxUltraNumericEditor";
			// 
			// lblMinUltraNumericEditor
			// 
			resources.ApplyResources(this.lblMinUltraNumericEditor, "lblMinUltraNumericEditor");
			this.lblMinUltraNumericEditor.Name = "lblMinUltraNumericEditor";
			// 
			// ckUltraMaskedEdit
			// 
			this.ckUltraMaskedEdit.Checked = true;
			this.ckUltraMaskedEdit.CheckState = System.Windows.Forms.CheckState.Checked;
			resources.ApplyResources(this.ckUltraMaskedEdit, "ckUltraMaskedEdit");
			this.ckUltraMaskedEdit.Name = "ckUltraMaskedEdit";
			this.ckUltraMaskedEdit.CheckedChanged += new System.EventHandler(this.CheckEditor_CheckedChanged);
			// 
			// ckUltraDateTimeEditor
			// 
			this.ckUltraDateTimeEditor.Checked = true;
			this.ckUltraDateTimeEditor.CheckState = System.Windows.Forms.CheckState.Checked;
			resources.ApplyResources(this.ckUltraDateTimeEditor, "ckUltraDateTimeEditor");
			this.ckUltraDateTimeEditor.Name = "ckUltraDateTimeEditor";
			this.ckUltraDateTimeEditor.CheckedChanged += new System.EventHandler(this.CheckEditor_CheckedChanged);
			// 
			// ckUltraCurrencyEditor
			// 
			this.ckUltraCurrencyEditor.Checked = true;
			this.ckUltraCurrencyEditor.CheckState = System.Windows.Forms.CheckState.Checked;
			resources.ApplyResources(this.ckUltraCurrencyEditor, "ckUltraCurrencyEditor");
			this.ckUltraCurrencyEditor.Name = "ckUltraCurrencyEditor";
			this.ckUltraCurrencyEditor.CheckedChanged += new System.EventHandler(this.CheckEditor_CheckedChanged);
			// 
			// ckUltraNumericEditor
			// 
			this.ckUltraNumericEditor.Checked = true;
			this.ckUltraNumericEditor.CheckState = System.Windows.Forms.CheckState.Checked;
			resources.ApplyResources(this.ckUltraNumericEditor, "ckUltraNumericEditor");
			this.ckUltraNumericEditor.Name = "ckUltraNumericEditor";
			this.ckUltraNumericEditor.CheckedChanged += new System.EventHandler(this.CheckEditor_CheckedChanged);
			// 
			// ultraLabel1
			// 
			resources.ApplyResources(this.ultraLabel1, "ultraLabel1");
			appearance1.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(231)))), ((int)(((byte)(242)))), ((int)(((byte)(250)))));
			appearance1.BorderColor = System.Drawing.Color.FromArgb(((int)(((byte)(224)))), ((int)(((byte)(224)))), ((int)(((byte)(224)))));
			resources.ApplyResources(appearance1, "appearance1");
			this.ultraLabel1.Appearance = appearance1;
			this.ultraLabel1.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid;
			this.ultraLabel1.Name = "ultraLabel1";
			// 
			// label5
			// 
			resources.ApplyResources(this.label5, "label5");
			this.label5.Name = "label5";
			// 
			// cboIncrementUltraNumericEditor
			// 
			this.cboIncrementUltraNumericEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown;
			resources.ApplyResources(this.cboIncrementUltraNumericEditor, "cboIncrementUltraNumericEditor");
			this.cboIncrementUltraNumericEditor.Name = "cboIncrementUltraNumericEditor";
			this.cboIncrementUltraNumericEditor.ValueChanged += new System.EventHandler(this.cboIncrementUltraNumericEditor_ValueChanged);
			// 
			// cboIncrementUltraCurrencyEditor
			// 
			this.cboIncrementUltraCurrencyEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown;
			resources.ApplyResources(this.cboIncrementUltraCurrencyEditor, "cboIncrementUltraCurrencyEditor");
			this.cboIncrementUltraCurrencyEditor.Name = "cboIncrementUltraCurrencyEditor";
			this.cboIncrementUltraCurrencyEditor.ValueChanged += new System.EventHandler(this.cboIncrementUltraCurrencyEditor_ValueChanged);
			// 
			// cboIncrementUltraDateTimeEditor
			// 
			this.cboIncrementUltraDateTimeEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown;
			resources.ApplyResources(this.cboIncrementUltraDateTimeEditor, "cboIncrementUltraDateTimeEditor");
			this.cboIncrementUltraDateTimeEditor.Name = "cboIncrementUltraDateTimeEditor";
			this.cboIncrementUltraDateTimeEditor.ValueChanged += new System.EventHandler(this.cboIncrementUltraDateTimeEditor_ValueChanged);
			// 
			// cboIncrementUltraMaskedEdit
			// 
			this.cboIncrementUltraMaskedEdit.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown;
			resources.ApplyResources(this.cboIncrementUltraMaskedEdit, "cboIncrementUltraMaskedEdit");
			this.cboIncrementUltraMaskedEdit.Name = "cboIncrementUltraMaskedEdit";
			this.cboIncrementUltraMaskedEdit.ValueChanged += new System.EventHandler(this.cboIncrementUltraMaskedEdit_ValueChanged);
			// 
			// frmSpinIncrement
			// 
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(250)))), ((int)(((byte)(250)))), ((int)(((byte)(250)))));
			this.Controls.Add(this.cboIncrementUltraMaskedEdit);
			this.Controls.Add(this.cboIncrementUltraDateTimeEditor);
			this.Controls.Add(this.cboIncrementUltraCurrencyEditor);
			this.Controls.Add(this.cboIncrementUltraNumericEditor);
			this.Controls.Add(this.label5);
			this.Controls.Add(this.ultraLabel1);
			this.Controls.Add(this.label6);
			this.Controls.Add(this.label7);
			this.Controls.Add(this.lblMaxUltraMaskedEdit);
			this.Controls.Add(this.lblMinUltraMaskedEdit);
			this.Controls.Add(this.lblMaxUltraDateTimeEditor);
			this.Controls.Add(this.lblMinUltraDateTimeEditor);
			this.Controls.Add(this.lblMaxUltraCurrencyEditor);
			this.Controls.Add(this.lblMinUltraCurrencyEditor);
			this.Controls.Add(this.lblMaxUltraNumericEditor);
			this.Controls.Add(this.lblMinUltraNumericEditor);
			this.Controls.Add(this.ckUltraMaskedEdit);
			this.Controls.Add(this.ckUltraDateTimeEditor);
			this.Controls.Add(this.ckUltraCurrencyEditor);
			this.Controls.Add(this.ckUltraNumericEditor);
			this.Controls.Add(this.label4);
			this.Controls.Add(this.label3);
			this.Controls.Add(this.label2);
			this.Controls.Add(this.label1);
			this.Controls.Add(this.ultraMaskedEdit1);
			this.Controls.Add(this.ultraDateTimeEditor1);
			this.Controls.Add(this.ultraNumericEditor1);
			this.Controls.Add(this.ultraCurrencyEditor1);
			this.Name = "frmSpinIncrement";
			this.Load += new System.EventHandler(this.frmSpinIncrement_Load);
			((System.ComponentModel.ISupportInitialize)(this.ultraDateTimeEditor1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraNumericEditor1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCurrencyEditor1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ckUltraMaskedEdit)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ckUltraDateTimeEditor)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ckUltraCurrencyEditor)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ckUltraNumericEditor)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.cboIncrementUltraNumericEditor)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.cboIncrementUltraCurrencyEditor)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.cboIncrementUltraDateTimeEditor)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.cboIncrementUltraMaskedEdit)).EndInit();
			this.ResumeLayout(false);
			this.PerformLayout();
		}

		#endregion

		private System.Windows.Forms.Label label4;
		private System.Windows.Forms.Label label3;
		private System.Windows.Forms.Label label2;
		private System.Windows.Forms.Label label1;
		private Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit ultraMaskedEdit1;
		private Infragistics.Win.UltraWinEditors.UltraDateTimeEditor ultraDateTimeEditor1;
		private Infragistics.Win.UltraWinEditors.UltraNumericEditor ultraNumericEditor1;
		private Infragistics.Win.UltraWinEditors.UltraCurrencyEditor ultraCurrencyEditor1;
		private System.Windows.Forms.Label label6;
		private System.Windows.Forms.Label label7;
		private System.Windows.Forms.Label lblMaxUltraMaskedEdit;
		private System.Windows.Forms.Label lblMinUltraMaskedEdit;
		private System.Windows.Forms.Label lblMaxUltraDateTimeEditor;
		private System.Windows.Forms.Label lblMinUltraDateTimeEditor;
		private System.Windows.Forms.Label lblMaxUltraCurrencyEditor;
		private System.Windows.Forms.Label lblMinUltraCurrencyEditor;
		private System.Windows.Forms.Label lblMaxUltraNumericEditor;
		private System.Windows.Forms.Label lblMinUltraNumericEditor;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor ckUltraMaskedEdit;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor ckUltraDateTimeEditor;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor ckUltraCurrencyEditor;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor ckUltraNumericEditor;
		private Infragistics.Win.Misc.UltraLabel ultraLabel1;
		private System.Windows.Forms.Label label5;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor cboIncrementUltraNumericEditor;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor cboIncrementUltraCurrencyEditor;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor cboIncrementUltraDateTimeEditor;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor cboIncrementUltraMaskedEdit;
	}
}
