/*
 * Collects optional contact details and free-form notes for a diagnostics report, then hands them
 * to ExceptionManager to build and send that report. The constructor builds the controls, prefills
 * name, company and product key from ExceptionManager.License when one exists, and replaces the
 * designer captions with localized strings. Send Report builds the report XML plus a body text
 * picked by the exception type given to the constructor, calls the web service, and sets
 * DialogResult to OK. Back sets Cancel instead. Both handlers hide the form rather than close it,
 * so a caller can still read the trimmed properties afterwards.
 */
namespace Infragistics.Diagnostics
{
	using System;
	using System.Drawing;
	using System.ComponentModel;
	using System.Windows.Forms;
	using Infragistics.Shared;

	public class OptionalInfoDialog : System.Windows.Forms.Form
	{
		private System.Windows.Forms.Panel panel1;
		private System.Windows.Forms.TextBox txtEmail;
		private System.Windows.Forms.TextBox txtCompanyName;
		private System.Windows.Forms.TextBox txtAdditionalInfo;
		private Infragistics.Win.Misc.UltraButton cmdBack;
		private System.Windows.Forms.TextBox txtName;
		private System.Windows.Forms.TextBox txtProductKey;
		private Infragistics.Win.Misc.UltraButton cmdSendReport;
		private System.ComponentModel.Container components = null;
		/// <summary>
		/// Set once in the constructor and read only by the Send Report handler, where it chooses
		/// between the assertion and exception body texts.
		/// </summary>
		ExceptionManager.ExceptionType _exceptionType;
		private Infragistics.Win.Misc.UltraLabel lblSendingReport;
		private Infragistics.Win.Misc.UltraLabel lblTitle;
		private Infragistics.Win.Misc.UltraGroupBox grpContactInformation;
		private Infragistics.Win.Misc.UltraLabel lblEmail;
		private Infragistics.Win.Misc.UltraLabel lblContactOverview;
		private Infragistics.Win.Misc.UltraLabel lblCompanyName;
		private Infragistics.Win.Misc.UltraLabel lblName;
		private Infragistics.Win.Misc.UltraLabel lblProductKey;
		private Infragistics.Win.Misc.UltraGroupBox grpAdditionalInformation;
		private Infragistics.Win.Misc.UltraLabel lblAdditionalInformationOverview;
		private Infragistics.Win.Misc.UltraLabel lblDialogOverview;
		
		internal OptionalInfoDialog( ExceptionManager.ExceptionType exceptionType )
		{
			//
			// Required for Windows Form Designer support
			//
			this.InitializeComponent();

			// Stored after InitializeComponent because nothing during control setup reads it.
			_exceptionType = exceptionType;

			//  Set the license information, if it's available - note that we'll have
			//  to add this information even if we're holding a trial license, since
			//  there's no other way to get the user's name and email address into the
			//  report.
			//
			if ( null != ExceptionManager.License )
			{
				// Only these three boxes are prefilled from the license. The email box stays empty
				// unless the user types into it.
				this.txtCompanyName.Text = ExceptionManager.License.ProductInfo.CompanyName;
				this.txtName.Text		 = ExceptionManager.License.ProductInfo.UserName;
				this.txtProductKey.Text  = ExceptionManager.License.ProductInfo.Key;
			}

			// These assignments overwrite the literal text set in InitializeComponent. They must
			// stay after that call, because the controls are created there.
			this.Text = SR.GetString("LD_OptionalInfoDialog_Text");
			this.lblTitle.Text = SR.GetString("LD_OptionalInfoDialog_lblTitle");
			this.lblDialogOverview.Text = SR.GetString("LD_OptionalInfoDialog_lblDialogOverview");
			this.grpContactInformation.Text = SR.GetString("LD_OptionalInfoDialog_grpContactInformation");
			this.lblContactOverview.Text = SR.GetString("LD_OptionalInfoDialog_lblContactOverview");
			this.lblName.Text = SR.GetString("LD_OptionalInfoDialog_lblName");
			this.lblCompanyName.Text = SR.GetString("LD_OptionalInfoDialog_lblCompanyName");
			this.lblEmail.Text = SR.GetString("LD_OptionalInfoDialog_lblEmail");
			this.lblProductKey.Text = SR.GetString("LD_OptionalInfoDialog_lblProductKey");
			this.grpAdditionalInformation.Text = SR.GetString("LD_OptionalInfoDialog_grpAdditionalInformation");
			this.lblAdditionalInformationOverview.Text = SR.GetString("LD_OptionalInfoDialog_lblAdditionalInformationOverview");
			this.lblSendingReport.Text = SR.GetString("LD_OptionalInfoDialog_lblSendingReport");
			this.cmdBack.Text = SR.GetString("LD_OptionalInfoDialog_cmdBack");
			this.cmdSendReport.Text = SR.GetString("LD_OptionalInfoDialog_cmdSendReport");
            // Use "default" role settings so that the style is properly themed. Even though we aren't StyleLibraryAware, we still want the Default tool themes applied.
            Infragistics.Win.AppStyling.StyleUtilities.SynchronizeComponentRoleSettingsOnChildren(this, false, "", true);
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// When disposing is false, only the base class cleanup runs and the component
			// container is left alone.
			if( disposing )
			{
				if (components != null) 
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
			Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
			this.panel1 = new System.Windows.Forms.Panel();
			this.lblTitle = new Infragistics.Win.Misc.UltraLabel();
			this.grpContactInformation = new Infragistics.Win.Misc.UltraGroupBox();
			this.txtEmail = new System.Windows.Forms.TextBox();
			this.lblEmail = new Infragistics.Win.Misc.UltraLabel();
			this.lblContactOverview = new Infragistics.Win.Misc.UltraLabel();
			this.txtCompanyName = new System.Windows.Forms.TextBox();
			this.lblCompanyName = new Infragistics.Win.Misc.UltraLabel();
			this.txtName = new System.Windows.Forms.TextBox();
			this.lblName = new Infragistics.Win.Misc.UltraLabel();
			this.txtProductKey = new System.Windows.Forms.TextBox();
			this.lblProductKey = new Infragistics.Win.Misc.UltraLabel();
			this.grpAdditionalInformation = new Infragistics.Win.Misc.UltraGroupBox();
			this.txtAdditionalInfo = new System.Windows.Forms.TextBox();
			this.lblAdditionalInformationOverview = new Infragistics.Win.Misc.UltraLabel();
			this.lblDialogOverview = new Infragistics.Win.Misc.UltraLabel();
			this.cmdSendReport = new Infragistics.Win.Misc.UltraButton();
			this.cmdBack = new Infragistics.Win.Misc.UltraButton();
			this.lblSendingReport = new Infragistics.Win.Misc.UltraLabel();
			this.panel1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.grpContactInformation)).BeginInit();
			this.grpContactInformation.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.grpAdditionalInformation)).BeginInit();
			this.grpAdditionalInformation.SuspendLayout();
			this.SuspendLayout();
			// 
			// panel1
			// 
			this.panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.panel1.Controls.AddRange(new System.Windows.Forms.Control[] {
																				 this.lblTitle});
			this.panel1.Dock = System.Windows.Forms.DockStyle.Top;
			this.panel1.Name = "panel1";
			this.panel1.Size = new System.Drawing.Size(578, 60);
			this.panel1.TabIndex = 0;
			// 
			// lblTitle
			// 
			appearance9.BackColor = System.Drawing.Color.Blue;
			appearance9.BackColor2 = System.Drawing.Color.Navy;
			appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
			appearance9.ForeColor = System.Drawing.Color.White;
			appearance9.TextVAlign = Infragistics.Win.VAlign.Middle;
			this.lblTitle.Appearance = appearance9;
			this.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblTitle.Font = new System.Drawing.Font("Trebuchet MS", 14F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.lblTitle.Name = "lblTitle";
			this.lblTitle.Padding = new System.Drawing.Size(10, 10);
			this.lblTitle.Size = new System.Drawing.Size(574, 56);
			this.lblTitle.TabIndex = 1;
			this.lblTitle.Text = "Optional Report Info";
			// 
			// grpContactInformation
			// 
			this.grpContactInformation.Anchor = (System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right);
			this.grpContactInformation.Controls.AddRange(new System.Windows.Forms.Control[] {
																								this.txtEmail,
																								this.lblEmail,
																								this.lblContactOverview,
																								this.txtCompanyName,
																								this.lblCompanyName,
																								this.txtName,
																								this.lblName,
																								this.txtProductKey,
																								this.lblProductKey});
			this.grpContactInformation.Location = new System.Drawing.Point(16, 128);
			this.grpContactInformation.Name = "grpContactInformation";
			this.grpContactInformation.Size = new System.Drawing.Size(544, 144);
			this.grpContactInformation.TabIndex = 1;
			this.grpContactInformation.Text = "Contact Information";
			// 
			// txtEmail
			// 
			this.txtEmail.Location = new System.Drawing.Point(360, 72);
			this.txtEmail.Name = "txtEmail";
			this.txtEmail.Size = new System.Drawing.Size(152, 21);
			this.txtEmail.TabIndex = 4;
			this.txtEmail.Text = "";
			// 
			// lblEmail
			// 
			appearance4.TextHAlign = Infragistics.Win.HAlign.Right;
			appearance4.TextVAlign = Infragistics.Win.VAlign.Middle;
			this.lblEmail.Appearance = appearance4;
			this.lblEmail.Location = new System.Drawing.Point(256, 72);
			this.lblEmail.Name = "lblEmail";
			this.lblEmail.Size = new System.Drawing.Size(96, 16);
			this.lblEmail.TabIndex = 3;
			this.lblEmail.Text = "&Email:";
			// 
			// lblContactOverview
			// 
			this.lblContactOverview.Anchor = (System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right);
			this.lblContactOverview.Location = new System.Drawing.Point(24, 32);
			this.lblContactOverview.Name = "lblContactOverview";
			this.lblContactOverview.Size = new System.Drawing.Size(496, 32);
			this.lblContactOverview.TabIndex = 0;
			this.lblContactOverview.Text = "Supplying contact information will enable Infragistics to obtain additional clari" +
				"fying information about the report you are submitting, if necessary.";
			// 
			// txtCompanyName
			// 
			this.txtCompanyName.Location = new System.Drawing.Point(104, 104);
			this.txtCompanyName.Name = "txtCompanyName";
			this.txtCompanyName.Size = new System.Drawing.Size(128, 21);
			this.txtCompanyName.TabIndex = 6;
			this.txtCompanyName.Text = "";
			// 
			// lblCompanyName
			// 
			appearance1.TextHAlign = Infragistics.Win.HAlign.Right;
			appearance1.TextVAlign = Infragistics.Win.VAlign.Middle;
			this.lblCompanyName.Appearance = appearance1;
			this.lblCompanyName.Location = new System.Drawing.Point(8, 104);
			this.lblCompanyName.Name = "lblCompanyName";
			this.lblCompanyName.Size = new System.Drawing.Size(88, 16);
			this.lblCompanyName.TabIndex = 5;
			this.lblCompanyName.Text = "&Company:";
			// 
			// txtName
			// 
			this.txtName.Location = new System.Drawing.Point(104, 72);
			this.txtName.Name = "txtName";
			this.txtName.Size = new System.Drawing.Size(128, 21);
			this.txtName.TabIndex = 2;
			this.txtName.Text = "";
			// 
			// lblName
			// 
			appearance6.TextHAlign = Infragistics.Win.HAlign.Right;
			appearance6.TextVAlign = Infragistics.Win.VAlign.Middle;
			this.lblName.Appearance = appearance6;
			this.lblName.Location = new System.Drawing.Point(8, 72);
			this.lblName.Name = "lblName";
			this.lblName.Size = new System.Drawing.Size(88, 16);
			this.lblName.TabIndex = 1;
			this.lblName.Text = "&Name:";
			// 
			// txtProductKey
			// 
			this.txtProductKey.Location = new System.Drawing.Point(360, 104);
			this.txtProductKey.Name = "txtProductKey";
			this.txtProductKey.Size = new System.Drawing.Size(152, 21);
			this.txtProductKey.TabIndex = 8;
			this.txtProductKey.Text = "";
			// 
			// lblProductKey
			// 
			appearance7.TextHAlign = Infragistics.Win.HAlign.Right;
			appearance7.TextVAlign = Infragistics.Win.VAlign.Middle;
			this.lblProductKey.Appearance = appearance7;
			this.lblProductKey.Location = new System.Drawing.Point(256, 104);
			this.lblProductKey.Name = "lblProductKey";
			this.lblProductKey.Size = new System.Drawing.Size(96, 16);
			this.lblProductKey.TabIndex = 7;
			this.lblProductKey.Text = "&Product Key:";
			// 
			// grpAdditionalInformation
			// 
			this.grpAdditionalInformation.Anchor = (System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right);
			this.grpAdditionalInformation.Controls.AddRange(new System.Windows.Forms.Control[] {
																									this.txtAdditionalInfo,
																									this.lblAdditionalInformationOverview});
			this.grpAdditionalInformation.Location = new System.Drawing.Point(16, 288);
			this.grpAdditionalInformation.Name = "grpAdditionalInformation";
			this.grpAdditionalInformation.Size = new System.Drawing.Size(544, 152);
			this.grpAdditionalInformation.TabIndex = 2;
			this.grpAdditionalInformation.Text = "Additional Information";
			// 
			// txtAdditionalInfo
			// 
			this.txtAdditionalInfo.AcceptsReturn = true;
			this.txtAdditionalInfo.AcceptsTab = true;
			this.txtAdditionalInfo.Anchor = (System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right);
			this.txtAdditionalInfo.Location = new System.Drawing.Point(24, 72);
			this.txtAdditionalInfo.Multiline = true;
			this.txtAdditionalInfo.Name = "txtAdditionalInfo";
			this.txtAdditionalInfo.ScrollBars = System.Windows.Forms.ScrollBars.Both;
			this.txtAdditionalInfo.Size = new System.Drawing.Size(496, 64);
			this.txtAdditionalInfo.TabIndex = 1;
			this.txtAdditionalInfo.Text = "";
			// 
			// lblAdditionalInformationOverview
			// 
			this.lblAdditionalInformationOverview.Anchor = (System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right);
			this.lblAdditionalInformationOverview.Location = new System.Drawing.Point(24, 32);
			this.lblAdditionalInformationOverview.Name = "lblAdditionalInformationOverview";
			this.lblAdditionalInformationOverview.Size = new System.Drawing.Size(496, 32);
			this.lblAdditionalInformationOverview.TabIndex = 0;
			this.lblAdditionalInformationOverview.Text = "Please add any additional information you think would be helpful in solving the p" +
				"roblem being reported.";
			// 
			// lblDialogOverview
			// 
			this.lblDialogOverview.Anchor = (System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right);
			appearance5.TextVAlign = Infragistics.Win.VAlign.Middle;
			this.lblDialogOverview.Appearance = appearance5;
			this.lblDialogOverview.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.lblDialogOverview.Location = new System.Drawing.Point(24, 72);
			this.lblDialogOverview.Name = "lblDialogOverview";
			this.lblDialogOverview.Size = new System.Drawing.Size(536, 32);
			this.lblDialogOverview.TabIndex = 0;
			this.lblDialogOverview.Text = "Information you supply below will be included in the report sent to Infragistics." +
				"  This information is entirely optional - enter as much or as little as you like";
			// 
			// cmdSendReport
			// 
			this.cmdSendReport.Anchor = (System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right);
			this.cmdSendReport.Location = new System.Drawing.Point(456, 454);
			this.cmdSendReport.Name = "cmdSendReport";
			this.cmdSendReport.Size = new System.Drawing.Size(104, 24);
			this.cmdSendReport.TabIndex = 12;
			this.cmdSendReport.Text = "&Send Report";
			this.cmdSendReport.Click += new System.EventHandler(this.cmdSendReport_Click);
			// 
			// cmdBack
			// 
			this.cmdBack.Anchor = (System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right);
			this.cmdBack.Location = new System.Drawing.Point(336, 454);
			this.cmdBack.Name = "cmdBack";
			this.cmdBack.Size = new System.Drawing.Size(104, 24);
			this.cmdBack.TabIndex = 11;
			this.cmdBack.Text = "< &Back";
			this.cmdBack.Click += new System.EventHandler(this.cmdBack_Click);
			// 
			// lblSendingReport
			// 
			this.lblSendingReport.Anchor = (System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right);
			appearance8.BackColor = System.Drawing.Color.Blue;
			appearance8.BackColor2 = System.Drawing.Color.Navy;
			appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
			appearance8.BorderColor = System.Drawing.Color.White;
			appearance8.ForeColor = System.Drawing.Color.White;
			appearance8.TextHAlign = Infragistics.Win.HAlign.Center;
			appearance8.TextVAlign = Infragistics.Win.VAlign.Middle;
			this.lblSendingReport.Appearance = appearance8;
			this.lblSendingReport.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Dotted;
			this.lblSendingReport.Font = new System.Drawing.Font("Trebuchet MS", 14F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.lblSendingReport.Location = new System.Drawing.Point(88, 200);
			this.lblSendingReport.Name = "lblSendingReport";
			this.lblSendingReport.Size = new System.Drawing.Size(400, 144);
			this.lblSendingReport.TabIndex = 13;
			this.lblSendingReport.Text = "Sending Report to Infragistics.  Please Wait...";
			this.lblSendingReport.Visible = false;
			// 
			// OptionalInfoDialog
			// 
			this.AcceptButton = this.cmdSendReport;
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 14);
			this.ClientSize = new System.Drawing.Size(578, 520);
			this.ControlBox = false;
			this.Controls.AddRange(new System.Windows.Forms.Control[] {
																		  this.lblSendingReport,
																		  this.cmdBack,
																		  this.cmdSendReport,
																		  this.lblDialogOverview,
																		  this.grpContactInformation,
																		  this.panel1,
																		  this.grpAdditionalInformation});
			this.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.MinimumSize = new System.Drawing.Size(586, 528);
			this.Name = "OptionalInfoDialog";
			this.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "Optional Report Info";
			this.TopMost = true;
			this.panel1.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.grpContactInformation)).EndInit();
			this.grpContactInformation.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.grpAdditionalInformation)).EndInit();
			this.grpAdditionalInformation.ResumeLayout(false);
			this.ResumeLayout(false);

		}
		#endregion

		//***********************************************************************************
		//	Properties listing for OptionalInfoDialog.cs
		//***********************************************************************************
		//
	
			#region AdditionalInfo
		internal string AdditionalInfo
		{
			get
			{
				// Trimming makes whitespace-only input come back as an empty string. The same
				// holds for the four properties below.
				return this.txtAdditionalInfo.Text.Trim();
			}
		}
		#endregion AdditionalInfo

			#region CompanyName
		internal string CompanyName
		{
			get
			{
				return this.txtCompanyName.Text.Trim();
			}
		}
		#endregion CompanyName

			#region Email
		internal string Email
		{
			get
			{
				return this.txtEmail.Text.Trim();
			}
		}
		#endregion Email

			#region ProductKey
		internal string ProductKey
		{
			get
			{
				return this.txtProductKey.Text.Trim();
			}
		}
		#endregion ProductKey

			#region UserName
		internal string UserName
		{
			get
			{
				return this.txtName.Text.Trim();
			}
		}
		#endregion UserName

	
		//
		//***********************************************************************************
		//	Event Handlers for the OptionalInfoDialog
		//***********************************************************************************
		//
		#region cmdBack_Click
		private void cmdBack_Click(object sender, System.EventArgs e)
		{
			// Returns Cancel without building or sending anything. Hide keeps the form and its
			// entered text alive for the caller.
			this.DialogResult = DialogResult.Cancel;
			this.Hide();
		}
		#endregion cmdBack_Click
	
		#region cmdSendReport_Click
		private void cmdSendReport_Click(object sender, System.EventArgs e)
		{
			// Refresh and Update force the overlay label to paint now. The XML and body text are
			// built and sent on this same thread before the handler returns, so without this the
			// label might not appear first.
			this.lblSendingReport.Visible = true;
			this.Refresh( );
			this.Update( );

			// The raw textbox contents are passed here, untrimmed, unlike the values returned by
			// the public properties.
			string reportXml = ExceptionManager.CreateReportXml( ExceptionManager.Exception,
				ExceptionManager.AssertMessage,
				this.txtEmail.Text,
				this.txtCompanyName.Text,
				this.txtAdditionalInfo.Text,
				this.txtName.Text,
				this.txtProductKey.Text );

			string bodyText;
			// Only Assertion gets the assertion body text. Every other exception type falls
			// through to the exception body text.
			if ( this._exceptionType == Infragistics.Diagnostics.ExceptionManager.ExceptionType.Assertion )
			{
				bodyText = ExceptionManager.GetBodyTextForAssertion( this.txtEmail.Text,
					this.txtCompanyName.Text,
					this.txtAdditionalInfo.Text,
					this.txtName.Text,
					this.txtProductKey.Text );
			}
			else
			{
				bodyText = ExceptionManager.GetBodyTextForException( this.txtEmail.Text,
					this.txtCompanyName.Text,
					this.txtAdditionalInfo.Text,
					this.txtName.Text,
					this.txtProductKey.Text );
			}
			
			// The return value, if any, is not examined here. The dialog continues to OK as soon
			// as this call comes back.
			ExceptionManager.CallDiagnosticsWebService(reportXml, bodyText);

			// Reached only after the send call returns, so a caller that sees OK knows the send
			// was attempted.
			this.DialogResult = DialogResult.OK;
			this.Hide();
		}
		#endregion cmdSendReport_Click
	
	}
}
