/*
 * Asks the user whether to send an error report, working like AssertionDialog but with
 * error-report wording and ExceptionManager.GetBodyTextForException as the report source. The
 * constructor swaps the designer placeholder text for localized strings, inserting
 * ExceptionManager.ApplicationName into the caption, title and third paragraph. The buttons set
 * DialogResult, OK to send and Cancel not to, and only hide the form, leaving disposal and any
 * follow-up to the caller.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

using Infragistics.Shared;
using Infragistics.Win;
using Infragistics.Win.AppStyling;
using Infragistics.Win.Misc;

namespace Infragistics.Diagnostics
{
	/// <summary>
	/// Dialog shown when the application encounters an unrecoverable error.
	/// </summary>
	internal class ExceptionDialog : System.Windows.Forms.Form
	{
		private System.Windows.Forms.Panel panel1;
		private Infragistics.Win.Misc.UltraButton cmdSendErrorReport;
		private Infragistics.Win.Misc.UltraButton cmdDontSend;
		private Infragistics.Win.Misc.UltraLabel lblTitle;
		private Infragistics.Win.Misc.UltraLabel lblParagraph2;
		private Infragistics.Win.Misc.UltraLabel lblParagraph3;
		private Infragistics.Win.Misc.UltraLabel lblParagraph1;

		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;
		private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel lblDisplayErrorReport;

		public ExceptionDialog()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();

            // Must follow InitializeComponent, which creates these controls and would otherwise
            // overwrite the localized strings with its placeholders.
            this.Text = SR.GetString("LD_ExceptionDialog_Text", ExceptionManager.ApplicationName);

            this.lblTitle.Text = SR.GetString("LD_ExceptionDialog_lblTitle", ExceptionManager.ApplicationName);
            // Paragraphs one and two take no format argument.
            this.lblParagraph1.Text = SR.GetString("LD_ExceptionDialog_lblParagraph1");
            this.lblParagraph2.Text = SR.GetString("LD_ExceptionDialog_lblParagraph2");
            this.lblParagraph3.Text = SR.GetString("LD_ExceptionDialog_lblParagraph3", ExceptionManager.ApplicationName);

            this.lblDisplayErrorReport.Value = SR.GetString("LD_ExceptionDialog_lblDisplayErrorReport");
            this.cmdSendErrorReport.Text = SR.GetString("LD_ExceptionDialog_cmdSendErrorReport");
            this.cmdDontSend.Text = SR.GetString("LD_ExceptionDialog_cmdDontSend");

            StyleUtilities.SynchronizeComponentRoleSettingsOnChildren(this, false, "", true);

		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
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

		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            this.panel1 = new System.Windows.Forms.Panel();
            this.lblTitle = new Infragistics.Win.Misc.UltraLabel();
            this.cmdSendErrorReport = new Infragistics.Win.Misc.UltraButton();
            this.cmdDontSend = new Infragistics.Win.Misc.UltraButton();
            this.lblDisplayErrorReport = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.lblParagraph2 = new Infragistics.Win.Misc.UltraLabel();
            this.lblParagraph3 = new Infragistics.Win.Misc.UltraLabel();
            this.lblParagraph1 = new Infragistics.Win.Misc.UltraLabel();
            this.panel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // panel1
            // 
            this.panel1.BackColor = System.Drawing.Color.White;
            this.panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.panel1.Controls.AddRange(new System.Windows.Forms.Control[] {
                                                                                 this.lblTitle});
            this.panel1.Dock = System.Windows.Forms.DockStyle.Top;
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(450, 60);
            this.panel1.TabIndex = 0;
            // 
            // lblTitle
            // 
            appearance1.BackColor = System.Drawing.Color.Blue;
            appearance1.BackColor2 = System.Drawing.Color.Navy;
            appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            appearance1.ForeColor = System.Drawing.Color.White;
            appearance1.TextVAlignAsString = "Middle";
            this.lblTitle.Appearance = appearance1;
            this.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblTitle.Font = new System.Drawing.Font("Trebuchet MS", 10F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
            this.lblTitle.Name = "lblTitle";
            this.lblTitle.Padding = new System.Drawing.Size(10, 0);
            this.lblTitle.Size = new System.Drawing.Size(446, 56);
            this.lblTitle.TabIndex = 0;
            this.lblTitle.Text = "<Application Name> has encountered a problem and needs to close.  We are sorry fo" +
                "r the inconvenience.";
            // 
            // cmdSendErrorReport
            // 
            this.cmdSendErrorReport.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
            this.cmdSendErrorReport.Location = new System.Drawing.Point(200, 229);
            this.cmdSendErrorReport.Name = "cmdSendErrorReport";
            this.cmdSendErrorReport.Size = new System.Drawing.Size(128, 24);
            this.cmdSendErrorReport.TabIndex = 6;
            this.cmdSendErrorReport.Text = "&Send Error Report...";
            this.cmdSendErrorReport.Click += new System.EventHandler(this.cmdSendErrorReport_Click);
            // 
            // cmdDontSend
            // 
            this.cmdDontSend.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
            this.cmdDontSend.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.cmdDontSend.Location = new System.Drawing.Point(336, 229);
            this.cmdDontSend.Name = "cmdDontSend";
            this.cmdDontSend.Size = new System.Drawing.Size(104, 24);
            this.cmdDontSend.TabIndex = 5;
            this.cmdDontSend.Text = "&Don\'t Send";
            this.cmdDontSend.Click += new System.EventHandler(this.cmdDontSend_Click);
            // 
            // lblDisplayErrorReport
            // 
            this.lblDisplayErrorReport.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblDisplayErrorReport.Location = new System.Drawing.Point(16, 192);
            this.lblDisplayErrorReport.Name = "lblDisplayErrorReport";
            this.lblDisplayErrorReport.Padding = new System.Drawing.Size(0, 0);
            this.lblDisplayErrorReport.Size = new System.Drawing.Size(416, 24);
            this.lblDisplayErrorReport.TabIndex = 7;
            this.lblDisplayErrorReport.TabStop = true;
            this.lblDisplayErrorReport.Value = "To see what data the error report contains, <a>click here</a>.";
            this.lblDisplayErrorReport.LinkClicked += new Infragistics.Win.FormattedLinkLabel.LinkClickedEventHandler(this.lblDisplayErrorReport_LinkClicked);
            // 
            // lblParagraph2
            // 
            this.lblParagraph2.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblParagraph2.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
            this.lblParagraph2.Location = new System.Drawing.Point(16, 128);
            this.lblParagraph2.Name = "lblParagraph2";
            this.lblParagraph2.Size = new System.Drawing.Size(416, 16);
            this.lblParagraph2.TabIndex = 8;
            this.lblParagraph2.Text = "Please tell Infragistics about this problem.";
            // 
            // lblParagraph3
            // 
            this.lblParagraph3.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblParagraph3.Location = new System.Drawing.Point(16, 144);
            this.lblParagraph3.Name = "lblParagraph3";
            this.lblParagraph3.Size = new System.Drawing.Size(416, 40);
            this.lblParagraph3.TabIndex = 9;
            this.lblParagraph3.Text = "We have created an error report that you can send to use to help us improve <Appl" +
                "ication Name>.  Infragistics respects your privacy and does not include any pers" +
                "onal information in the report.";
            // 
            // lblParagraph1
            // 
            this.lblParagraph1.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblParagraph1.Location = new System.Drawing.Point(16, 80);
            this.lblParagraph1.Name = "lblParagraph1";
            this.lblParagraph1.Size = new System.Drawing.Size(416, 32);
            this.lblParagraph1.TabIndex = 9;
            this.lblParagraph1.Text = "If you were in the middle of something, the information you were working on migh" +
                "t be lost.";
            // 
            // ExceptionDialog
            // 
            this.AcceptButton = this.cmdDontSend;
            this.AutoScaleBaseSize = new System.Drawing.Size(5, 14);
            this.BackColor = System.Drawing.Color.WhiteSmoke;
            this.CancelButton = this.cmdDontSend;
            this.ClientSize = new System.Drawing.Size(450, 264);
            this.ControlBox = false;
            this.Controls.AddRange(new System.Windows.Forms.Control[] {
                                                                          this.lblParagraph3,
                                                                          this.lblParagraph2,
                                                                          this.lblDisplayErrorReport,
                                                                          this.cmdSendErrorReport,
                                                                          this.cmdDontSend,
                                                                          this.panel1,
                                                                          this.lblParagraph1});
            this.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.Name = "ExceptionDialog";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "<Application Name> Exception";
            this.TopMost = true;
            this.panel1.ResumeLayout(false);
            this.ResumeLayout(false);

        }
		#endregion

		
		private void cmdDontSend_Click(object sender, System.EventArgs e)
		{
			// Enter and Escape end up here too, because cmdDontSend is both AcceptButton and
			// CancelButton. With ControlBox false, the title bar offers no close button.
			this.DialogResult = DialogResult.Cancel;
			this.Hide();
		}

		private void cmdSendErrorReport_Click(object sender, System.EventArgs e)
		{
			this.DialogResult = DialogResult.OK;
			this.Hide();
		}

		private void lblDisplayErrorReport_LinkClicked(object sender, Infragistics.Win.FormattedLinkLabel.LinkClickedEventArgs e)
		{
            // The report body is fetched anew on every click, and this dialog stays open behind
            // the modal preview. The preview is disposed after it closes, since ShowDialog leaves
            // that to the caller.
            string text = ExceptionManager.GetBodyTextForException();
            ReportContentsDialog dlgContents = new ReportContentsDialog(text);
			dlgContents.ShowDialog(this);
			dlgContents.Dispose();
		}
	}
}
