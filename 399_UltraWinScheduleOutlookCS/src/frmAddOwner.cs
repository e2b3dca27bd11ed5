using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;

namespace UltraWinSchedule_Outlook_CS
{
	/// <summary>
	/// Asks for the key and name of a new owner and adds it to the calendar. NewOwner is the owner
	/// added, or null when the dialog was cancelled.
	/// </summary>
	public class frmAddOwner : Form
	{
		private Label lblKey;
		private TextBox txtKey;
		private Label lblName;
		private TextBox txtName;
		private Label lblError;
		private Button btnOK;
		private Button btnCancel;

		private UltraCalendarInfo calendarInfo;
		private UltraCalendarLook calendarLook;
		private Owner newOwner;

		public frmAddOwner()
		{
			this.InitializeComponent();
		}

		private void InitializeComponent()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmAddOwner));
			this.lblKey = new Label();
			this.txtKey = new TextBox();
			this.lblName = new Label();
			this.txtName = new TextBox();
			this.lblError = new Label();
			this.btnOK = new Button();
			this.btnCancel = new Button();
			this.SuspendLayout();
			resources.ApplyResources(this.lblKey, "lblKey");
			this.lblKey.Name = "lblKey";
			resources.ApplyResources(this.txtKey, "txtKey");
			this.txtKey.Name = "txtKey";
			resources.ApplyResources(this.lblName, "lblName");
			this.lblName.Name = "lblName";
			resources.ApplyResources(this.txtName, "txtName");
			this.txtName.Name = "txtName";
			resources.ApplyResources(this.lblError, "lblError");
			this.lblError.ForeColor = Color.Red;
			this.lblError.Name = "lblError";
			resources.ApplyResources(this.btnOK, "btnOK");
			this.btnOK.Name = "btnOK";
			this.btnOK.Click += new EventHandler(this.btnOK_Click);
			resources.ApplyResources(this.btnCancel, "btnCancel");
			this.btnCancel.DialogResult = DialogResult.Cancel;
			this.btnCancel.Name = "btnCancel";
			this.AcceptButton = this.btnOK;
			this.CancelButton = this.btnCancel;
			resources.ApplyResources(this, "$this");
			this.Controls.Add(this.lblKey);
			this.Controls.Add(this.txtKey);
			this.Controls.Add(this.lblName);
			this.Controls.Add(this.txtName);
			this.Controls.Add(this.lblError);
			this.Controls.Add(this.btnOK);
			this.Controls.Add(this.btnCancel);
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "frmAddOwner";
			this.ShowInTaskbar = false;
			this.StartPosition = FormStartPosition.CenterParent;
			this.ResumeLayout(false);
			this.PerformLayout();
		}

		/// <summary>The owner added by the last ShowMe, or null.</summary>
		public Owner NewOwner
		{
			get { return this.newOwner; }
		}

		/// <summary>Shows the dialog for the calendar; on OK the owner is added to its owners.</summary>
		public void ShowMe(UltraCalendarInfo calendarInfo, UltraCalendarLook calendarLook)
		{
			this.calendarInfo = calendarInfo;
			this.calendarLook = calendarLook;
			this.newOwner = null;
			this.ShowDialog();
		}

		/// <summary>
		/// Adds the owner when the key is given and not used by another owner (the name defaults to the
		/// key); otherwise says what is wrong and keeps the dialog open.
		/// </summary>
		private void btnOK_Click(object sender, EventArgs e)
		{
			string key = this.txtKey.Text.Trim();
			string name = this.txtName.Text.Trim();

			if (key.Length == 0)
			{
				this.lblError.Text = "Enter a key for the owner.";
				return;
			}

			if (this.calendarInfo.Owners.Exists(key))
			{
				this.lblError.Text = "An owner with the key '" + key + "' exists already.";
				return;
			}

			this.newOwner = this.calendarInfo.Owners.Add(key, name.Length > 0 ? name : key);
			this.DialogResult = DialogResult.OK;
		}
	}
}
