/*
 * Dialog that reads both version strings from the UpdateChecker in Checker and enables Update only
 * when the server's version is higher. Update brings the application folder up to date, then
 * starts the application; Run only starts it. Either button then closes the dialog.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace AutoUpdater
{
    /// <summary>
    /// Shows the current and the new version; updates and runs the application, or only runs it
    /// </summary>
    public class UpdateForm : Form
    {
        /// <summary>
        /// Must be set before the form loads, because OnLoad and both click handlers read it
        /// without a null check.
        /// </summary>
        public UpdateChecker Checker { get; set; }

        Label lblCurrent = new Label() { Location = new Point(12, 12), AutoSize = true };
        Label lblNew = new Label() { Location = new Point(12, 36), AutoSize = true };
        Label lblStatus = new Label() { Location = new Point(12, 60), AutoSize = true };
        Button btnUpdate = new Button() { Text = "Update", Location = new Point(12, 92), Size = new Size(100, 26) };
        Button btnRun = new Button() { Text = "Run application", Location = new Point(118, 92), Size = new Size(110, 26) };
        Button btnClose = new Button() { Text = "Close", Location = new Point(234, 92), Size = new Size(100, 26) };

        public UpdateForm()
        {
            Text = "AutoUpdater";
            ClientSize = new Size(346, 130);
            FormBorderStyle = FormBorderStyle.FixedDialog;
            MaximizeBox = false;
            StartPosition = FormStartPosition.CenterScreen;
            Controls.AddRange(new Control[] { lblCurrent, lblNew, lblStatus, btnUpdate, btnRun, btnClose });
            // Pressing Escape clicks Close.
            CancelButton = btnClose;
            btnUpdate.Click += btnUpdate_Click;
            btnRun.Click += btnRun_Click;
            btnClose.Click += (s, e) => Close();
        }

        protected override void OnLoad(EventArgs e)
        {
            base.OnLoad(e);
            bool newer = new Version(Checker.NewVersion) > new Version(Checker.CurrentVersion);
            lblCurrent.Text = "Current version: " + Checker.CurrentVersion;
            lblNew.Text = "New version: " + Checker.NewVersion;
            lblStatus.Text = newer ? "An update is available." : "No update available.";
            btnUpdate.Enabled = newer;
        }

        void btnUpdate_Click(object sender, EventArgs e)
        {
            // Program.Update runs synchronously on the UI thread, so both buttons are switched off
            // before it starts.
            btnUpdate.Enabled = btnRun.Enabled = false;
            lblStatus.Text = "Waiting for " + Checker.ServerConfg.Name + " to close, then updating...";
            // Paints the new status at once; otherwise the label would not repaint until the
            // blocking update returns.
            lblStatus.Refresh();
            // The folder passed is the process's current directory, not necessarily where the
            // executable lives.
            Program.Update(Checker, Environment.CurrentDirectory);
            Checker.RunApplication();
            Close();
        }

        void btnRun_Click(object sender, EventArgs e)
        {
            Checker.RunApplication();
            Close();
        }
    }
}
