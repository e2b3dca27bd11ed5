/*
 * Modal options dialog that edits four settings: adjusting appointment times, showing a message
 * and its text, and prompting to save changes. The caller passes the current values to
 * LaunchDialog, which loads them into the controls and blocks in ShowDialog. The caller then reads
 * the new values back through the read-only properties. The OK button starts disabled and is
 * enabled by any check or text change made after loading. The message box is enabled only while
 * the display-message box is checked.
 */
using System;
using System.Windows.Forms;
using System.ComponentModel;
using Infragistics.Win.UltraWinSchedule;

namespace LogicalDay_CS
{
	public class frmOptions : System.Windows.Forms.Form
	{
		private System.Windows.Forms.Button cmdOk;
		private System.Windows.Forms.Button cmdCancel;
		private System.Windows.Forms.GroupBox fraOptions;
		private System.Windows.Forms.CheckBox chkAdjustAppointmentTimes;
		private System.Windows.Forms.CheckBox chkDisplayMessage;
		private System.Windows.Forms.TextBox txtMessage;
		private System.Windows.Forms.CheckBox chkPrompt;
		private System.ComponentModel.Container components = null;

		#region Constructors and Initialization
		public frmOptions()
		{
			InitializeComponent();

			// Initialize UI state
			InitializeUI();
		}

		private void InitializeComponent()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmOptions));
			this.cmdOk = new System.Windows.Forms.Button();
			this.cmdCancel = new System.Windows.Forms.Button();
			this.fraOptions = new System.Windows.Forms.GroupBox();
			this.chkPrompt = new System.Windows.Forms.CheckBox();
			this.txtMessage = new System.Windows.Forms.TextBox();
			this.chkDisplayMessage = new System.Windows.Forms.CheckBox();
			this.chkAdjustAppointmentTimes = new System.Windows.Forms.CheckBox();
			this.fraOptions.SuspendLayout();
			this.SuspendLayout();

			// 
			// cmdOk
			// 
			resources.ApplyResources(this.cmdOk, "cmdOk");
			this.cmdOk.Name = "cmdOk";
			this.cmdOk.Click += new System.EventHandler(this.cmdOk_Click);

			// 
			// cmdCancel
			// 
			this.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			resources.ApplyResources(this.cmdCancel, "cmdCancel");
			this.cmdCancel.Name = "cmdCancel";
			this.cmdCancel.Click += new System.EventHandler(this.cmdCancel_Click);

			// 
			// fraOptions
			// 
			this.fraOptions.Controls.Add(this.chkPrompt);
			this.fraOptions.Controls.Add(this.txtMessage);
			this.fraOptions.Controls.Add(this.chkDisplayMessage);
			this.fraOptions.Controls.Add(this.chkAdjustAppointmentTimes);
			resources.ApplyResources(this.fraOptions, "fraOptions");
			this.fraOptions.Name = "fraOptions";
			this.fraOptions.TabStop = false;

			// 
			// chkPrompt
			// 
			resources.ApplyResources(this.chkPrompt, "chkPrompt");
			this.chkPrompt.Name = "chkPrompt";

			// 
			// txtMessage
			// 
			resources.ApplyResources(this.txtMessage, "txtMessage");
			this.txtMessage.Name = "txtMessage";

			// 
			// chkDisplayMessage
			// 
			this.chkDisplayMessage.Checked = true;
			this.chkDisplayMessage.CheckState = System.Windows.Forms.CheckState.Checked;
			resources.ApplyResources(this.chkDisplayMessage, "chkDisplayMessage");
			this.chkDisplayMessage.Name = "chkDisplayMessage";

			// 
			// chkAdjustAppointmentTimes
			// 
			resources.ApplyResources(this.chkAdjustAppointmentTimes, "chkAdjustAppointmentTimes");
			this.chkAdjustAppointmentTimes.Name = "chkAdjustAppointmentTimes";

			// 
			// frmOptions
			// 
			this.AcceptButton = this.cmdOk;
			resources.ApplyResources(this, "$this");
			this.CancelButton = this.cmdCancel;
			this.Controls.Add(this.fraOptions);
			this.Controls.Add(this.cmdCancel);
			this.Controls.Add(this.cmdOk);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "frmOptions";
			this.fraOptions.ResumeLayout(false);
			this.fraOptions.PerformLayout();
			this.ResumeLayout(false);
		}

		/// <summary>
		/// Removes the handlers that InitializeUI attached, before the components are released.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if ( disposing )
			{
				this.chkAdjustAppointmentTimes.CheckedChanged -= new System.EventHandler(this.OnCheckedChanged);
				this.chkDisplayMessage.CheckedChanged -= new System.EventHandler(this.OnCheckedChanged);
				this.chkPrompt.CheckedChanged -= new System.EventHandler(this.OnCheckedChanged);

				this.chkAdjustAppointmentTimes.CheckedChanged -= new System.EventHandler(this.OnUIDirtied);
				this.chkDisplayMessage.CheckedChanged -= new System.EventHandler(this.OnUIDirtied);
				this.chkPrompt.CheckedChanged -= new System.EventHandler(this.OnUIDirtied);
				this.txtMessage.TextChanged -= new System.EventHandler(this.OnUIDirtied);

				if (components != null) 
				{
					components.Dispose();
				}
			}
			
			base.Dispose( disposing );
		}

		public System.Windows.Forms.DialogResult LaunchDialog(bool adjustAppointmentTimes, bool displayMessage, 
			string message, bool promptSaveChanges)
		{
			// The checkbox holds the inverse of the setting, and AdjustAppointmentTimes inverts it
			// back. So passing true leaves the box unchecked.
			this.chkAdjustAppointmentTimes.Checked = !adjustAppointmentTimes;
			this.chkDisplayMessage.Checked = displayMessage;
			this.chkPrompt.Checked = promptSaveChanges;

			// Message must not be null. An empty message leaves the text box with its
			// resource-supplied text.
			if (message.Length > 0)
				this.txtMessage.Text = message;

			// Setting the checkboxes and text above raises the events that run OnUIDirtied. OK is
			// disabled again here so that only the user's own edits enable it.
			this.cmdOk.Enabled = false;

			return this.ShowDialog();
		}

		private void InitializeUI()
		{
			this.cmdOk.Enabled = false;

			// OnCheckedChanged is attached before OnUIDirtied, so each checkbox change runs both
			// handlers in that order.
			this.chkAdjustAppointmentTimes.CheckedChanged += new System.EventHandler(this.OnCheckedChanged);
			this.chkDisplayMessage.CheckedChanged += new System.EventHandler(this.OnCheckedChanged);
			this.chkPrompt.CheckedChanged += new System.EventHandler(this.OnCheckedChanged);

			this.chkAdjustAppointmentTimes.CheckedChanged += new System.EventHandler(this.OnUIDirtied);
			this.chkDisplayMessage.CheckedChanged += new System.EventHandler(this.OnUIDirtied);
			this.chkPrompt.CheckedChanged += new System.EventHandler(this.OnUIDirtied);
			this.txtMessage.TextChanged += new System.EventHandler(this.OnUIDirtied);
		}
		#endregion Constructors and Initialization

		#region UI Event Handlers
		private void OnCheckedChanged(object sender, System.EventArgs e)
		{
			CheckBox chk = sender as CheckBox;

			// Other checkboxes fall through with no effect.
			if (chk == this.chkDisplayMessage)
				this.txtMessage.Enabled = chk.Checked;
		}

		private void OnUIDirtied(object sender, EventArgs e)
		{
			this.cmdOk.Enabled = true;
		}
		#endregion UI Event Handlers

		#region Properties
		public bool AdjustAppointmentTimes
		{
			get
			{
				return !chkAdjustAppointmentTimes.Checked;
			}
		}


		public bool DisplayMessage
		{
			get
			{
				return chkDisplayMessage.Checked;
			}
		}


		public bool PromptSaveChanges
		{
			get
			{
				return chkPrompt.Checked;
			}
		}


		public string Message
		{
			get
			{
				// Modified is true only after user edits, because setting Text from code clears
				// it. For example, if "Hello" is passed in and left unedited, this returns an
				// empty string.
				if (this.txtMessage.Text.Length == 0 || !this.txtMessage.Modified)
					return string.Empty;

				return txtMessage.Text;
			}
		}
		#endregion Properties

		#region Button Click Event Handlers
		private void cmdOk_Click(object sender, System.EventArgs e)
		{
			// Setting DialogResult ends the modal ShowDialog call that LaunchDialog returns from.
			this.DialogResult = DialogResult.OK;
			this.Close();
		}

		private void cmdCancel_Click(object sender, System.EventArgs e)
		{
			this.DialogResult = DialogResult.Cancel;
			this.Close();
		}	
		#endregion Button Click Event Handlers
	}
}
