/*
 * Asks the user whether to send an assertion report. The designer layout carries placeholder
 * English text that the constructor replaces with localized strings, several of them filled with
 * ExceptionManager.ApplicationName. The buttons only set DialogResult, OK to send and Cancel not
 * to, and hide the form so its caller can act on the choice. The link previews the report text in
 * a nested dialog without ending this one.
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
	/// Dialog shown when the application encounters an unexpected condition.
	/// </summary>
	public class AssertionDialog : System.Windows.Forms.Form
	{
		private Infragistics.Win.Misc.UltraLabel lblParagraph3;
		private Infragistics.Win.Misc.UltraLabel lblParagraph2;
		private Infragistics.Win.Misc.UltraLabel lblParagraph1;
		private System.Windows.Forms.Panel panel1;
		private Infragistics.Win.Misc.UltraButton cmdDontSend;
		private Infragistics.Win.Misc.UltraButton cmdSendAssertionReport;
		private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel lblDisplayErrorReport;

		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;
        private Infragistics.Win.Misc.UltraLabel lblTitle;

		internal AssertionDialog()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();

            // Must follow InitializeComponent, which creates these controls and sets the designer
            // placeholder texts that would otherwise overwrite these localized ones.
            this.Text = SR.GetString("LD_AssertionDialog_Text", ExceptionManager.ApplicationName);

            this.lblTitle.Text = SR.GetString("LD_AssertionDialog_lblTitle", ExceptionManager.ApplicationName);
            this.lblParagraph1.Text = SR.GetString("LD_AssertionDialog_lblParagraph1", ExceptionManager.ApplicationName);
            // Unlike its neighbours, this string takes no application name argument.
            this.lblParagraph2.Text = SR.GetString("LD_AssertionDialog_lblParagraph2");
            this.lblParagraph3.Text = SR.GetString("LD_AssertionDialog_lblParagraph3", ExceptionManager.ApplicationName);

            this.lblDisplayErrorReport.Value = SR.GetString("LD_AssertionDialog_lblDisplayErrorReport");
            this.cmdSendAssertionReport.Text = SR.GetString("LD_AssertionDialog_cmdSendAssertionReport");
            this.cmdDontSend.Text = SR.GetString("LD_AssertionDialog_cmdDontSend");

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
            this.lblTitle = new Infragistics.Win.Misc.UltraLabel();
            this.lblParagraph3 = new Infragistics.Win.Misc.UltraLabel();
            this.lblParagraph2 = new Infragistics.Win.Misc.UltraLabel();
            this.lblDisplayErrorReport = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.lblParagraph1 = new Infragistics.Win.Misc.UltraLabel();
            this.panel1 = new System.Windows.Forms.Panel();
            this.cmdSendAssertionReport = new Infragistics.Win.Misc.UltraButton();
            this.cmdDontSend = new Infragistics.Win.Misc.UltraButton();
            this.panel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // lblTitle
            // 
            appearance1.BackColor = System.Drawing.Color.Blue;
            appearance1.BackColor2 = System.Drawing.Color.Navy;
            appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            appearance1.FontData.BoldAsString = "True";
            appearance1.FontData.Name = "Trebuchet MS";
            appearance1.FontData.SizeInPoints = 10F;
            appearance1.ForeColor = System.Drawing.Color.White;
            this.lblTitle.Appearance = appearance1;
            this.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblTitle.Name = "lblTitle";
            this.lblTitle.Padding = new System.Drawing.Size(10, 10);
            this.lblTitle.Size = new System.Drawing.Size(508, 56);
            this.lblTitle.TabIndex = 0;
            this.lblTitle.Text = "<Application Name> has encountered a condition it was not expecting.   We are sor" +
                "ry for the inconvenience.";
            // 
            // lblParagraph3
            // 
            this.lblParagraph3.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblParagraph3.Location = new System.Drawing.Point(16, 144);
            this.lblParagraph3.Name = "lblParagraph3";
            this.lblParagraph3.Size = new System.Drawing.Size(472, 40);
            this.lblParagraph3.TabIndex = 13;
            this.lblParagraph3.Text = "We have created an assertion report that you can send to use to help us improve <" +
                "Application Name>.  Infragistics respects your privacy and does not include any" +
                " personal information in the report.";
            // 
            // lblParagraph2
            // 
            this.lblParagraph2.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblParagraph2.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
            this.lblParagraph2.Location = new System.Drawing.Point(16, 128);
            this.lblParagraph2.Name = "lblParagraph2";
            this.lblParagraph2.Size = new System.Drawing.Size(472, 16);
            this.lblParagraph2.TabIndex = 11;
            this.lblParagraph2.Text = "Please tell Infragistics about this problem.";
            // 
            // lblDisplayErrorReport
            // 
            this.lblDisplayErrorReport.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblDisplayErrorReport.Location = new System.Drawing.Point(16, 192);
            this.lblDisplayErrorReport.Name = "lblDisplayErrorReport";
            this.lblDisplayErrorReport.Padding = new System.Drawing.Size(0, 0);
            this.lblDisplayErrorReport.Size = new System.Drawing.Size(472, 24);
            this.lblDisplayErrorReport.TabIndex = 10;
            this.lblDisplayErrorReport.TabStop = true;
            this.lblDisplayErrorReport.Value = "To see what data the assertion report contains, <a>click here</a>.";
            this.lblDisplayErrorReport.LinkClicked += new Infragistics.Win.FormattedLinkLabel.LinkClickedEventHandler(this.lblDisplayErrorReport_LinkClicked);
            // 
            // lblParagraph1
            // 
            this.lblParagraph1.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblParagraph1.Location = new System.Drawing.Point(16, 72);
            this.lblParagraph1.Name = "lblParagraph1";
            this.lblParagraph1.Size = new System.Drawing.Size(472, 40);
            this.lblParagraph1.TabIndex = 12;
            this.lblParagraph1.Text = "The condition encountered by <Application Name> should not affect the information" +
                " you were working on.  However, you may want to review that information and save" +
                " it before proceeding.";
            // 
            // panel1
            // 
            this.panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.panel1.Controls.AddRange(new System.Windows.Forms.Control[] {
                                                                                 this.lblTitle});
            this.panel1.Dock = System.Windows.Forms.DockStyle.Top;
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(512, 60);
            this.panel1.TabIndex = 14;
            // 
            // cmdSendAssertionReport
            // 
            this.cmdSendAssertionReport.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
            this.cmdSendAssertionReport.Location = new System.Drawing.Point(240, 226);
            this.cmdSendAssertionReport.Name = "cmdSendAssertionReport";
            this.cmdSendAssertionReport.Size = new System.Drawing.Size(144, 24);
            this.cmdSendAssertionReport.TabIndex = 16;
            this.cmdSendAssertionReport.Text = "&Send Assertion Report...";
            this.cmdSendAssertionReport.Click += new System.EventHandler(this.cmdSendAssertionReport_Click);
            // 
            // cmdDontSend
            // 
            this.cmdDontSend.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
            this.cmdDontSend.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.cmdDontSend.Location = new System.Drawing.Point(398, 226);
            this.cmdDontSend.Name = "cmdDontSend";
            this.cmdDontSend.Size = new System.Drawing.Size(104, 24);
            this.cmdDontSend.TabIndex = 15;
            this.cmdDontSend.Text = "&Don\'t Send";
            this.cmdDontSend.Click += new System.EventHandler(this.cmdDontSend_Click);
            // 
            // AssertionDialog
            // 
            this.AcceptButton = this.cmdDontSend;
            this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
            this.BackColor = System.Drawing.Color.AliceBlue;
            this.CancelButton = this.cmdDontSend;
            this.ClientSize = new System.Drawing.Size(512, 262);
            this.ControlBox = false;
            this.Controls.AddRange(new System.Windows.Forms.Control[] {
                                                                          this.cmdSendAssertionReport,
                                                                          this.cmdDontSend,
                                                                          this.panel1,
                                                                          this.lblParagraph3,
                                                                          this.lblParagraph2,
                                                                          this.lblDisplayErrorReport,
                                                                          this.lblParagraph1});
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.Name = "AssertionDialog";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "<Application Name> Assertion";
            this.TopMost = true;
            this.panel1.ResumeLayout(false);
            this.ResumeLayout(false);

        }
		#endregion

		
		private void cmdDontSend_Click(object sender, System.EventArgs e)
		{
			// Enter and Escape also land here, because cmdDontSend is both AcceptButton and
			// CancelButton. With ControlBox false, the title bar offers no close button as another
			// way out.
			this.DialogResult = DialogResult.Cancel;
			this.Hide();
		}

		private void cmdSendAssertionReport_Click(object sender, System.EventArgs e)
		{
			this.DialogResult = DialogResult.OK;
			this.Hide();
		}

		private void lblDisplayErrorReport_LinkClicked(object sender, Infragistics.Win.FormattedLinkLabel.LinkClickedEventArgs e)
		{
            string text = ExceptionManager.GetBodyTextForAssertion();
            ReportContentsDialog dlgContents = new ReportContentsDialog(text);
			dlgContents.ShowDialog(this);
			// ShowDialog does not dispose the form it shows, so the preview is disposed here once
			// it closes.
			dlgContents.Dispose();
		}

	}
}
