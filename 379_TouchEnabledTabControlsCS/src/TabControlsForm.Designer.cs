namespace TouchEnabledTabControls.CS
{
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Windows.Forms;

    partial class TabControlsForm
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components;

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
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(TabControlsForm));
            Infragistics.Win.ValueListItem valueListItem12 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem13 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem14 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem15 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem17 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem16 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem18 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem19 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem25 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem24 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem23 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem20 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem26 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab15 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab16 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab17 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab18 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab19 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab20 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab21 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab22 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab23 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab24 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab25 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab26 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.ValueListItem valueListItem11 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem21 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem22 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem7 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem9 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem8 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem10 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem1 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem5 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem4 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem3 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem2 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem6 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab1 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab2 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab3 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab4 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab5 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab6 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab7 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab8 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab9 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab10 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab11 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab12 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab13 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab14 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            this.ultraTabPageControl3 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.ultraTextEditor1 = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.ultraTabPageControl4 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.ultraTextEditor2 = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.ultraTabPageControl5 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.ultraTextEditor3 = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.ultraTabPageControl6 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.ultraTextEditor4 = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.ultraTabPageControl7 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.ultraTextEditor5 = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.ultraTabPageControl8 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.ultraTextEditor6 = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.ultraTabPageControl9 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.ultraTextEditor7 = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.ultraTabPageControl10 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.ultraTextEditor8 = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.ultraTabPageControl11 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.ultraTextEditor9 = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.ultraTabPageControl12 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.ultraTextEditor10 = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.ultraTabPageControl13 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.ultraTextEditor11 = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.ultraTabPageControl14 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.ultraTextEditor12 = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.ultraTabPageControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.splitContainer3 = new System.Windows.Forms.SplitContainer();
            this.ultraLabel_Tab_Style = new Infragistics.Win.Misc.UltraLabel();
            this.ultraComboEditor_Tab_Style = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.ultraLabel_Tab_CloseButtons = new Infragistics.Win.Misc.UltraLabel();
            this.ultraComboEditor_Tab_CloseButtons = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.ultraLabel_Tab_ScrollButtons = new Infragistics.Win.Misc.UltraLabel();
            this.ultraComboEditor_Tab_ScrollButtons = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.ultraCheckEditor_Tab_ShowListButton = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.ultraTabControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            this.ultraTabSharedControlsPage2 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.ultraTabPageControl2 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.splitContainer4 = new System.Windows.Forms.SplitContainer();
            this.ultraLabel_TabStrip_Style = new Infragistics.Win.Misc.UltraLabel();
            this.ultraComboEditor_TabStrip_Style = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.ultraLabel_TabStrip_CloseButtons = new Infragistics.Win.Misc.UltraLabel();
            this.ultraComboEditor_TabStrip_CloseButtons = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.ultraLabel_TabStrip_ScrollButtons = new Infragistics.Win.Misc.UltraLabel();
            this.ultraComboEditor_TabStrip_ScrollButtons = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.ultraCheckEditor_TabStrip_ShowListButton = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.ultraTabStripControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabStripControl();
            this.ultraTabSharedControlsPage3 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.ultraTextEditor_TabStrip = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.ultraTextEditor13 = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.ultraTouchProvider1 = new Infragistics.Win.Touch.UltraTouchProvider(this.components);
            this.splitContainer1 = new System.Windows.Forms.SplitContainer();
            this.splitContainer2 = new System.Windows.Forms.SplitContainer();
            this.ultraPanel1 = new Infragistics.Win.Misc.UltraPanel();
            this.btnEnableTouch = new Infragistics.Win.Misc.UltraButton();
            this.ultraPanel2 = new Infragistics.Win.Misc.UltraPanel();
            this.ultraLabel_SampleDescription = new Infragistics.Win.Misc.UltraLabel();
            this.ultraTabControl_Main = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            this.ultraTabSharedControlsPage1 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.ultraTabPageControl3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor1)).BeginInit();
            this.ultraTabPageControl4.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor2)).BeginInit();
            this.ultraTabPageControl5.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor3)).BeginInit();
            this.ultraTabPageControl6.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor4)).BeginInit();
            this.ultraTabPageControl7.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor5)).BeginInit();
            this.ultraTabPageControl8.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor6)).BeginInit();
            this.ultraTabPageControl9.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor7)).BeginInit();
            this.ultraTabPageControl10.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor8)).BeginInit();
            this.ultraTabPageControl11.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor9)).BeginInit();
            this.ultraTabPageControl12.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor10)).BeginInit();
            this.ultraTabPageControl13.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor11)).BeginInit();
            this.ultraTabPageControl14.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor12)).BeginInit();
            this.ultraTabPageControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.splitContainer3)).BeginInit();
            this.splitContainer3.Panel1.SuspendLayout();
            this.splitContainer3.Panel2.SuspendLayout();
            this.splitContainer3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor_Tab_Style)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor_Tab_CloseButtons)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor_Tab_ScrollButtons)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_Tab_ShowListButton)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).BeginInit();
            this.ultraTabControl1.SuspendLayout();
            this.ultraTabPageControl2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.splitContainer4)).BeginInit();
            this.splitContainer4.Panel1.SuspendLayout();
            this.splitContainer4.Panel2.SuspendLayout();
            this.splitContainer4.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor_TabStrip_Style)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor_TabStrip_CloseButtons)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor_TabStrip_ScrollButtons)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_TabStrip_ShowListButton)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabStripControl1)).BeginInit();
            this.ultraTabStripControl1.SuspendLayout();
            this.ultraTabSharedControlsPage3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor_TabStrip)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor13)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.splitContainer1)).BeginInit();
            this.splitContainer1.Panel1.SuspendLayout();
            this.splitContainer1.Panel2.SuspendLayout();
            this.splitContainer1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.splitContainer2)).BeginInit();
            this.splitContainer2.Panel1.SuspendLayout();
            this.splitContainer2.Panel2.SuspendLayout();
            this.splitContainer2.SuspendLayout();
            this.ultraPanel1.ClientArea.SuspendLayout();
            this.ultraPanel1.SuspendLayout();
            this.ultraPanel2.ClientArea.SuspendLayout();
            this.ultraPanel2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl_Main)).BeginInit();
            this.ultraTabControl_Main.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraTabPageControl3
            // 
            this.ultraTabPageControl3.Controls.Add(this.ultraTextEditor1);
            resources.ApplyResources(this.ultraTabPageControl3, "ultraTabPageControl3");
            this.ultraTabPageControl3.Name = "ultraTabPageControl3";
            // 
            // ultraTextEditor1
            // 
            resources.ApplyResources(this.ultraTextEditor1, "ultraTextEditor1");
            this.ultraTextEditor1.Name = "ultraTextEditor1";
            // 
            // ultraTabPageControl4
            // 
            this.ultraTabPageControl4.Controls.Add(this.ultraTextEditor2);
            resources.ApplyResources(this.ultraTabPageControl4, "ultraTabPageControl4");
            this.ultraTabPageControl4.Name = "ultraTabPageControl4";
            // 
            // ultraTextEditor2
            // 
            resources.ApplyResources(this.ultraTextEditor2, "ultraTextEditor2");
            this.ultraTextEditor2.Name = "ultraTextEditor2";
            // 
            // ultraTabPageControl5
            // 
            this.ultraTabPageControl5.Controls.Add(this.ultraTextEditor3);
            resources.ApplyResources(this.ultraTabPageControl5, "ultraTabPageControl5");
            this.ultraTabPageControl5.Name = "ultraTabPageControl5";
            // 
            // ultraTextEditor3
            // 
            resources.ApplyResources(this.ultraTextEditor3, "ultraTextEditor3");
            this.ultraTextEditor3.Name = "ultraTextEditor3";
            // 
            // ultraTabPageControl6
            // 
            this.ultraTabPageControl6.Controls.Add(this.ultraTextEditor4);
            resources.ApplyResources(this.ultraTabPageControl6, "ultraTabPageControl6");
            this.ultraTabPageControl6.Name = "ultraTabPageControl6";
            // 
            // ultraTextEditor4
            // 
            resources.ApplyResources(this.ultraTextEditor4, "ultraTextEditor4");
            this.ultraTextEditor4.Name = "ultraTextEditor4";
            // 
            // ultraTabPageControl7
            // 
            this.ultraTabPageControl7.Controls.Add(this.ultraTextEditor5);
            resources.ApplyResources(this.ultraTabPageControl7, "ultraTabPageControl7");
            this.ultraTabPageControl7.Name = "ultraTabPageControl7";
            // 
            // ultraTextEditor5
            // 
            resources.ApplyResources(this.ultraTextEditor5, "ultraTextEditor5");
            this.ultraTextEditor5.Name = "ultraTextEditor5";
            // 
            // ultraTabPageControl8
            // 
            this.ultraTabPageControl8.Controls.Add(this.ultraTextEditor6);
            resources.ApplyResources(this.ultraTabPageControl8, "ultraTabPageControl8");
            this.ultraTabPageControl8.Name = "ultraTabPageControl8";
            // 
            // ultraTextEditor6
            // 
            resources.ApplyResources(this.ultraTextEditor6, "ultraTextEditor6");
            this.ultraTextEditor6.Name = "ultraTextEditor6";
            // 
            // ultraTabPageControl9
            // 
            this.ultraTabPageControl9.Controls.Add(this.ultraTextEditor7);
            resources.ApplyResources(this.ultraTabPageControl9, "ultraTabPageControl9");
            this.ultraTabPageControl9.Name = "ultraTabPageControl9";
            // 
            // ultraTextEditor7
            // 
            resources.ApplyResources(this.ultraTextEditor7, "ultraTextEditor7");
            this.ultraTextEditor7.Name = "ultraTextEditor7";
            // 
            // ultraTabPageControl10
            // 
            this.ultraTabPageControl10.Controls.Add(this.ultraTextEditor8);
            resources.ApplyResources(this.ultraTabPageControl10, "ultraTabPageControl10");
            this.ultraTabPageControl10.Name = "ultraTabPageControl10";
            // 
            // ultraTextEditor8
            // 
            resources.ApplyResources(this.ultraTextEditor8, "ultraTextEditor8");
            this.ultraTextEditor8.Name = "ultraTextEditor8";
            // 
            // ultraTabPageControl11
            // 
            this.ultraTabPageControl11.Controls.Add(this.ultraTextEditor9);
            resources.ApplyResources(this.ultraTabPageControl11, "ultraTabPageControl11");
            this.ultraTabPageControl11.Name = "ultraTabPageControl11";
            // 
            // ultraTextEditor9
            // 
            resources.ApplyResources(this.ultraTextEditor9, "ultraTextEditor9");
            this.ultraTextEditor9.Name = "ultraTextEditor9";
            // 
            // ultraTabPageControl12
            // 
            this.ultraTabPageControl12.Controls.Add(this.ultraTextEditor10);
            resources.ApplyResources(this.ultraTabPageControl12, "ultraTabPageControl12");
            this.ultraTabPageControl12.Name = "ultraTabPageControl12";
            // 
            // ultraTextEditor10
            // 
            resources.ApplyResources(this.ultraTextEditor10, "ultraTextEditor10");
            this.ultraTextEditor10.Name = "ultraTextEditor10";
            // 
            // ultraTabPageControl13
            // 
            this.ultraTabPageControl13.Controls.Add(this.ultraTextEditor11);
            resources.ApplyResources(this.ultraTabPageControl13, "ultraTabPageControl13");
            this.ultraTabPageControl13.Name = "ultraTabPageControl13";
            // 
            // ultraTextEditor11
            // 
            resources.ApplyResources(this.ultraTextEditor11, "ultraTextEditor11");
            this.ultraTextEditor11.Name = "ultraTextEditor11";
            // 
            // ultraTabPageControl14
            // 
            this.ultraTabPageControl14.Controls.Add(this.ultraTextEditor12);
            resources.ApplyResources(this.ultraTabPageControl14, "ultraTabPageControl14");
            this.ultraTabPageControl14.Name = "ultraTabPageControl14";
            // 
            // ultraTextEditor12
            // 
            resources.ApplyResources(this.ultraTextEditor12, "ultraTextEditor12");
            this.ultraTextEditor12.Name = "ultraTextEditor12";
            // 
            // ultraTabPageControl1
            // 
            this.ultraTabPageControl1.Controls.Add(this.splitContainer3);
            resources.ApplyResources(this.ultraTabPageControl1, "ultraTabPageControl1");
            this.ultraTabPageControl1.Name = "ultraTabPageControl1";
            // 
            // splitContainer3
            // 
            resources.ApplyResources(this.splitContainer3, "splitContainer3");
            this.splitContainer3.Name = "splitContainer3";
            // 
            // splitContainer3.Panel1
            // 
            this.splitContainer3.Panel1.Controls.Add(this.ultraLabel_Tab_Style);
            this.splitContainer3.Panel1.Controls.Add(this.ultraComboEditor_Tab_Style);
            this.splitContainer3.Panel1.Controls.Add(this.ultraLabel_Tab_CloseButtons);
            this.splitContainer3.Panel1.Controls.Add(this.ultraComboEditor_Tab_CloseButtons);
            this.splitContainer3.Panel1.Controls.Add(this.ultraLabel_Tab_ScrollButtons);
            this.splitContainer3.Panel1.Controls.Add(this.ultraComboEditor_Tab_ScrollButtons);
            this.splitContainer3.Panel1.Controls.Add(this.ultraCheckEditor_Tab_ShowListButton);
            // 
            // splitContainer3.Panel2
            // 
            this.splitContainer3.Panel2.Controls.Add(this.ultraTabControl1);
            // 
            // ultraLabel_Tab_Style
            // 
            resources.ApplyResources(this.ultraLabel_Tab_Style, "ultraLabel_Tab_Style");
            this.ultraLabel_Tab_Style.Name = "ultraLabel_Tab_Style";
            // 
            // ultraComboEditor_Tab_Style
            // 
            valueListItem12.DataValue = "Default";
            resources.ApplyResources(valueListItem12, "valueListItem12");
            valueListItem12.ForceApplyResources = "";
            valueListItem13.DataValue = "NotePage";
            resources.ApplyResources(valueListItem13, "valueListItem13");
            valueListItem13.ForceApplyResources = "";
            valueListItem14.DataValue = "NotePageFlat";
            resources.ApplyResources(valueListItem14, "valueListItem14");
            valueListItem14.ForceApplyResources = "";
            this.ultraComboEditor_Tab_Style.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem12,
            valueListItem13,
            valueListItem14});
            resources.ApplyResources(this.ultraComboEditor_Tab_Style, "ultraComboEditor_Tab_Style");
            this.ultraComboEditor_Tab_Style.Name = "ultraComboEditor_Tab_Style";
            this.ultraComboEditor_Tab_Style.ValueChanged += new System.EventHandler(this.UltraComboEditorTabStyleValueChanged);
            // 
            // ultraLabel_Tab_CloseButtons
            // 
            resources.ApplyResources(this.ultraLabel_Tab_CloseButtons, "ultraLabel_Tab_CloseButtons");
            this.ultraLabel_Tab_CloseButtons.Name = "ultraLabel_Tab_CloseButtons";
            // 
            // ultraComboEditor_Tab_CloseButtons
            // 
            valueListItem15.DataValue = "Default";
            resources.ApplyResources(valueListItem15, "valueListItem15");
            valueListItem15.ForceApplyResources = "";
            valueListItem17.DataValue = "None";
            resources.ApplyResources(valueListItem17, "valueListItem17");
            valueListItem17.ForceApplyResources = "";
            valueListItem16.DataValue = "HeaderArea";
            resources.ApplyResources(valueListItem16, "valueListItem16");
            valueListItem16.ForceApplyResources = "";
            valueListItem18.DataValue = "Tab";
            resources.ApplyResources(valueListItem18, "valueListItem18");
            valueListItem18.ForceApplyResources = "";
            this.ultraComboEditor_Tab_CloseButtons.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem15,
            valueListItem17,
            valueListItem16,
            valueListItem18});
            resources.ApplyResources(this.ultraComboEditor_Tab_CloseButtons, "ultraComboEditor_Tab_CloseButtons");
            this.ultraComboEditor_Tab_CloseButtons.Name = "ultraComboEditor_Tab_CloseButtons";
            this.ultraComboEditor_Tab_CloseButtons.ValueChanged += new System.EventHandler(this.UltraComboEditorTabCloseButtonValueChanged);
            // 
            // ultraLabel_Tab_ScrollButtons
            // 
            resources.ApplyResources(this.ultraLabel_Tab_ScrollButtons, "ultraLabel_Tab_ScrollButtons");
            this.ultraLabel_Tab_ScrollButtons.Name = "ultraLabel_Tab_ScrollButtons";
            // 
            // ultraComboEditor_Tab_ScrollButtons
            // 
            this.ultraComboEditor_Tab_ScrollButtons.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend;
            valueListItem19.DataValue = "Default";
            resources.ApplyResources(valueListItem19, "valueListItem19");
            valueListItem19.ForceApplyResources = "";
            valueListItem25.DataValue = "None";
            resources.ApplyResources(valueListItem25, "valueListItem25");
            valueListItem25.ForceApplyResources = "";
            valueListItem24.DataValue = "NextPrevious";
            resources.ApplyResources(valueListItem24, "valueListItem24");
            valueListItem24.ForceApplyResources = "";
            valueListItem23.DataValue = "NextPagePreviousPage";
            resources.ApplyResources(valueListItem23, "valueListItem23");
            valueListItem23.ForceApplyResources = "";
            valueListItem20.DataValue = "FirstLast";
            resources.ApplyResources(valueListItem20, "valueListItem20");
            valueListItem20.ForceApplyResources = "";
            valueListItem26.DataValue = "Thumb";
            resources.ApplyResources(valueListItem26, "valueListItem26");
            valueListItem26.ForceApplyResources = "";
            this.ultraComboEditor_Tab_ScrollButtons.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem19,
            valueListItem25,
            valueListItem24,
            valueListItem23,
            valueListItem20,
            valueListItem26});
            resources.ApplyResources(this.ultraComboEditor_Tab_ScrollButtons, "ultraComboEditor_Tab_ScrollButtons");
            this.ultraComboEditor_Tab_ScrollButtons.Name = "ultraComboEditor_Tab_ScrollButtons";
            this.ultraComboEditor_Tab_ScrollButtons.ValueChanged += new System.EventHandler(this.UltraComboEditorTabScrollButtonValueChanged);
            // 
            // ultraCheckEditor_Tab_ShowListButton
            // 
            resources.ApplyResources(this.ultraCheckEditor_Tab_ShowListButton, "ultraCheckEditor_Tab_ShowListButton");
            this.ultraCheckEditor_Tab_ShowListButton.Name = "ultraCheckEditor_Tab_ShowListButton";
            this.ultraCheckEditor_Tab_ShowListButton.CheckedChanged += new System.EventHandler(this.UltraCheckEditorTabShowListButtonCheckedChanged);
            // 
            // ultraTabControl1
            // 
            resources.ApplyResources(this.ultraTabControl1, "ultraTabControl1");
            this.ultraTabControl1.Controls.Add(this.ultraTabSharedControlsPage2);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl3);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl4);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl5);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl6);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl7);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl8);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl9);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl10);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl11);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl12);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl13);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl14);
            this.ultraTabControl1.Name = "ultraTabControl1";
            this.ultraTabControl1.SharedControlsPage = this.ultraTabSharedControlsPage2;
            this.ultraTabControl1.ShowTabListButton = Infragistics.Win.DefaultableBoolean.False;
            ultraTab15.TabPage = this.ultraTabPageControl3;
            resources.ApplyResources(ultraTab15, "ultraTab15");
            ultraTab15.ForceApplyResources = "";
            ultraTab16.TabPage = this.ultraTabPageControl4;
            resources.ApplyResources(ultraTab16, "ultraTab16");
            ultraTab16.ForceApplyResources = "";
            ultraTab17.TabPage = this.ultraTabPageControl5;
            resources.ApplyResources(ultraTab17, "ultraTab17");
            ultraTab17.ForceApplyResources = "";
            ultraTab18.TabPage = this.ultraTabPageControl6;
            resources.ApplyResources(ultraTab18, "ultraTab18");
            ultraTab18.ForceApplyResources = "";
            ultraTab19.TabPage = this.ultraTabPageControl7;
            resources.ApplyResources(ultraTab19, "ultraTab19");
            ultraTab19.ForceApplyResources = "";
            ultraTab20.TabPage = this.ultraTabPageControl8;
            resources.ApplyResources(ultraTab20, "ultraTab20");
            ultraTab20.ForceApplyResources = "";
            ultraTab21.TabPage = this.ultraTabPageControl9;
            resources.ApplyResources(ultraTab21, "ultraTab21");
            ultraTab21.ForceApplyResources = "";
            ultraTab22.TabPage = this.ultraTabPageControl10;
            resources.ApplyResources(ultraTab22, "ultraTab22");
            ultraTab22.ForceApplyResources = "";
            ultraTab23.TabPage = this.ultraTabPageControl11;
            resources.ApplyResources(ultraTab23, "ultraTab23");
            ultraTab23.ForceApplyResources = "";
            ultraTab24.TabPage = this.ultraTabPageControl12;
            resources.ApplyResources(ultraTab24, "ultraTab24");
            ultraTab24.ForceApplyResources = "";
            ultraTab25.TabPage = this.ultraTabPageControl13;
            resources.ApplyResources(ultraTab25, "ultraTab25");
            ultraTab25.ForceApplyResources = "";
            ultraTab26.TabPage = this.ultraTabPageControl14;
            resources.ApplyResources(ultraTab26, "ultraTab26");
            ultraTab26.ForceApplyResources = "";
            this.ultraTabControl1.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab15,
            ultraTab16,
            ultraTab17,
            ultraTab18,
            ultraTab19,
            ultraTab20,
            ultraTab21,
            ultraTab22,
            ultraTab23,
            ultraTab24,
            ultraTab25,
            ultraTab26});
            // 
            // ultraTabSharedControlsPage2
            // 
            resources.ApplyResources(this.ultraTabSharedControlsPage2, "ultraTabSharedControlsPage2");
            this.ultraTabSharedControlsPage2.Name = "ultraTabSharedControlsPage2";
            // 
            // ultraTabPageControl2
            // 
            this.ultraTabPageControl2.Controls.Add(this.splitContainer4);
            resources.ApplyResources(this.ultraTabPageControl2, "ultraTabPageControl2");
            this.ultraTabPageControl2.Name = "ultraTabPageControl2";
            // 
            // splitContainer4
            // 
            resources.ApplyResources(this.splitContainer4, "splitContainer4");
            this.splitContainer4.Name = "splitContainer4";
            // 
            // splitContainer4.Panel1
            // 
            this.splitContainer4.Panel1.Controls.Add(this.ultraLabel_TabStrip_Style);
            this.splitContainer4.Panel1.Controls.Add(this.ultraComboEditor_TabStrip_Style);
            this.splitContainer4.Panel1.Controls.Add(this.ultraLabel_TabStrip_CloseButtons);
            this.splitContainer4.Panel1.Controls.Add(this.ultraComboEditor_TabStrip_CloseButtons);
            this.splitContainer4.Panel1.Controls.Add(this.ultraLabel_TabStrip_ScrollButtons);
            this.splitContainer4.Panel1.Controls.Add(this.ultraComboEditor_TabStrip_ScrollButtons);
            this.splitContainer4.Panel1.Controls.Add(this.ultraCheckEditor_TabStrip_ShowListButton);
            // 
            // splitContainer4.Panel2
            // 
            this.splitContainer4.Panel2.Controls.Add(this.ultraTabStripControl1);
            // 
            // ultraLabel_TabStrip_Style
            // 
            resources.ApplyResources(this.ultraLabel_TabStrip_Style, "ultraLabel_TabStrip_Style");
            this.ultraLabel_TabStrip_Style.Name = "ultraLabel_TabStrip_Style";
            // 
            // ultraComboEditor_TabStrip_Style
            // 
            valueListItem11.DataValue = "Default";
            resources.ApplyResources(valueListItem11, "valueListItem11");
            valueListItem11.ForceApplyResources = "";
            valueListItem21.DataValue = "NotePage";
            resources.ApplyResources(valueListItem21, "valueListItem21");
            valueListItem21.ForceApplyResources = "";
            valueListItem22.DataValue = "NotePageFlat";
            resources.ApplyResources(valueListItem22, "valueListItem22");
            valueListItem22.ForceApplyResources = "";
            this.ultraComboEditor_TabStrip_Style.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem11,
            valueListItem21,
            valueListItem22});
            resources.ApplyResources(this.ultraComboEditor_TabStrip_Style, "ultraComboEditor_TabStrip_Style");
            this.ultraComboEditor_TabStrip_Style.Name = "ultraComboEditor_TabStrip_Style";
            this.ultraComboEditor_TabStrip_Style.ValueChanged += new System.EventHandler(this.UltraComboEditorTabStripStyleValueChanged);
            // 
            // ultraLabel_TabStrip_CloseButtons
            // 
            resources.ApplyResources(this.ultraLabel_TabStrip_CloseButtons, "ultraLabel_TabStrip_CloseButtons");
            this.ultraLabel_TabStrip_CloseButtons.Name = "ultraLabel_TabStrip_CloseButtons";
            // 
            // ultraComboEditor_TabStrip_CloseButtons
            // 
            valueListItem7.DataValue = "Default";
            resources.ApplyResources(valueListItem7, "valueListItem7");
            valueListItem7.ForceApplyResources = "";
            valueListItem9.DataValue = "None";
            resources.ApplyResources(valueListItem9, "valueListItem9");
            valueListItem9.ForceApplyResources = "";
            valueListItem8.DataValue = "HeaderArea";
            resources.ApplyResources(valueListItem8, "valueListItem8");
            valueListItem8.ForceApplyResources = "";
            valueListItem10.DataValue = "Tab";
            resources.ApplyResources(valueListItem10, "valueListItem10");
            valueListItem10.ForceApplyResources = "";
            this.ultraComboEditor_TabStrip_CloseButtons.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem7,
            valueListItem9,
            valueListItem8,
            valueListItem10});
            resources.ApplyResources(this.ultraComboEditor_TabStrip_CloseButtons, "ultraComboEditor_TabStrip_CloseButtons");
            this.ultraComboEditor_TabStrip_CloseButtons.Name = "ultraComboEditor_TabStrip_CloseButtons";
            this.ultraComboEditor_TabStrip_CloseButtons.ValueChanged += new System.EventHandler(this.UltraComboEditorTabStripCloseButtonValueChanged);
            // 
            // ultraLabel_TabStrip_ScrollButtons
            // 
            resources.ApplyResources(this.ultraLabel_TabStrip_ScrollButtons, "ultraLabel_TabStrip_ScrollButtons");
            this.ultraLabel_TabStrip_ScrollButtons.Name = "ultraLabel_TabStrip_ScrollButtons";
            // 
            // ultraComboEditor_TabStrip_ScrollButtons
            // 
            this.ultraComboEditor_TabStrip_ScrollButtons.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend;
            valueListItem1.DataValue = "Default";
            resources.ApplyResources(valueListItem1, "valueListItem1");
            valueListItem1.ForceApplyResources = "";
            valueListItem5.DataValue = "None";
            resources.ApplyResources(valueListItem5, "valueListItem5");
            valueListItem5.ForceApplyResources = "";
            valueListItem4.DataValue = "NextPrevious";
            resources.ApplyResources(valueListItem4, "valueListItem4");
            valueListItem4.ForceApplyResources = "";
            valueListItem3.DataValue = "NextPagePreviousPage";
            resources.ApplyResources(valueListItem3, "valueListItem3");
            valueListItem3.ForceApplyResources = "";
            valueListItem2.DataValue = "FirstLast";
            resources.ApplyResources(valueListItem2, "valueListItem2");
            valueListItem2.ForceApplyResources = "";
            valueListItem6.DataValue = "Thumb";
            resources.ApplyResources(valueListItem6, "valueListItem6");
            valueListItem6.ForceApplyResources = "";
            this.ultraComboEditor_TabStrip_ScrollButtons.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem1,
            valueListItem5,
            valueListItem4,
            valueListItem3,
            valueListItem2,
            valueListItem6});
            resources.ApplyResources(this.ultraComboEditor_TabStrip_ScrollButtons, "ultraComboEditor_TabStrip_ScrollButtons");
            this.ultraComboEditor_TabStrip_ScrollButtons.Name = "ultraComboEditor_TabStrip_ScrollButtons";
            this.ultraComboEditor_TabStrip_ScrollButtons.ValueChanged += new System.EventHandler(this.UltraComboEditorTabStripScrollButtonValueChanged);
            // 
            // ultraCheckEditor_TabStrip_ShowListButton
            // 
            resources.ApplyResources(this.ultraCheckEditor_TabStrip_ShowListButton, "ultraCheckEditor_TabStrip_ShowListButton");
            this.ultraCheckEditor_TabStrip_ShowListButton.Name = "ultraCheckEditor_TabStrip_ShowListButton";
            this.ultraCheckEditor_TabStrip_ShowListButton.CheckedChanged += new System.EventHandler(this.UltraCheckEditorTabStripShowListButtonCheckedChanged);
            // 
            // ultraTabStripControl1
            // 
            resources.ApplyResources(this.ultraTabStripControl1, "ultraTabStripControl1");
            this.ultraTabStripControl1.Controls.Add(this.ultraTabSharedControlsPage3);
            this.ultraTabStripControl1.Name = "ultraTabStripControl1";
            this.ultraTabStripControl1.SharedControls.AddRange(new System.Windows.Forms.Control[] {
            this.ultraTextEditor_TabStrip,
            this.ultraTextEditor13});
            this.ultraTabStripControl1.SharedControlsPage = this.ultraTabSharedControlsPage3;
            resources.ApplyResources(ultraTab1, "ultraTab1");
            ultraTab1.ForceApplyResources = "";
            resources.ApplyResources(ultraTab2, "ultraTab2");
            ultraTab2.ForceApplyResources = "";
            resources.ApplyResources(ultraTab3, "ultraTab3");
            ultraTab3.ForceApplyResources = "";
            resources.ApplyResources(ultraTab4, "ultraTab4");
            ultraTab4.ForceApplyResources = "";
            resources.ApplyResources(ultraTab5, "ultraTab5");
            ultraTab5.ForceApplyResources = "";
            resources.ApplyResources(ultraTab6, "ultraTab6");
            ultraTab6.ForceApplyResources = "";
            resources.ApplyResources(ultraTab7, "ultraTab7");
            ultraTab7.ForceApplyResources = "";
            resources.ApplyResources(ultraTab8, "ultraTab8");
            ultraTab8.ForceApplyResources = "";
            resources.ApplyResources(ultraTab9, "ultraTab9");
            ultraTab9.ForceApplyResources = "";
            resources.ApplyResources(ultraTab10, "ultraTab10");
            ultraTab10.ForceApplyResources = "";
            resources.ApplyResources(ultraTab11, "ultraTab11");
            ultraTab11.ForceApplyResources = "";
            resources.ApplyResources(ultraTab12, "ultraTab12");
            ultraTab12.ForceApplyResources = "";
            this.ultraTabStripControl1.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab1,
            ultraTab2,
            ultraTab3,
            ultraTab4,
            ultraTab5,
            ultraTab6,
            ultraTab7,
            ultraTab8,
            ultraTab9,
            ultraTab10,
            ultraTab11,
            ultraTab12});
            this.ultraTabStripControl1.SelectedTabChanged += new Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventHandler(this.UltraTabStripControl1TabStripSelectedTabChanged);
            // 
            // ultraTabSharedControlsPage3
            // 
            this.ultraTabSharedControlsPage3.Controls.Add(this.ultraTextEditor_TabStrip);
            this.ultraTabSharedControlsPage3.Controls.Add(this.ultraTextEditor13);
            resources.ApplyResources(this.ultraTabSharedControlsPage3, "ultraTabSharedControlsPage3");
            this.ultraTabSharedControlsPage3.Name = "ultraTabSharedControlsPage3";
            // 
            // ultraTextEditor_TabStrip
            // 
            resources.ApplyResources(this.ultraTextEditor_TabStrip, "ultraTextEditor_TabStrip");
            this.ultraTextEditor_TabStrip.Name = "ultraTextEditor_TabStrip";
            this.ultraTextEditor_TabStrip.Nullable = false;
            // 
            // ultraTextEditor13
            // 
            resources.ApplyResources(this.ultraTextEditor13, "ultraTextEditor13");
            this.ultraTextEditor13.Name = "ultraTextEditor13";
            // 
            // ultraTouchProvider1
            // 
            this.ultraTouchProvider1.ContainingControl = this;
            // 
            // splitContainer1
            // 
            resources.ApplyResources(this.splitContainer1, "splitContainer1");
            this.splitContainer1.Name = "splitContainer1";
            // 
            // splitContainer1.Panel1
            // 
            this.splitContainer1.Panel1.Controls.Add(this.splitContainer2);
            // 
            // splitContainer1.Panel2
            // 
            this.splitContainer1.Panel2.Controls.Add(this.ultraTabControl_Main);
            // 
            // splitContainer2
            // 
            resources.ApplyResources(this.splitContainer2, "splitContainer2");
            this.splitContainer2.Name = "splitContainer2";
            // 
            // splitContainer2.Panel1
            // 
            this.splitContainer2.Panel1.Controls.Add(this.ultraPanel1);
            // 
            // splitContainer2.Panel2
            // 
            this.splitContainer2.Panel2.Controls.Add(this.ultraPanel2);
            // 
            // ultraPanel1
            // 
            // 
            // ultraPanel1.ClientArea
            // 
            this.ultraPanel1.ClientArea.Controls.Add(this.btnEnableTouch);
            resources.ApplyResources(this.ultraPanel1, "ultraPanel1");
            this.ultraPanel1.Name = "ultraPanel1";
            // 
            // btnEnableTouch
            // 
            resources.ApplyResources(this.btnEnableTouch, "btnEnableTouch");
            this.btnEnableTouch.Name = "btnEnableTouch";
            this.btnEnableTouch.Click += new System.EventHandler(this.BtnEnableTouchClick);
            // 
            // ultraPanel2
            // 
            // 
            // ultraPanel2.ClientArea
            // 
            this.ultraPanel2.ClientArea.Controls.Add(this.ultraLabel_SampleDescription);
            resources.ApplyResources(this.ultraPanel2, "ultraPanel2");
            this.ultraPanel2.Name = "ultraPanel2";
            // 
            // ultraLabel_SampleDescription
            // 
            resources.ApplyResources(this.ultraLabel_SampleDescription, "ultraLabel_SampleDescription");
            this.ultraLabel_SampleDescription.Name = "ultraLabel_SampleDescription";
            // 
            // ultraTabControl_Main
            // 
            this.ultraTabControl_Main.Controls.Add(this.ultraTabSharedControlsPage1);
            this.ultraTabControl_Main.Controls.Add(this.ultraTabPageControl1);
            this.ultraTabControl_Main.Controls.Add(this.ultraTabPageControl2);
            resources.ApplyResources(this.ultraTabControl_Main, "ultraTabControl_Main");
            this.ultraTabControl_Main.Name = "ultraTabControl_Main";
            this.ultraTabControl_Main.SharedControlsPage = this.ultraTabSharedControlsPage1;
            ultraTab13.TabPage = this.ultraTabPageControl1;
            resources.ApplyResources(ultraTab13, "ultraTab13");
            ultraTab13.ForceApplyResources = "";
            ultraTab14.TabPage = this.ultraTabPageControl2;
            resources.ApplyResources(ultraTab14, "ultraTab14");
            ultraTab14.ForceApplyResources = "";
            this.ultraTabControl_Main.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab13,
            ultraTab14});
            // 
            // ultraTabSharedControlsPage1
            // 
            resources.ApplyResources(this.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1");
            this.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1";
            // 
            // TabControlsForm
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.splitContainer1);
            this.Name = "TabControlsForm";
            this.Load += new System.EventHandler(this.TabControlsFormLoad);
            this.ultraTabPageControl3.ResumeLayout(false);
            this.ultraTabPageControl3.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor1)).EndInit();
            this.ultraTabPageControl4.ResumeLayout(false);
            this.ultraTabPageControl4.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor2)).EndInit();
            this.ultraTabPageControl5.ResumeLayout(false);
            this.ultraTabPageControl5.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor3)).EndInit();
            this.ultraTabPageControl6.ResumeLayout(false);
            this.ultraTabPageControl6.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor4)).EndInit();
            this.ultraTabPageControl7.ResumeLayout(false);
            this.ultraTabPageControl7.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor5)).EndInit();
            this.ultraTabPageControl8.ResumeLayout(false);
            this.ultraTabPageControl8.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor6)).EndInit();
            this.ultraTabPageControl9.ResumeLayout(false);
            this.ultraTabPageControl9.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor7)).EndInit();
            this.ultraTabPageControl10.ResumeLayout(false);
            this.ultraTabPageControl10.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor8)).EndInit();
            this.ultraTabPageControl11.ResumeLayout(false);
            this.ultraTabPageControl11.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor9)).EndInit();
            this.ultraTabPageControl12.ResumeLayout(false);
            this.ultraTabPageControl12.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor10)).EndInit();
            this.ultraTabPageControl13.ResumeLayout(false);
            this.ultraTabPageControl13.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor11)).EndInit();
            this.ultraTabPageControl14.ResumeLayout(false);
            this.ultraTabPageControl14.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor12)).EndInit();
            this.ultraTabPageControl1.ResumeLayout(false);
            this.splitContainer3.Panel1.ResumeLayout(false);
            this.splitContainer3.Panel1.PerformLayout();
            this.splitContainer3.Panel2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.splitContainer3)).EndInit();
            this.splitContainer3.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor_Tab_Style)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor_Tab_CloseButtons)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor_Tab_ScrollButtons)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_Tab_ShowListButton)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).EndInit();
            this.ultraTabControl1.ResumeLayout(false);
            this.ultraTabPageControl2.ResumeLayout(false);
            this.splitContainer4.Panel1.ResumeLayout(false);
            this.splitContainer4.Panel1.PerformLayout();
            this.splitContainer4.Panel2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.splitContainer4)).EndInit();
            this.splitContainer4.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor_TabStrip_Style)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor_TabStrip_CloseButtons)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor_TabStrip_ScrollButtons)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_TabStrip_ShowListButton)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabStripControl1)).EndInit();
            this.ultraTabStripControl1.ResumeLayout(false);
            this.ultraTabSharedControlsPage3.ResumeLayout(false);
            this.ultraTabSharedControlsPage3.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor_TabStrip)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor13)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).EndInit();
            this.splitContainer1.Panel1.ResumeLayout(false);
            this.splitContainer1.Panel2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.splitContainer1)).EndInit();
            this.splitContainer1.ResumeLayout(false);
            this.splitContainer2.Panel1.ResumeLayout(false);
            this.splitContainer2.Panel2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.splitContainer2)).EndInit();
            this.splitContainer2.ResumeLayout(false);
            this.ultraPanel1.ClientArea.ResumeLayout(false);
            this.ultraPanel1.ResumeLayout(false);
            this.ultraPanel2.ClientArea.ResumeLayout(false);
            this.ultraPanel2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl_Main)).EndInit();
            this.ultraTabControl_Main.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        #endregion

        private Infragistics.Win.Touch.UltraTouchProvider ultraTouchProvider1;
        private System.Windows.Forms.SplitContainer splitContainer1;
        private System.Windows.Forms.SplitContainer splitContainer2;
        private Infragistics.Win.Misc.UltraLabel ultraLabel_SampleDescription;
        private Infragistics.Win.UltraWinTabControl.UltraTabControl ultraTabControl_Main;
        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage1;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl1;
        private System.Windows.Forms.SplitContainer splitContainer3;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl2;
        private Infragistics.Win.Misc.UltraLabel ultraLabel_Tab_Style;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor ultraComboEditor_Tab_Style;
        private Infragistics.Win.Misc.UltraLabel ultraLabel_Tab_CloseButtons;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor ultraComboEditor_Tab_CloseButtons;
        private Infragistics.Win.Misc.UltraLabel ultraLabel_Tab_ScrollButtons;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor ultraComboEditor_Tab_ScrollButtons;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor ultraCheckEditor_Tab_ShowListButton;
        private Infragistics.Win.UltraWinTabControl.UltraTabControl ultraTabControl1;
        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage2;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl3;
        private Infragistics.Win.UltraWinEditors.UltraTextEditor ultraTextEditor1;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl4;
        private Infragistics.Win.UltraWinEditors.UltraTextEditor ultraTextEditor2;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl5;
        private Infragistics.Win.UltraWinEditors.UltraTextEditor ultraTextEditor3;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl6;
        private Infragistics.Win.UltraWinEditors.UltraTextEditor ultraTextEditor4;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl7;
        private Infragistics.Win.UltraWinEditors.UltraTextEditor ultraTextEditor5;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl8;
        private Infragistics.Win.UltraWinEditors.UltraTextEditor ultraTextEditor6;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl9;
        private Infragistics.Win.UltraWinEditors.UltraTextEditor ultraTextEditor7;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl10;
        private Infragistics.Win.UltraWinEditors.UltraTextEditor ultraTextEditor8;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl11;
        private Infragistics.Win.UltraWinEditors.UltraTextEditor ultraTextEditor9;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl12;
        private Infragistics.Win.UltraWinEditors.UltraTextEditor ultraTextEditor10;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl13;
        private Infragistics.Win.UltraWinEditors.UltraTextEditor ultraTextEditor11;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl14;
        private Infragistics.Win.UltraWinEditors.UltraTextEditor ultraTextEditor12;
        private System.Windows.Forms.SplitContainer splitContainer4;
        private Infragistics.Win.Misc.UltraLabel ultraLabel_TabStrip_Style;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor ultraComboEditor_TabStrip_Style;
        private Infragistics.Win.Misc.UltraLabel ultraLabel_TabStrip_CloseButtons;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor ultraComboEditor_TabStrip_CloseButtons;
        private Infragistics.Win.Misc.UltraLabel ultraLabel_TabStrip_ScrollButtons;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor ultraComboEditor_TabStrip_ScrollButtons;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor ultraCheckEditor_TabStrip_ShowListButton;
        private Infragistics.Win.UltraWinTabControl.UltraTabStripControl ultraTabStripControl1;
        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage3;
        private Infragistics.Win.UltraWinEditors.UltraTextEditor ultraTextEditor13;
        private Infragistics.Win.UltraWinEditors.UltraTextEditor ultraTextEditor_TabStrip;
        private Infragistics.Win.Misc.UltraPanel ultraPanel1;
        private Infragistics.Win.Misc.UltraPanel ultraPanel2;
        private Infragistics.Win.Misc.UltraButton btnEnableTouch;
    }
}
