/*
 * Main window where the user enters a symbol and starts or stops a StockWatcher with one button.
 * The first click creates a watcher for the symbol with a polling interval of 1 and centered
 * desktop alerts, then starts it. Later clicks start or stop it according to the button's current
 * text, and stopping discards the watcher so the next start builds a new one from the symbol
 * entered then. Disposal stops and disposes any remaining watcher.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinListView;

namespace Infragistics.Win.Samples
{
	public partial class frmMain : Form
	{
		private StockWatcher stockWatcher = null;

        public frmMain()
		{
			this.InitializeComponent();
            
            // automatically select all the text in the 'txtSymbol' textbox
            this.txtSymbol.SelectAll();
		}

		#region Code to release resources and eliminate unused capacity may be added here...
        public System.ComponentModel.IContainer Components
        {
            get
            {
                return this.components;
            }
        }
		#endregion

        private void txtSymbol_TextChanged(object sender, EventArgs e)
        {
            TextBox txtSymbol = sender as TextBox;
            // The button works only when a symbol has been entered.
            this.cmdStartStop.Enabled = txtSymbol.Text.Length > 0 ? true : false;
        }

        private void cmdStartStop_Click(object sender, EventArgs e)
        {
            // Decides how the controls are set at the end: running or stopped.
            bool boolStart = true;

            // check to see if the web service has been schedule
            if (this.stockWatcher == null)
            {
                string symbol = this.txtSymbol.Text;
                int pollingInterval = 1;
                bool displayDesktopAlert = true;
                // create a new instance of stock watcher
                this.stockWatcher = new StockWatcher(symbol, pollingInterval, this, ScreenPosition.Center, displayDesktopAlert);
                this.stockWatcher.Start();
            }
            else if ( this.cmdStartStop.Text == Infragistics.Win.Samples.Properties.Resources.Start )
            {
                // existing instance of the service was started
                this.stockWatcher.Start();
            }
            else
            {
                // service was stopped 
                boolStart = false;
                this.Stop();
            }

            // update user-interface controls
            this.cmdStartStop.Text = boolStart ? Infragistics.Win.Samples.Properties.Resources.Stop : Infragistics.Win.Samples.Properties.Resources.Start;
            // The symbol can't be edited while a watcher runs.
            this.txtSymbol.Enabled = !boolStart;
            this.cmdStartStop.Enabled = this.txtSymbol.Text.Length > 0 ? true : false;
            // The window minimizes while watching and comes back when stopped.
            this.WindowState = boolStart ? FormWindowState.Minimized : FormWindowState.Normal;
        }

        public void Stop()
        {
            this.cmdStartStop.Text = Infragistics.Win.Samples.Properties.Resources.Start;
            // Stop is public and may be called when no watcher exists.
            if (this.stockWatcher != null)
            {
                this.stockWatcher.Stop();
                // Cleared so the next click creates a fresh watcher using the current symbol.
                this.stockWatcher = null;
            }
        }

        #region Code to release resources and eliminate unused capacity may be added here...
        // Clean up any resources being used.
        protected override void Dispose( bool disposing )
        {
            if( disposing )
            {
                if (components != null)
                {
                    components.Dispose();
                }
            }

            // check to see if stock watcher has been created
            if (this.stockWatcher != null)
            {
                // The watcher is stopped before it is disposed.
                this.stockWatcher.Stop();
                ((IDisposable)this.stockWatcher).Dispose();
                this.stockWatcher = null;
            }

            base.Dispose( disposing );
        }
        #endregion
	}
}
