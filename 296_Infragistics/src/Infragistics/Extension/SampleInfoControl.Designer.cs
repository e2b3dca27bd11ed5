namespace Infragistics.Extension
{
    partial class SampleInfoControl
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

        #region Component Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(SampleInfoControl));
            Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance10 = new Infragistics.Win.Appearance();
            this.ultraPanel2 = new Infragistics.Win.Misc.UltraPanel();
            this.btnCSCode = new Infragistics.Win.Misc.UltraButton();
            this.btnVBCode = new Infragistics.Win.Misc.UltraButton();
            this.lblSampleCode = new Infragistics.Win.Misc.UltraLabel();
            this.lblSampleDescription = new Infragistics.Win.Misc.UltraLabel();
            this.ToolTip = new System.Windows.Forms.ToolTip(this.components);
            this.ultraPanel2.ClientArea.SuspendLayout();
            this.ultraPanel2.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraPanel2
            // 
            // 
            // ultraPanel2.ClientArea
            // 
            this.ultraPanel2.ClientArea.Controls.Add(this.btnCSCode);
            this.ultraPanel2.ClientArea.Controls.Add(this.btnVBCode);
            this.ultraPanel2.ClientArea.Controls.Add(this.lblSampleCode);
            resources.ApplyResources(this.ultraPanel2, "ultraPanel2");
            this.ultraPanel2.Name = "ultraPanel2";
            // 
            // btnCSCode
            // 
            appearance6.BackColor = System.Drawing.Color.Transparent;
            appearance6.BorderAlpha = Infragistics.Win.Alpha.Transparent;
            appearance6.BorderColor = System.Drawing.Color.Transparent;
            appearance6.ImageBackground = global::Infragistics.Extension.Properties.Resources.CS;
            appearance6.ImageBackgroundDisabled = global::Infragistics.Extension.Properties.Resources.CS_Disabled;
            this.btnCSCode.Appearance = appearance6;
            this.btnCSCode.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D;
            appearance7.ImageBackground = global::Infragistics.Extension.Properties.Resources.CS_HotTrack;
            this.btnCSCode.HotTrackAppearance = appearance7;
            resources.ApplyResources(this.btnCSCode, "btnCSCode");
            this.btnCSCode.Name = "btnCSCode";
            this.btnCSCode.ShowFocusRect = false;
            this.btnCSCode.TabStop = false;
            this.btnCSCode.UseAppStyling = false;
            this.btnCSCode.UseHotTracking = Infragistics.Win.DefaultableBoolean.True;
            this.btnCSCode.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            // 
            // btnVBCode
            // 
            appearance8.BackColor = System.Drawing.Color.Transparent;
            appearance8.BorderAlpha = Infragistics.Win.Alpha.Transparent;
            appearance8.ImageBackground = global::Infragistics.Extension.Properties.Resources.VB;
            appearance8.ImageBackgroundDisabled = global::Infragistics.Extension.Properties.Resources.VB_Disabled;
            this.btnVBCode.Appearance = appearance8;
            this.btnVBCode.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D;
            appearance9.ImageBackground = global::Infragistics.Extension.Properties.Resources.VB_HotTrack;
            this.btnVBCode.HotTrackAppearance = appearance9;
            resources.ApplyResources(this.btnVBCode, "btnVBCode");
            this.btnVBCode.Name = "btnVBCode";
            this.btnVBCode.ShowFocusRect = false;
            this.btnVBCode.TabStop = false;
            this.btnVBCode.UseAppStyling = false;
            this.btnVBCode.UseHotTracking = Infragistics.Win.DefaultableBoolean.True;
            this.btnVBCode.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            // 
            // lblSampleCode
            // 
            resources.ApplyResources(this.lblSampleCode, "lblSampleCode");
            this.lblSampleCode.Name = "lblSampleCode";
            // 
            // lblSampleDescription
            // 
            resources.ApplyResources(this.lblSampleDescription, "lblSampleDescription");
            resources.ApplyResources(appearance10, "appearance10");
            this.lblSampleDescription.Appearance = appearance10;
            this.lblSampleDescription.Name = "lblSampleDescription";
            this.lblSampleDescription.Padding = new System.Drawing.Size(5, 10);
            // 
            // SampleInfoControl
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.Transparent;
            this.Controls.Add(this.ultraPanel2);
            this.Controls.Add(this.lblSampleDescription);
            this.Name = "SampleInfoControl";
            this.SizeChanged += new System.EventHandler(this.SampleInfoControl_SizeChanged);
            this.ultraPanel2.ClientArea.ResumeLayout(false);
            this.ultraPanel2.ClientArea.PerformLayout();
            this.ultraPanel2.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        #endregion

        private Infragistics.Win.Misc.UltraPanel ultraPanel2;
        private Infragistics.Win.Misc.UltraButton btnCSCode;
        private Infragistics.Win.Misc.UltraButton btnVBCode;
        private Infragistics.Win.Misc.UltraLabel lblSampleCode;
        private Infragistics.Win.Misc.UltraLabel lblSampleDescription;
        private System.Windows.Forms.ToolTip ToolTip;
    }
}
