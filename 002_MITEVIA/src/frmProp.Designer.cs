using TerminalControls;

namespace MITEVIA
{
    partial class frmProp
    {
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        private void InitializeComponent()
        {
            this.propPanel = new TerminalControls.TCPanel();
            this.propPageView = new TerminalControls.TCPageView();
            this.SuspendLayout();
            // 
            // propPanel
            // 
            this.propPanel.AnchoredControl = null;
            this.propPanel.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.propPanel.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.propPanel.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.propPanel.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.propPanel.BlockHeight = 24;
            this.propPanel.BlockWidth = 80;
            this.propPanel.DrawingType = TerminalControls.TCPanel.BoxDrawingType.Single;
            this.propPanel.Enabled = false;
            this.propPanel.Font = new System.Drawing.Font("Classic Console", 28F);
            this.propPanel.HasFocus = false;
            this.propPanel.Location = new System.Drawing.Point(0, 0);
            this.propPanel.Margin = new System.Windows.Forms.Padding(0);
            this.propPanel.Name = "propPanel";
            this.propPanel.Size = new System.Drawing.Size(1200, 672);
            this.propPanel.SplitIndex = 0;
            this.propPanel.TabIndex = 0;
            this.propPanel.TabStop = false;
            this.propPanel.Text = "propPanel";
            this.propPanel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.propPanel.TextColor = System.Drawing.Color.DarkBlue;
            this.propPanel.TextColorAlternate = System.Drawing.Color.MediumTurquoise;
            // 
            // propPageView
            // 
            this.propPageView.AnchoredControl = null;
            this.propPageView.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.propPageView.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.propPageView.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.propPageView.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.propPageView.BlockHeight = 21;
            this.propPageView.BlockWidth = 75;
            this.propPageView.Enabled = false;
            this.propPageView.Font = new System.Drawing.Font("Classic Console", 28F);
            this.propPageView.HasFocus = false;
            this.propPageView.Location = new System.Drawing.Point(30, 28);
            this.propPageView.Margin = new System.Windows.Forms.Padding(0);
            this.propPageView.Name = "propPageView";
            this.propPageView.PageButton = TerminalControls.TCPageView.PageButtonType.NextPrevButton;
            this.propPageView.PageTextFormat = "[ Page:{0:00} ]";
            this.propPageView.Size = new System.Drawing.Size(1125, 588);
            this.propPageView.SubInfoText = "";
            this.propPageView.TabIndex = 1;
            this.propPageView.TabStop = false;
            this.propPageView.Text = "propPageView";
            this.propPageView.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.propPageView.TextColor = System.Drawing.Color.White;
            this.propPageView.TextColorAlternate = System.Drawing.Color.Black;
            this.propPageView.TitlePageFormat = "tcPageView1{0}";
            // 
            // frmProp
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1200, 644);
            this.Controls.Add(this.propPageView);
            this.Controls.Add(this.propPanel);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "frmProp";
            this.Text = "frmProp";
            this.Load += new System.EventHandler(this.frmProp_Load);
            this.Shown += new System.EventHandler(this.frmProp_Shown);
            this.ResumeLayout(false);

        }

        #endregion

        private TerminalControls.TCPanel propPanel;
        private TCPageView propPageView;
    }
}
