namespace MyFinances.Presentation
{
  using Infragistics.Win;
  using Infragistics.Win.Misc;
  using MyFinances.Contracts;

  /// <summary>
  /// Placeholder screen with a thin divider on top and a large grey message on black filling the
  /// rest.
  /// </summary>
  public class PlaceholderView : System.Windows.Forms.UserControl, IVisualSurface
  {
    private System.ComponentModel.IContainer components;

    #region Construction

    /// <summary>
    /// Initializes a new instance of the <see cref="PlaceholderView"/> class.
    /// </summary>
    public PlaceholderView()
    {
      InitializeComponent();

      UltraGroupBox dividerGroupBox = new UltraGroupBox();
      // The look comes from the style set named "Divider". Top docking overrides the width of 100
      // and keeps the 8 pixel height.
      dividerGroupBox.StyleSetName = "Divider";
      dividerGroupBox.Dock = System.Windows.Forms.DockStyle.Top;
      dividerGroupBox.Size = new System.Drawing.Size(100, 8);
      dividerGroupBox.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.WindowsVista;
      this.Controls.Add(dividerGroupBox);

      // Add the Placeholder Label to the Controls collection of the view
      Infragistics.Win.Misc.UltraLabel label1 = new Infragistics.Win.Misc.UltraLabel();
      label1.Appearance.TextHAlign = Infragistics.Win.HAlign.Center;
      label1.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle;
      label1.BackColor = System.Drawing.Color.Black;
      label1.Dock = System.Windows.Forms.DockStyle.Fill;
      // The size of 35 is in points, and only the family is taken from the control's own font.
      label1.Font = new System.Drawing.Font(
        this.Font.FontFamily, 35f);
      label1.ForeColor = System.Drawing.Color.Gray;
      label1.Text = Properties.MainView_Strings.PlaceholderViewMessage;
      this.Controls.Add(label1);
      label1.BringToFront();
    }
    #endregion Construction

    #region IVisualSurface Members

    /// <summary>
    /// Gets the visual surface.
    /// </summary>
    /// <value>The visual surface.</value>
    System.Windows.Forms.Control IVisualSurface.VisualSurface
    {
      // The view is its own surface, so hosts place this control directly.
      get { return this; }
    }

    #endregion IVisualSurface Members

    /// <summary>
    /// Clean up any resources being used.
    /// </summary>
    /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    protected override void Dispose(bool disposing)
    {
      // InitializeComponent never assigns components, so it stays null and this check keeps
      // Dispose from touching it.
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
      this.SuspendLayout();
      // 
      // PlaceholderView
      // 
      this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
      this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
      this.Name = "PlaceholderView";
      this.Size = new System.Drawing.Size(540, 551);
      this.ResumeLayout(false);
    }
    #endregion
  }
}
