/*
 * Shows a form whose combo editor holds four fixed items, and logs that editor's leave, validation
 * and item-not-in-list events into a list box so their order can be watched. A check box switches
 * the editor's LimitToList setting at run time, and a button empties the log. Main loads a style
 * library before running the form.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;

namespace LimitToList_CS
{
    public class Form1 : System.Windows.Forms.Form 
    {
		private Infragistics.Win.UltraWinEditors.UltraComboEditor ultraComboEditor1;
		private System.Windows.Forms.Button btnClearLog;
		private System.Windows.Forms.ListBox lstLog;
		private System.Windows.Forms.Label lblLog;
		private System.Windows.Forms.CheckBox chkUseLimitToList;
		/// <summary>
		/// Only disposed when Dispose is called with disposing true and the container exists.
		/// </summary>
		private System.ComponentModel.Container components = null;

		public Form1()
		{
			InitializeComponent();
		}

		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		private void InitializeComponent()
		{
			Infragistics.Win.ValueListItem newItem1 = new Infragistics.Win.ValueListItem();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
			Infragistics.Win.ValueListItem newItem2 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem newItem3 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem newItem4 = new Infragistics.Win.ValueListItem();
			this.ultraComboEditor1 = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.btnClearLog = new System.Windows.Forms.Button();
			this.lstLog = new System.Windows.Forms.ListBox();
			this.lblLog = new System.Windows.Forms.Label();
			this.chkUseLimitToList = new System.Windows.Forms.CheckBox();
			((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor1)).BeginInit();
			this.SuspendLayout();
			// 
			// ultraComboEditor1
			// 
			newItem1.DataValue = "n";
			resources.ApplyResources(newItem1, "valueListItem1");
			newItem1.ForceApplyResources = "";
			newItem2.DataValue = "e";
			resources.ApplyResources(newItem2, "valueListItem2");
			newItem2.ForceApplyResources = "";
			newItem3.DataValue = "s";
			resources.ApplyResources(newItem3, "valueListItem3");
			newItem3.ForceApplyResources = "";
			newItem4.DataValue = "w";
			resources.ApplyResources(newItem4, "valueListItem4");
			newItem4.ForceApplyResources = "";
			this.ultraComboEditor1.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            newItem1,
            newItem2,
            newItem3,
            newItem4});
			this.ultraComboEditor1.LimitToList = true;
			resources.ApplyResources(this.ultraComboEditor1, "ultraComboEditor1");
			this.ultraComboEditor1.Name = "ultraComboEditor1";
			this.ultraComboEditor1.ItemNotInList += new Infragistics.Win.UltraWinEditors.UltraComboEditor.ItemNotInListEventHandler(this.ultraComboEditor1_ItemNotInList);
			this.ultraComboEditor1.Leave += new System.EventHandler(this.ultraComboEditor1_Leave);
			this.ultraComboEditor1.Validating += new System.ComponentModel.CancelEventHandler(this.ultraComboEditor1_Validating);
			this.ultraComboEditor1.Validated += new System.EventHandler(this.ultraComboEditor1_Validated);
			// 
			// btnClearLog
			// 
			resources.ApplyResources(this.btnClearLog, "btnClearLog");
			this.btnClearLog.Name = "btnClearLog";
			this.btnClearLog.Click += new System.EventHandler(this.btnClearLog_Click);
			// 
			// lstLog
			// 
			resources.ApplyResources(this.lstLog, "lstLog");
			this.lstLog.Name = "lstLog";
			// 
			// lblLog
			// 
			resources.ApplyResources(this.lblLog, "lblLog");
			this.lblLog.Name = "lblLog";
			// 
			// chkUseLimitToList
			// 
			this.chkUseLimitToList.Checked = true;
			this.chkUseLimitToList.CheckState = System.Windows.Forms.CheckState.Checked;
			resources.ApplyResources(this.chkUseLimitToList, "chkUseLimitToList");
			this.chkUseLimitToList.Name = "chkUseLimitToList";
			this.chkUseLimitToList.CheckedChanged += new System.EventHandler(this.chkUseLimitToList_CheckedChanged);
			// 
			// Form1
			// 
			resources.ApplyResources(this, "$this");
			this.Controls.Add(this.chkUseLimitToList);
			this.Controls.Add(this.lblLog);
			this.Controls.Add(this.lstLog);
			this.Controls.Add(this.btnClearLog);
			this.Controls.Add(this.ultraComboEditor1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "Form1";
			this.Load += new System.EventHandler(this.Form1_Load);
			((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor1)).EndInit();
			this.ResumeLayout(false);
			this.PerformLayout();

        }	
		

		#region(Main)

		[STAThread]
		static void Main()
		{
			Infragistics.StyleLibrary.GetStyleLibrary libStyle = new Infragistics.StyleLibrary.GetStyleLibrary();

            // Styles are loaded before Application.Run constructs and shows the form.
            Infragistics.Win.AppStyling.StyleManager.Load(libStyle.GetIsl());

			Application.Run(new Form1());
		}
		#endregion

		/// <summary>
		/// Selects the first item, whose data value is "n", so the editor starts on a value that is
		/// in its list.
		/// </summary>
		private void Form1_Load( object sender, System.EventArgs e )
		{
			//Set Initial Value
			this.ultraComboEditor1.SelectedIndex = 0;
		}

		//********************** Events **********************
		#region Events
		/// <summary>
		/// Leave
		/// </summary>
		private void ultraComboEditor1_Leave( object sender, System.EventArgs e )
		{
			// Leave, Validating and Validated each add one line, so the list box shows the order
			// in which they fire.
			this.lstLog.Items.Add( Strings.Leave );

		}

		/// <summary>
		/// ItemNotInList
		/// </summary>
		private void ultraComboEditor1_ItemNotInList( object sender, Infragistics.Win.UltraWinEditors.ValidationErrorEventArgs e )
		{
            // Logs the rejected text next to the last value the editor accepted.
            this.lstLog.Items.Add(String.Format(Strings.ItemNotInList + "\t" + Strings.InvalidText + " = {0}  LastValidValue = {1}", e.InvalidText, e.LastValidValue));
		}

		private void ultraComboEditor1_Validating( object sender, System.ComponentModel.CancelEventArgs e )
		{
			lstLog.Items.Add( Strings.Validating );
		}

		private void ultraComboEditor1_Validated( object sender, System.EventArgs e )
		{
			lstLog.Items.Add( Strings.Validated );
		}
		#endregion

		private void btnClearLog_Click( object sender, System.EventArgs e )
		{
			this.lstLog.Items.Clear();
		}

		private void chkUseLimitToList_CheckedChanged( object sender, System.EventArgs e )
		{
			// Keeps the editor's LimitToList setting equal to the check box, which starts checked
			// to match the designer's initial true.
			this.ultraComboEditor1.LimitToList = this.chkUseLimitToList.Checked;
		}

    }
}
