/*
 * Builds a navigation pane made of one explorer bar with two groups: a tree of account categories
 * and a list of quick-link actions. The constructor runs the designer setup, which creates the
 * explorer bar, loads both image lists from resources and subscribes the Load handler. The groups
 * are created only when Load fires, through BuildGroups. Every icon is chosen by numeric index
 * into an image list, so the order of the SetKeyName calls in InitializeComponent must stay in
 * step with the indices used here.
 */
using System.Windows.Forms;

namespace MyFinances.Presentation
{
  using System;
  using System.ComponentModel;
  using System.Drawing;
  using System.Windows.Forms;
  using Infragistics.Win.AppStyling;
  using Infragistics.Win.UltraWinExplorerBar;
  using Infragistics.Win.UltraWinToolbars;
  using Infragistics.Win.UltraWinTree;

  public class AccountNavControl : System.Windows.Forms.UserControl
  {
    /// <summary>
    /// Owns the two image lists and the stylist runtime, so disposing it in Dispose releases all
    /// three together.
    /// </summary>
    private System.ComponentModel.IContainer components;
    /// <summary>
    /// The only child control added in InitializeComponent; both groups are appended to it at Load
    /// time.
    /// </summary>
    private UltraExplorerBar explorerBar;
    /// <summary>
    /// Indices 0 to 4 map to the key names 401k, accounts, checkings, customer and savings, in the
    /// order set in InitializeComponent.
    /// </summary>
    private ImageList treeImages;
    private ImageList quickLinkImages;
    private Infragistics.Win.AppStyling.Runtime.AppStylistRuntime appStylistRuntime1;

    /// <summary>
    /// Initializes a new instance of the <see cref="AccountNavControl"/> class.
    /// </summary>
    public AccountNavControl()
    {
      // Must run before any Build method, because it creates explorerBar and fills the image lists
      // they index into.
      this.InitializeComponent();
    }

    /// <summary>
    /// Handles the Load event of the CustomerNavControl control.
    /// </summary>
    /// <param name="sender">The source of the event.</param>
    /// <param name="e">The <see cref="System.EventArgs"/> instance containing the event data.</param>
    private void CustomerNavControl_Load(object sender, EventArgs e)
    {
      // Groups are added on each Load event rather than in the constructor, when the explorer bar
      // and image lists are already populated.
      this.BuildGroups();

    }

    /// <summary>
    /// Builds the groups.
    /// </summary>
    private void BuildGroups()
    {
      // Call order sets group order in the bar: the accounts tree comes first, quick links second.
      this.BuildAvailableAccountsGroup();
      this.BuildQuickLinksGroup();
    }

    /// <summary>
    /// Builds the object selection group.
    /// </summary>
    private void BuildAvailableAccountsGroup()
    {
      UltraExplorerBarGroup group = new UltraExplorerBarGroup();
      group.Text = Properties.AccountNavControl_Strings.Group_AvailableAccounts;
      // ListBar style lets the group host a control in its Container instead of only items.
      group.Settings.Style = GroupStyle.ListBar;
      this.explorerBar.Groups.Add(group);

      UltraTree tree = this.CreateAvailableAccountsTree();
      group.Container.Controls.Add(tree);
      // Docking after adding to the container makes the tree resize with the group's area.
      tree.Dock = DockStyle.Fill;
      tree.DisplayStyle = UltraTreeDisplayStyle.WindowsVista;
    }

    /// <summary>
    /// Creates the object selection tree.
    /// </summary>
    /// <returns></returns>
    private UltraTree CreateAvailableAccountsTree()
    {
      // Shape of the tree: one root with six category children. Savings and checking each get
      // debit and credit children, credit gets one balance child, and the other three have none.
      UltraTree tree = new UltraTree();
      UltraTreeNode objectsNode = new UltraTreeNode();

      objectsNode.Text = Properties.AccountNavControl_Strings.Node_Accounts;
      // Index 1 is the accounts image; reordering treeImages would silently change this icon.
      objectsNode.Override.NodeAppearance.Image = this.treeImages.Images[1];
      // Only the root is expanded, so the six categories show while their children stay collapsed.
      objectsNode.Expanded = true;
      tree.Nodes.Add(objectsNode);

      #region SavingAccounts
      UltraTreeNode savingsAccountsNode = new UltraTreeNode();
      savingsAccountsNode.Text = Properties.AccountNavControl_Strings.Node_Savings;
      savingsAccountsNode.Override.NodeAppearance.Image = this.treeImages.Images[4];
      objectsNode.Nodes.Add(savingsAccountsNode);

      UltraTreeNode savingChildAccountsNode = new UltraTreeNode();
      savingChildAccountsNode.Text = Properties.AccountNavControl_Strings.Node_Savings_Debits;
      savingsAccountsNode.Nodes.Add(savingChildAccountsNode);


      // Reusing the variable is harmless because the previous node is already held by
      // savingsAccountsNode.Nodes.
      savingChildAccountsNode = new UltraTreeNode();
      savingChildAccountsNode.Text = Properties.AccountNavControl_Strings.Node_Savings_Credits;
      savingsAccountsNode.Nodes.Add(savingChildAccountsNode);
      #endregion

      // Checking Accounts
      UltraTreeNode checkingsAccountsNode = new UltraTreeNode();
      checkingsAccountsNode.Text = Properties.AccountNavControl_Strings.Node_Checkings;
      // Index 2 is the checkings image, and index 4 above is savings.
      checkingsAccountsNode.Override.NodeAppearance.Image = this.treeImages.Images[2];
      objectsNode.Nodes.Add(checkingsAccountsNode);

      UltraTreeNode checkingChildAccountsNode = new UltraTreeNode();
      checkingChildAccountsNode.Text = Properties.AccountNavControl_Strings.Node_Checkings_Debits;
      checkingsAccountsNode.Nodes.Add(checkingChildAccountsNode);

      checkingChildAccountsNode = new UltraTreeNode();
      checkingChildAccountsNode.Text = Properties.AccountNavControl_Strings.Node_Checkings_Credits;
      checkingsAccountsNode.Nodes.Add(checkingChildAccountsNode);

      // 401K Accounts
      UltraTreeNode fourOAccountsNode = new UltraTreeNode();
      fourOAccountsNode.Text = Properties.AccountNavControl_Strings.Node_401K;
      // Index 0 is the 401k image; the credit, investment and money market nodes below get no
      // image.
      fourOAccountsNode.Override.NodeAppearance.Image = this.treeImages.Images[0];
      objectsNode.Nodes.Add(fourOAccountsNode);

      // Credit Accounts
      UltraTreeNode creditAccountsNode = new UltraTreeNode();
      creditAccountsNode.Text = Properties.AccountNavControl_Strings.Node_Credit;
      objectsNode.Nodes.Add(creditAccountsNode);

      UltraTreeNode creditChildAccountsNode = new UltraTreeNode();
      creditChildAccountsNode.Text = Properties.AccountNavControl_Strings.Node_Credit_Balance;
      creditAccountsNode.Nodes.Add(creditChildAccountsNode);

      // Investment Accounts
      UltraTreeNode investmentAccountsNode = new UltraTreeNode();
      investmentAccountsNode.Text = Properties.AccountNavControl_Strings.Node_Investment;
      objectsNode.Nodes.Add(investmentAccountsNode);

      // MM
      UltraTreeNode mmAccountsNode = new UltraTreeNode();
      mmAccountsNode.Text = Properties.AccountNavControl_Strings.Node_MoneyMarket;
      objectsNode.Nodes.Add(mmAccountsNode);

      return tree;
    }

    /// <summary>
    /// Builds the quick links group.
    /// </summary>
    private void BuildQuickLinksGroup()
    {
      // No style is set, so the group keeps its default style and holds items rather than a hosted
      // control.
      UltraExplorerBarGroup group = new UltraExplorerBarGroup();
      group.Text = Properties.AccountNavControl_Strings.Group_QuickLinks;
      this.explorerBar.Groups.Add(group);

      UltraExplorerBarItem item = new UltraExplorerBarItem();
      item.Text = Properties.AccountNavControl_Strings.Item_AddAccount;
      // Indices are not sequential. Add uses 0, remove 2, edit 4, schedule 3 and sync 1, matching
      // the add, remove, editAccount, schedule and event key names.
      item.Settings.AppearancesSmall.Appearance.Image = this.quickLinkImages.Images[0];
      group.Items.Add(item);

      item = new UltraExplorerBarItem();
      item.Text = Properties.AccountNavControl_Strings.Item_RemoveAccount;

      item.Settings.AppearancesSmall.Appearance.Image = this.quickLinkImages.Images[2];
      group.Items.Add(item);

      item = new UltraExplorerBarItem();
      item.Text = Properties.AccountNavControl_Strings.Item_EditAccount;
      item.Settings.AppearancesSmall.Appearance.Image = this.quickLinkImages.Images[4];
      group.Items.Add(item);

      item = new UltraExplorerBarItem();
      item.Text = Properties.AccountNavControl_Strings.Item_SchedulePayment;
      item.Settings.AppearancesSmall.Appearance.Image = this.quickLinkImages.Images[3];
      group.Items.Add(item);

      item = new UltraExplorerBarItem();
      item.Text = Properties.AccountNavControl_Strings.Item_SyncWithBank;
      item.Settings.AppearancesSmall.Appearance.Image = this.quickLinkImages.Images[1];
      group.Items.Add(item);

    }

    /// <summary>
    /// Clean up any resources being used.
    /// </summary>
    /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    protected override void Dispose(bool disposing)
    {
      // Components are disposed only on an explicit Dispose (disposing true), not during
      // finalization; the explorer bar sits in Controls, which the base class disposes.
      if (disposing && (this.components != null))
      {
        this.components.Dispose();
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
      System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(AccountNavControl));
      this.explorerBar = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar();
      this.treeImages = new System.Windows.Forms.ImageList(this.components);
      this.quickLinkImages = new System.Windows.Forms.ImageList(this.components);
      this.appStylistRuntime1 = new Infragistics.Win.AppStyling.Runtime.AppStylistRuntime(this.components);
      ((System.ComponentModel.ISupportInitialize)(this.explorerBar)).BeginInit();
      this.SuspendLayout();
      // 
      // explorerBar
      // 
      resources.ApplyResources(this.explorerBar, "explorerBar");
      this.explorerBar.Name = "explorerBar";
      // 
      // treeImages
      // 
      this.treeImages.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("treeImages.ImageStream")));
      this.treeImages.TransparentColor = System.Drawing.Color.Transparent;
      this.treeImages.Images.SetKeyName(0, "401k.bmp");
      this.treeImages.Images.SetKeyName(1, "accounts.bmp");
      this.treeImages.Images.SetKeyName(2, "checkings.bmp");
      this.treeImages.Images.SetKeyName(3, "customer.bmp");
      this.treeImages.Images.SetKeyName(4, "savings.bmp");
      // 
      // quickLinkImages
      // 
      this.quickLinkImages.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("quickLinkImages.ImageStream")));
      this.quickLinkImages.TransparentColor = System.Drawing.Color.Transparent;
      this.quickLinkImages.Images.SetKeyName(0, "add.bmp");
      this.quickLinkImages.Images.SetKeyName(1, "event.bmp");
      this.quickLinkImages.Images.SetKeyName(2, "remove.bmp");
      this.quickLinkImages.Images.SetKeyName(3, "schedule.bmp");
      this.quickLinkImages.Images.SetKeyName(4, "editAccount.bmp");
      // 
      // AccountNavControl
      // 
      resources.ApplyResources(this, "$this");
      this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
      this.Controls.Add(this.explorerBar);
      this.Name = "AccountNavControl";
      this.Load += new System.EventHandler(this.CustomerNavControl_Load);
      ((System.ComponentModel.ISupportInitialize)(this.explorerBar)).EndInit();
      this.ResumeLayout(false);
    }
    #endregion
  }
}
