/*
 * A small non-modal window that the connection shows during a transfer. A label gives the bytes
 * moved so far, and a bar appears only when the total size is known. The connection creates it
 * with a maximum, calls UpdateProgress from its copy loop and closes it afterwards. The copy runs
 * on the caller's thread, so several methods call DoEvents to let the window repaint between
 * chunks.
 */
using System;

namespace SyviRix.ApplicationFramework.VirtualStorage
{
    internal class FileTransferProgressForm : System.Windows.Forms.Form
    {
        private System.ComponentModel.IContainer components;
        private Infragistics.Win.Misc.CommonControls.AnimationControl animationControl;
        private System.Windows.Forms.TableLayoutPanel mainTableLayoutPanel;
        private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel progressLabel;
        private System.Windows.Forms.TableLayoutPanel buttonsTableLayoutPanel;
        private Infragistics.Win.Misc.UltraButton cancelTransferButton;
        private Infragistics.Win.UltraWinProgressBar.UltraProgressBar progressBar;
        /// <summary>
        /// The label's designer text, with {0} where the byte count goes. It is read once so that
        /// every update formats from the original text and not from text already filled in.
        /// </summary>
        private string m_BaseCaption;
        /// <summary>
        /// Zero means the size is unknown; the bar is then hidden and never updated.
        /// </summary>
        private long m_ProgressMaximum;

        public FileTransferProgressForm()
        {
            InitializeComponent();
            m_BaseCaption = progressLabel.Value.ToString();
        }

        public FileTransferProgressForm(long progressMaximum)
        {
            InitializeComponent();
            m_BaseCaption = progressLabel.Value.ToString();

            // Zero is accepted; only a negative maximum is refused.
            if (progressMaximum >= 0)
            {
                m_ProgressMaximum = progressMaximum;
            }
            else
            {
                throw new ArgumentException("Progress maximum cannot be less than 1");
            }
        }

        internal void UpdateProgress(long progress)
        {
            // "N0" groups digits and drops decimals, so 12345 shows as 12,345 in an English
            // culture.
            progressLabel.Value = string.Format(m_BaseCaption, progress.ToString("N0"));

            if (m_ProgressMaximum > 0)
            {
                progressBar.Value = GetProgressBarValue(progress);
            }
        }


        internal void SetTitle(string title)
        {
            this.Text = title;
            System.Windows.Forms.Application.DoEvents();
        }

        /// <summary>
        /// For example, 512 of 2048 bytes gives 0.25 and then 25. A size estimate smaller than the
        /// bytes actually read would go past 100, so the value is capped at 100. The cast
        /// truncates, so 99.9 shows as 99.
        /// </summary>
        private System.Int32 GetProgressBarValue(long progress)
        {
            double value = ((double)progress / (double)m_ProgressMaximum);
            double percent = value * 100;

            if (percent > 100)
            {
                return 100;
            }

            return (int)percent;
        }

        /// <summary>
        /// Hides the bar and makes the window 25 pixels shorter so that no empty row is left.
        /// </summary>
        private void ConfigureForm()
        {
            if (m_ProgressMaximum == 0)
            {
                progressBar.Visible = false;
                Size = new System.Drawing.Size(Size.Width, Size.Height - 25);
                System.Windows.Forms.Application.DoEvents();
            }
        }

        private void cancelTransferButton_Click(object sender, EventArgs e)
        {
            this.Close();
            throw new OperationCanceledException("The file transfer operation was cancelled by the user.");
        }

        /// <summary>
        /// Every change to the label processes pending messages, so the new count is painted while
        /// the copy loop is still running.
        /// </summary>
        private void progressLabel_ValueChanged(object sender, EventArgs e)
        {
            System.Windows.Forms.Application.DoEvents();
        }

        private void FileTransferProgressForm_Load(object sender, EventArgs e)
        {
            if (m_ProgressMaximum == 0)
            {
                ConfigureForm();
            }
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Component Designer generated  code
        /// <summary>
        /// Sets the label text that becomes m_BaseCaption, and makes the Cancel button the form's
        /// CancelButton so the Esc key also triggers it.
        /// </summary>
        private void InitializeComponent()
        {
            this.animationControl = new Infragistics.Win.Misc.CommonControls.AnimationControl();
            this.mainTableLayoutPanel = new System.Windows.Forms.TableLayoutPanel();
            this.buttonsTableLayoutPanel = new System.Windows.Forms.TableLayoutPanel();
            this.progressLabel = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.cancelTransferButton = new Infragistics.Win.Misc.UltraButton();
            this.progressBar = new Infragistics.Win.UltraWinProgressBar.UltraProgressBar();
            this.mainTableLayoutPanel.SuspendLayout();
            this.buttonsTableLayoutPanel.SuspendLayout();
            this.SuspendLayout();
            // 
            // animationControl
            // 
            this.animationControl.AnimationSource = Infragistics.Win.Misc.CommonControls.AnimationType.Copy;
            this.animationControl.AutoCenter = true;
            this.animationControl.AutoPlay = true;
            this.animationControl.BorderStyle = System.Windows.Forms.BorderStyle.None;
            this.animationControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.animationControl.Location = new System.Drawing.Point(3, 3);
            this.animationControl.Name = "animationControl";
            this.animationControl.Size = new System.Drawing.Size(274, 49);
            this.animationControl.TabIndex = 0;
            // 
            // mainTableLayoutPanel
            // 
            this.mainTableLayoutPanel.ColumnCount = 1;
            this.mainTableLayoutPanel.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.mainTableLayoutPanel.Controls.Add(this.buttonsTableLayoutPanel, 0, 2);
            this.mainTableLayoutPanel.Controls.Add(this.animationControl, 0, 0);
            this.mainTableLayoutPanel.Controls.Add(this.progressBar, 0, 1);
            this.mainTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill;
            this.mainTableLayoutPanel.Location = new System.Drawing.Point(0, 0);
            this.mainTableLayoutPanel.Name = "mainTableLayoutPanel";
            this.mainTableLayoutPanel.RowCount = 3;
            this.mainTableLayoutPanel.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55F));
            this.mainTableLayoutPanel.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.mainTableLayoutPanel.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29F));
            this.mainTableLayoutPanel.Size = new System.Drawing.Size(280, 109);
            this.mainTableLayoutPanel.TabIndex = 1;
            // 
            // buttonsTableLayoutPanel
            // 
            this.buttonsTableLayoutPanel.ColumnCount = 2;
            this.buttonsTableLayoutPanel.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.buttonsTableLayoutPanel.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75F));
            this.buttonsTableLayoutPanel.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.buttonsTableLayoutPanel.Controls.Add(this.progressLabel, 0, 0);
            this.buttonsTableLayoutPanel.Controls.Add(this.cancelTransferButton, 1, 0);
            this.buttonsTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill;
            this.buttonsTableLayoutPanel.Location = new System.Drawing.Point(0, 80);
            this.buttonsTableLayoutPanel.Margin = new System.Windows.Forms.Padding(0);
            this.buttonsTableLayoutPanel.Name = "buttonsTableLayoutPanel";
            this.buttonsTableLayoutPanel.RowCount = 1;
            this.buttonsTableLayoutPanel.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.buttonsTableLayoutPanel.Size = new System.Drawing.Size(280, 29);
            this.buttonsTableLayoutPanel.TabIndex = 2;
            // 
            // progressLabel
            // 
            this.progressLabel.Appearance.TextHAlignAsString = "Left";
            this.progressLabel.Appearance.TextVAlignAsString = "Middle";
            this.progressLabel.Dock = System.Windows.Forms.DockStyle.Top;
            this.progressLabel.Location = new System.Drawing.Point(3, 3);
            this.progressLabel.Name = "progressLabel";
            this.progressLabel.Size = new System.Drawing.Size(199, 23);
            this.progressLabel.TabIndex = 1;
            this.progressLabel.TabStop = true;
            this.progressLabel.Value = "<span style=\"font-weight:bold;\">{0}</span> bytes transferred...";
            this.progressLabel.ValueChanged += new System.EventHandler(this.progressLabel_ValueChanged);
            // 
            // cancelTransferButton
            // 
            this.cancelTransferButton.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.cancelTransferButton.Dock = System.Windows.Forms.DockStyle.Top;
            this.cancelTransferButton.Location = new System.Drawing.Point(208, 3);
            this.cancelTransferButton.Name = "cancelTransferButton";
            this.cancelTransferButton.Size = new System.Drawing.Size(69, 23);
            this.cancelTransferButton.TabIndex = 0;
            this.cancelTransferButton.Text = "&Cancel";
            this.cancelTransferButton.Click += new System.EventHandler(this.cancelTransferButton_Click);
            // 
            // progressBar
            // 
            this.progressBar.Dock = System.Windows.Forms.DockStyle.Fill;
            this.progressBar.Location = new System.Drawing.Point(3, 58);
            this.progressBar.Name = "progressBar";
            this.progressBar.Size = new System.Drawing.Size(274, 19);
            this.progressBar.Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Continuous;
            this.progressBar.TabIndex = 3;
            this.progressBar.Text = "[Formatted]";
            // 
            // FileTransferProgressForm
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.CancelButton = this.cancelTransferButton;
            this.ClientSize = new System.Drawing.Size(280, 109);
            this.ControlBox = false;
            this.Controls.Add(this.mainTableLayoutPanel);
            this.Name = "FileTransferProgressForm";
            this.ShowIcon = false;
            this.ShowInTaskbar = false;
            this.Text = "File Transfer In Progress";
            this.Load += new System.EventHandler(this.FileTransferProgressForm_Load);
            this.mainTableLayoutPanel.ResumeLayout(false);
            this.buttonsTableLayoutPanel.ResumeLayout(false);
            this.ResumeLayout(false);
        }
        #endregion
    }
}
