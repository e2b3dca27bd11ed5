/*
 * Builds one UltraMessageBoxInfo from user choices and shows it through the
 * UltraMessageBoxManager, reporting the returned DialogResult in the status bar. The Load handler
 * fills the option combos and sets the box's caption, header, content and footer from the resource
 * manager, plus a footer image read from an embedded stream. Each combo and checkbox handler
 * writes its choice straight into the shared messageinfo field, and the property grid edits
 * appearance objects in place, so the next click of the show button uses whatever those controls
 * last set. InitializeComponent must run first, since it creates the controls and wires the
 * handlers that Load relies on.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Win.UltraMessageBox;
using Infragistics.Win;
using Infragistics.Win.UltraWinToolTip;
using System.IO;
using System.Reflection;
using System.Resources;

namespace UltraMessageBoxManagerBasicFeatures_CS
{
    public class Form1 : System.Windows.Forms.Form
    {
        /// <summary>
        /// Kept open for the form's lifetime because Image.FromStream needs its source stream to
        /// stay readable while the image is in use; both are released in Dispose.
        /// </summary>
        Stream stream;
        Image streamImage1;
        private System.ComponentModel.IContainer components;
        private Infragistics.Win.Misc.UltraButton btnShowMessageBox;
        private Infragistics.Win.UltraMessageBox.UltraMessageBoxManager ultraMessageBoxManager1;
        private System.Windows.Forms.ComboBox cmbBtnAlignment;
        private System.Windows.Forms.ComboBox cmbBtnStyle;
        private System.Windows.Forms.ComboBox cmbMsgBoxButtons;
        private System.Windows.Forms.ComboBox cmbMsgBoxIcons;
        private System.Windows.Forms.ComboBox cmbMsgBoxAppearances;
        private System.Windows.Forms.PropertyGrid pgAppearances;
        private System.Windows.Forms.CheckBox chkboxShowHelp;
        private System.Windows.Forms.Label label6;
        private System.Windows.Forms.Label label5;
        private System.Windows.Forms.Label lblMsgBoxIcons;
        private System.Windows.Forms.Label lblMsgBoxButtonsAlignment;
        private System.Windows.Forms.Label lblMsgBoxStyle;
        private System.Windows.Forms.Label lblMsgBoxButtons;
        private System.Windows.Forms.Label lblFeatureSummary;
        private System.Windows.Forms.Label lblmMsgBoxDefaultButton;
        private System.Windows.Forms.ComboBox cmbMsgBoxDefaultButton;
        private System.Windows.Forms.Label lblAppearanceDescription;
        private Infragistics.Win.UltraWinToolTip.UltraToolTipManager ultraToolTipManager1;
        private Infragistics.Win.UltraWinStatusBar.UltraStatusBar ultraStatusBar1;
        private Infragistics.Win.Misc.UltraPanel ultraPanel1;
        private System.Windows.Forms.Label label4;
        /// <summary>
        /// Source of every caption, description and status text used at run time, looked up by key.
        /// </summary>
        private ResourceManager rm = Properties.Resources.ResourceManager;

        private Assembly assm = Assembly.GetExecutingAssembly();
        /// <summary>
        /// The single message box definition that all handlers modify and the show button displays.
        /// </summary>
        private UltraMessageBoxInfo messageinfo = new UltraMessageBoxInfo();

        public Form1()
        {
             InitializeComponent();
        }

        /// <summary>
        /// Called from the Load handler. Binding a DataSource normally selects the first item and
        /// raises SelectedIndexChanged, so each enum-bound combo pushes its first value into
        /// messageinfo here.
        /// </summary>
        private void IntializeControlsForSample()
        {
            this.lblFeatureSummary.Text = this.rm.GetString("FEATURE_SUMMARY");
            //Initialize for combo boxes 
            this.cmbBtnStyle.DataSource = Enum.GetValues( typeof( MessageBoxStyle ));
            this.cmbMsgBoxButtons.DataSource = Enum.GetValues( typeof( MessageBoxButtons ));
            this.cmbBtnAlignment.DataSource =  Enum.GetValues( typeof(Infragistics.Win.HAlign));
            this.cmbMsgBoxDefaultButton.DataSource = Enum.GetValues( typeof(MessageBoxDefaultButton));
            // Index 1 maps to Exclamation in cmbMsgBoxIcons_SelectedIndexChanged, so that is the
            // starting icon.
            this.cmbMsgBoxIcons.SelectedIndex = 1;

            // The order of these six entries must match the case numbers in
            // RetrieveAppearanceBasedOnIndex, which maps by index alone.
            this.cmbMsgBoxAppearances.Items.AddRange(
                new string[] 
				{
					this.rm.GetString( "Appearance"),
					this.rm.GetString( "ButtonAppearance"),
					this.rm.GetString( "ButtonAreaAppearance"),
					this.rm.GetString( "ContentAreaAppearance"),
					this.rm.GetString( "FooterAppearance"),
					this.rm.GetString( "HeaderAppearance")

				} );

            this.cmbMsgBoxAppearances.Text = rm.GetString("Appearance");
            // The grid starts on the manager's own Appearance; choosing a combo entry later
            // switches it to one of messageinfo's appearances.
            this.pgAppearances.SelectedObject = this.ultraMessageBoxManager1.Appearance;

            // When this changes the checked state, the CheckedChanged handler runs and attaches
            // the help info and button to messageinfo.
            this.chkboxShowHelp.Checked = true ;

            UltraToolTipInfo toolTipInfo = new UltraToolTipInfo();
            toolTipInfo.ToolTipText = rm.GetString("TooltipText");
            // Only the style combo receives a tooltip.
            this.ultraToolTipManager1.SetUltraToolTip(this.cmbBtnStyle, toolTipInfo);

        }

        /// <summary>
        /// Maps a combo index to one of messageinfo's appearance objects and its description text;
        /// for example index 3 yields ContentAreaAppearance with the
        /// "DescriptionContentAreaAppearance" string. Any other index, including -1 for no
        /// selection, returns null with the default description, which leaves the property grid
        /// with nothing to edit.
        /// </summary>
        private AppearanceBase RetrieveAppearanceBasedOnIndex(int index, out string description)
        {
            switch(index)
            {
                case 0:
                    description = rm.GetString("DescriptionApearance");
                    return messageinfo.Appearance;
                case 1:
                    description = rm.GetString("DescriptionButtonAppearance"); 
                    return messageinfo.ButtonAppearance;
                case 2:
                    description = rm.GetString("DescriptionButtonAreaAppearance"); 
                    return messageinfo.ButtonAreaAppearance;
                case 3:
                    description = rm.GetString("DescriptionContentAreaAppearance"); 
                    return messageinfo.ContentAreaAppearance;
                case 4:
                    description = rm.GetString("DescriptionFooterAppearance"); 
                    return messageinfo.FooterAppearance;
                case 5:
                    description = rm.GetString("DescriptionHeaderAppearance"); 
                    return messageinfo.HeaderAppearance;
                default:
                    description = rm.GetString("DescriptionDefault"); 
                    return null;
            }
        }

        // Use UltraMessageBox Load to setup our messageinfo datasource 
        private void UltraMessageBox_Load(object sender, System.EventArgs e)
        {
            
            this.IntializeControlsForSample();

            // Set the messageinfo's caption, header strings and content text 
            string captionText = this.rm.GetString("CaptionText");
            this.messageinfo.Caption =  captionText ;

            string headerText = this.rm.GetString("HeaderText");            
            this.messageinfo.Header = headerText ;

            String contentText = this.rm.GetString("ContentText");
            this.messageinfo.TextFormatted = contentText ;

            //Set the image used in Footer Appearance
            assm = Assembly.GetExecutingAssembly();
            // Manifest resource names take the form of the default namespace followed by the file
            // name, so this must match the embedded file's name.
            this.stream = assm.GetManifestResourceStream("UltraMessageBoxManagerBasicFeatures_CS.info.png");
            this.streamImage1 = Image.FromStream (stream);
            this.messageinfo.FooterAppearance.Image = streamImage1;

            String footerText = this.rm.GetString("FooterText");
            this.messageinfo.FooterFormatted = footerText ;
            
        }

        // Event handler for ShowMessageBox button 
        private void btnShowMessageBox_Click(object sender, System.EventArgs e)
        {
            // The call returns only once the message box is closed, with the button the user
            // pressed; results not tested below, such as None, leave the status bar unchanged.
            System.Windows.Forms.DialogResult dlgResult = this.ultraMessageBoxManager1.ShowMessageBox( this.messageinfo );

            if (dlgResult == DialogResult.OK)
            {
                this.ultraStatusBar1.Text = this.rm.GetString("DialogResultOK"); 
                // Affirmative results (OK, Yes) are shown in green, negative ones in gray and
                // Retry in light blue.
                this.ultraStatusBar1.Appearance.BackColor = Color.LightSeaGreen ;
                
            }
            else if (dlgResult == DialogResult.Cancel)
            {
                this.ultraStatusBar1.Text = this.rm.GetString("DialogResultCANCEL"); 
                this.ultraStatusBar1.Appearance.BackColor = Color.Gray ;
                
            }
            else if (dlgResult == DialogResult.Yes)
            {
                this.ultraStatusBar1.Text = this.rm.GetString("DialogResultYES"); 
                this.ultraStatusBar1.Appearance.BackColor = Color.LightSeaGreen ;
                
            }
            else if (dlgResult == DialogResult.No)
            {
                this.ultraStatusBar1.Text = this.rm.GetString("DialogResultNO"); 
                this.ultraStatusBar1.Appearance.BackColor = Color.Gray ;
                
            }
            else if (dlgResult == DialogResult.Abort)
            {
                this.ultraStatusBar1.Text = this.rm.GetString("DialogResultABORT"); 
                this.ultraStatusBar1.Appearance.BackColor = Color.Gray ;
                
            }
            else if (dlgResult == DialogResult.Ignore)
            {
                this.ultraStatusBar1.Text = this.rm.GetString("DialogResultIGNORE"); 
                this.ultraStatusBar1.Appearance.BackColor = Color.Gray ;
                
            }
            else if (dlgResult == DialogResult.Retry)
            {
                this.ultraStatusBar1.Text = this.rm.GetString("DialogResultRETRY"); 
                this.ultraStatusBar1.Appearance.BackColor = Color.LightBlue ;
                
            }

        }

        // onselectedindex change event handler for Style combobox. 
        private void cmbBtnStyle_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            
            ComboBox cmb = (ComboBox) sender;
            // SelectedItem holds a boxed value from the Enum.GetValues array bound in
            // IntializeControlsForSample, so the cast unboxes it directly; this relies on an item
            // being selected.
            this.messageinfo.Style = (Infragistics.Win.UltraMessageBox.MessageBoxStyle)cmb.SelectedItem;
        }

        // onselectedindex change event handler for Buttons combobox. 
        private void cmbMsgBoxButtons_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            ComboBox cmb = (ComboBox) sender;
            this.messageinfo.Buttons = (MessageBoxButtons)cmb.SelectedItem;
        }

        // onselectedindex changed event handler for Button Alignment combobox. 
        private void cmbBtnAlignment_SelectedIndexChanged(object sender, System.EventArgs e)
        {            
            ComboBox cmb = (ComboBox) sender;
            this.messageinfo.ButtonAlignment = (Infragistics.Win.HAlign) cmb.SelectedItem;
        }
        
        // onselectedindex changed event handler for Default Button combobox. 
        private void cmbMsgBoxDefaultButton_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            ComboBox cmb = (ComboBox) sender;
            this.messageinfo.DefaultButton = (MessageBoxDefaultButton) cmb.SelectedItem;
        }

        /// <summary>
        /// Maps by position, not by item text: 0 Hand, 1 Exclamation, 2 Asterisk, 4 Question, and 3
        /// or any other index (including -1) gives None.
        /// </summary>
        private void cmbMsgBoxIcons_SelectedIndexChanged(object sender, System.EventArgs e)
        {                      
            ComboBox cmb = (ComboBox) sender;

            if (cmb.SelectedIndex == 0) 
            {
                this.messageinfo.Icon =  MessageBoxIcon.Hand;                                                
            } 
            else if (cmb.SelectedIndex == 1) 
            {
                this.messageinfo.Icon = MessageBoxIcon.Exclamation;                
            } 
            else if (cmb.SelectedIndex == 2) 
            {
                this.messageinfo.Icon = MessageBoxIcon.Asterisk;                
            } 
            else if (cmb.SelectedIndex == 4) 
            {
                this.messageinfo.Icon = MessageBoxIcon.Question;                
            } 
            else 
            {
                this.messageinfo.Icon = MessageBoxIcon.None;                
            }
        }
        
        // OnCheckChange Event handler for HelpInfo checkbox. 
        // On displaying  help ,'Help' button gets enabled. 
        private void chkboxShowHelp_CheckedChanged(object sender, System.EventArgs e)
        {            
            CheckBox chk = (CheckBox)sender ;
            // Checking creates a fresh HelpInfo pointing at the resource-named help file's table
            // of contents.
            if(chk.Checked == true)
            {
                HelpInfo helpInfo = new HelpInfo (this.rm.GetString("HelpFile"),
                    HelpNavigator.TableOfContents);

                this.messageinfo.HelpInfo = helpInfo ;
                this.messageinfo.ShowHelpButton =  DefaultableBoolean.True;

            }
            else if (chk.Checked == false)
            {
                // Unchecking only hides the Help button; the HelpInfo set earlier stays on
                // messageinfo.
                this.messageinfo.ShowHelpButton = DefaultableBoolean.False;
            }
        }

        //selectedindex changed event handler for carrying  appearance value
        // accordingly . 
        private void cmbMsgBoxAppearances_SelectedIndexChanged(object sender, System.EventArgs e)
        {                        
            ComboBox cmb = (ComboBox) sender ;
            string description ;
            // Editing in the grid afterwards changes the returned appearance object itself, so the
            // change shows the next time the box is displayed.
            this.pgAppearances.SelectedObject = this.RetrieveAppearanceBasedOnIndex(cmb.SelectedIndex, out description); 
            this.lblAppearanceDescription.Text = description ;
        }

        protected override void Dispose( bool disposing )
        {
            if( disposing )
            {
                if(components != null)
                {
                    components.Dispose();
                }
                // The image is disposed before the stream it was loaded from.
                if(streamImage1 != null)
                {
                    streamImage1.Dispose();
                }
                if(stream != null)
                {
                    stream.Dispose();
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

            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            this.btnShowMessageBox = new Infragistics.Win.Misc.UltraButton();
            this.ultraMessageBoxManager1 = new Infragistics.Win.UltraMessageBox.UltraMessageBoxManager(this.components);
            this.cmbBtnAlignment = new System.Windows.Forms.ComboBox();
            this.cmbBtnStyle = new System.Windows.Forms.ComboBox();
            this.cmbMsgBoxButtons = new System.Windows.Forms.ComboBox();
            this.cmbMsgBoxIcons = new System.Windows.Forms.ComboBox();
            this.cmbMsgBoxAppearances = new System.Windows.Forms.ComboBox();
            this.pgAppearances = new System.Windows.Forms.PropertyGrid();
            this.chkboxShowHelp = new System.Windows.Forms.CheckBox();
            this.lblMsgBoxButtons = new System.Windows.Forms.Label();
            this.lblMsgBoxStyle = new System.Windows.Forms.Label();
            this.lblMsgBoxButtonsAlignment = new System.Windows.Forms.Label();
            this.lblMsgBoxIcons = new System.Windows.Forms.Label();
            this.label5 = new System.Windows.Forms.Label();
            this.label6 = new System.Windows.Forms.Label();
            this.lblFeatureSummary = new System.Windows.Forms.Label();
            this.cmbMsgBoxDefaultButton = new System.Windows.Forms.ComboBox();
            this.lblmMsgBoxDefaultButton = new System.Windows.Forms.Label();
            this.lblAppearanceDescription = new System.Windows.Forms.Label();
            this.ultraToolTipManager1 = new Infragistics.Win.UltraWinToolTip.UltraToolTipManager(this.components);
            this.ultraStatusBar1 = new Infragistics.Win.UltraWinStatusBar.UltraStatusBar();
            this.ultraPanel1 = new Infragistics.Win.Misc.UltraPanel();
            this.label4 = new System.Windows.Forms.Label();
            this.ultraPanel1.ClientArea.SuspendLayout();
            this.ultraPanel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // btnShowMessageBox
            // 
            this.btnShowMessageBox.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013Button;
            resources.ApplyResources(this.btnShowMessageBox, "btnShowMessageBox");
            this.btnShowMessageBox.Name = "btnShowMessageBox";
            this.btnShowMessageBox.Click += new System.EventHandler(this.btnShowMessageBox_Click);
            // 
            // ultraMessageBoxManager1
            // 
            this.ultraMessageBoxManager1.ContainingControl = this;
            this.ultraMessageBoxManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            // 
            // cmbBtnAlignment
            // 
            resources.ApplyResources(this.cmbBtnAlignment, "cmbBtnAlignment");
            this.cmbBtnAlignment.FormattingEnabled = true;
            this.cmbBtnAlignment.Name = "cmbBtnAlignment";
            this.cmbBtnAlignment.SelectedIndexChanged += new System.EventHandler(this.cmbBtnAlignment_SelectedIndexChanged);
            // 
            // cmbBtnStyle
            // 
            resources.ApplyResources(this.cmbBtnStyle, "cmbBtnStyle");
            this.cmbBtnStyle.FormattingEnabled = true;
            this.cmbBtnStyle.Name = "cmbBtnStyle";
            this.cmbBtnStyle.SelectedIndexChanged += new System.EventHandler(this.cmbBtnStyle_SelectedIndexChanged);
            // 
            // cmbMsgBoxButtons
            // 
            resources.ApplyResources(this.cmbMsgBoxButtons, "cmbMsgBoxButtons");
            this.cmbMsgBoxButtons.FormattingEnabled = true;
            this.cmbMsgBoxButtons.Name = "cmbMsgBoxButtons";
            this.cmbMsgBoxButtons.SelectedIndexChanged += new System.EventHandler(this.cmbMsgBoxButtons_SelectedIndexChanged);
            // 
            // cmbMsgBoxIcons
            // 
            resources.ApplyResources(this.cmbMsgBoxIcons, "cmbMsgBoxIcons");
            this.cmbMsgBoxIcons.FormattingEnabled = true;
            this.cmbMsgBoxIcons.Items.AddRange(new object[] {
            resources.GetString("cmbMsgBoxIcons.Items"),
            resources.GetString("cmbMsgBoxIcons.Items1"),
            resources.GetString("cmbMsgBoxIcons.Items2"),
            resources.GetString("cmbMsgBoxIcons.Items3"),
            resources.GetString("cmbMsgBoxIcons.Items4")});
            this.cmbMsgBoxIcons.Name = "cmbMsgBoxIcons";
            this.cmbMsgBoxIcons.SelectedIndexChanged += new System.EventHandler(this.cmbMsgBoxIcons_SelectedIndexChanged);
            // 
            // cmbMsgBoxAppearances
            // 
            resources.ApplyResources(this.cmbMsgBoxAppearances, "cmbMsgBoxAppearances");
            this.cmbMsgBoxAppearances.FormattingEnabled = true;
            this.cmbMsgBoxAppearances.Name = "cmbMsgBoxAppearances";
            this.cmbMsgBoxAppearances.SelectedIndexChanged += new System.EventHandler(this.cmbMsgBoxAppearances_SelectedIndexChanged);
            // 
            // pgAppearances
            // 
            this.pgAppearances.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.pgAppearances, "pgAppearances");
            this.pgAppearances.HelpBackColor = System.Drawing.Color.White;
            this.pgAppearances.LineColor = System.Drawing.Color.SkyBlue;
            this.pgAppearances.Name = "pgAppearances";
            // 
            // chkboxShowHelp
            // 
            resources.ApplyResources(this.chkboxShowHelp, "chkboxShowHelp");
            this.chkboxShowHelp.BackColor = System.Drawing.Color.Transparent;
            this.chkboxShowHelp.Name = "chkboxShowHelp";
            this.chkboxShowHelp.UseVisualStyleBackColor = false;
            this.chkboxShowHelp.CheckedChanged += new System.EventHandler(this.chkboxShowHelp_CheckedChanged);
            // 
            // lblMsgBoxButtons
            // 
            this.lblMsgBoxButtons.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.lblMsgBoxButtons, "lblMsgBoxButtons");
            this.lblMsgBoxButtons.Name = "lblMsgBoxButtons";
            // 
            // lblMsgBoxStyle
            // 
            this.lblMsgBoxStyle.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.lblMsgBoxStyle, "lblMsgBoxStyle");
            this.lblMsgBoxStyle.Name = "lblMsgBoxStyle";
            // 
            // lblMsgBoxButtonsAlignment
            // 
            this.lblMsgBoxButtonsAlignment.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.lblMsgBoxButtonsAlignment, "lblMsgBoxButtonsAlignment");
            this.lblMsgBoxButtonsAlignment.Name = "lblMsgBoxButtonsAlignment";
            // 
            // lblMsgBoxIcons
            // 
            this.lblMsgBoxIcons.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.lblMsgBoxIcons, "lblMsgBoxIcons");
            this.lblMsgBoxIcons.Name = "lblMsgBoxIcons";
            // 
            // label5
            // 
            resources.ApplyResources(this.label5, "label5");
            this.label5.Name = "label5";
            // 
            // label6
            // 
            this.label6.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.label6, "label6");
            this.label6.Name = "label6";
            // 
            // lblFeatureSummary
            // 
            this.lblFeatureSummary.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.lblFeatureSummary, "lblFeatureSummary");
            this.lblFeatureSummary.Name = "lblFeatureSummary";
            // 
            // cmbMsgBoxDefaultButton
            // 
            resources.ApplyResources(this.cmbMsgBoxDefaultButton, "cmbMsgBoxDefaultButton");
            this.cmbMsgBoxDefaultButton.FormattingEnabled = true;
            this.cmbMsgBoxDefaultButton.Name = "cmbMsgBoxDefaultButton";
            this.cmbMsgBoxDefaultButton.SelectedIndexChanged += new System.EventHandler(this.cmbMsgBoxDefaultButton_SelectedIndexChanged);
            // 
            // lblmMsgBoxDefaultButton
            // 
            this.lblmMsgBoxDefaultButton.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.lblmMsgBoxDefaultButton, "lblmMsgBoxDefaultButton");
            this.lblmMsgBoxDefaultButton.Name = "lblmMsgBoxDefaultButton";
            // 
            // lblAppearanceDescription
            // 
            this.lblAppearanceDescription.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.lblAppearanceDescription, "lblAppearanceDescription");
            this.lblAppearanceDescription.Name = "lblAppearanceDescription";
            // 
            // ultraToolTipManager1
            // 
            this.ultraToolTipManager1.ContainingControl = this;
            // 
            // ultraStatusBar1
            // 
            appearance2.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(appearance2.FontData, "appearance2.FontData");
            resources.ApplyResources(appearance2, "appearance2");
            appearance2.ForceApplyResources = "FontData|";
            this.ultraStatusBar1.Appearance = appearance2;
            resources.ApplyResources(this.ultraStatusBar1, "ultraStatusBar1");
            this.ultraStatusBar1.Name = "ultraStatusBar1";
            // 
            // ultraPanel1
            // 
            appearance1.ImageBackground = ((System.Drawing.Image)(resources.GetObject("appearance1.ImageBackground")));
            appearance1.ImageBackgroundStretchMargins = new Infragistics.Win.ImageBackgroundStretchMargins(35, 0, 600, 0);
            resources.ApplyResources(appearance1.FontData, "appearance1.FontData");
            resources.ApplyResources(appearance1, "appearance1");
            appearance1.ForceApplyResources = "FontData|";
            this.ultraPanel1.Appearance = appearance1;
            // 
            // ultraPanel1.ClientArea
            // 
            this.ultraPanel1.ClientArea.Controls.Add(this.label4);
            this.ultraPanel1.ClientArea.Controls.Add(this.lblFeatureSummary);
            this.ultraPanel1.ClientArea.Controls.Add(this.label5);
            resources.ApplyResources(this.ultraPanel1, "ultraPanel1");
            this.ultraPanel1.Name = "ultraPanel1";
            // 
            // label4
            // 
            resources.ApplyResources(this.label4, "label4");
            this.label4.BackColor = System.Drawing.Color.Transparent;
            this.label4.ForeColor = System.Drawing.Color.White;
            this.label4.Name = "label4";
            // 
            // Form1
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.ultraStatusBar1);
            this.Controls.Add(this.lblAppearanceDescription);
            this.Controls.Add(this.lblmMsgBoxDefaultButton);
            this.Controls.Add(this.cmbMsgBoxDefaultButton);
            this.Controls.Add(this.label6);
            this.Controls.Add(this.lblMsgBoxIcons);
            this.Controls.Add(this.lblMsgBoxButtonsAlignment);
            this.Controls.Add(this.lblMsgBoxStyle);
            this.Controls.Add(this.lblMsgBoxButtons);
            this.Controls.Add(this.chkboxShowHelp);
            this.Controls.Add(this.pgAppearances);
            this.Controls.Add(this.btnShowMessageBox);
            this.Controls.Add(this.cmbMsgBoxAppearances);
            this.Controls.Add(this.cmbMsgBoxButtons);
            this.Controls.Add(this.cmbMsgBoxIcons);
            this.Controls.Add(this.cmbBtnStyle);
            this.Controls.Add(this.cmbBtnAlignment);
            this.Controls.Add(this.ultraPanel1);
            this.Name = "Form1";
            this.Load += new System.EventHandler(this.UltraMessageBox_Load);
            this.ultraPanel1.ClientArea.ResumeLayout(false);
            this.ultraPanel1.ClientArea.PerformLayout();
            this.ultraPanel1.ResumeLayout(false);
            this.ResumeLayout(false);
            this.PerformLayout();

        }
        #endregion

    }
}
