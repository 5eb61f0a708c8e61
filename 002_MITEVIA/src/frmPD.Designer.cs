namespace MITEVIA
{
    partial class frmPD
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
            this.tcPanel1 = new TerminalControls.TCPanel();
            this.pdPanel = new TerminalControls.TCPanel();
            this.tcLabel1 = new TerminalControls.TCLabel();
            this.pdTableView = new TerminalControls.TCTableView();
            this.pdPageView = new TerminalControls.TCPageView();
            this.SuspendLayout();
            // 
            // tcPanel1
            // 
            this.tcPanel1.AnchoredControl = null;
            this.tcPanel1.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel1.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel1.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcPanel1.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.tcPanel1.BlockHeight = 21;
            this.tcPanel1.BlockWidth = 54;
            this.tcPanel1.DrawingType = TerminalControls.TCPanel.BoxDrawingType.Single;
            this.tcPanel1.Enabled = false;
            this.tcPanel1.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcPanel1.HasFocus = false;
            this.tcPanel1.Location = new System.Drawing.Point(15, 28);
            this.tcPanel1.Margin = new System.Windows.Forms.Padding(0);
            this.tcPanel1.Name = "tcPanel1";
            this.tcPanel1.Size = new System.Drawing.Size(810, 588);
            this.tcPanel1.SplitIndex = 0;
            this.tcPanel1.TabIndex = 1;
            this.tcPanel1.TabStop = false;
            this.tcPanel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel1.TextColor = System.Drawing.Color.DarkBlue;
            this.tcPanel1.TextColorAlternate = System.Drawing.Color.MediumTurquoise;
            // 
            // pdPanel
            // 
            this.pdPanel.AnchoredControl = null;
            this.pdPanel.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.pdPanel.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.pdPanel.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.pdPanel.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.pdPanel.BlockHeight = 24;
            this.pdPanel.BlockWidth = 80;
            this.pdPanel.DrawingType = TerminalControls.TCPanel.BoxDrawingType.Single;
            this.pdPanel.Enabled = false;
            this.pdPanel.Font = new System.Drawing.Font("Classic Console", 28F);
            this.pdPanel.HasFocus = false;
            this.pdPanel.Location = new System.Drawing.Point(0, 0);
            this.pdPanel.Margin = new System.Windows.Forms.Padding(0);
            this.pdPanel.Name = "pdPanel";
            this.pdPanel.Size = new System.Drawing.Size(1200, 672);
            this.pdPanel.SplitIndex = 55;
            this.pdPanel.TabIndex = 0;
            this.pdPanel.TabStop = false;
            this.pdPanel.Text = "pdPanel";
            this.pdPanel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.pdPanel.TextColor = System.Drawing.Color.DarkBlue;
            this.pdPanel.TextColorAlternate = System.Drawing.Color.MediumTurquoise;
            // 
            // tcLabel1
            // 
            this.tcLabel1.AnchoredControl = null;
            this.tcLabel1.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel1.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel1.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcLabel1.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.tcLabel1.BlockHeight = 1;
            this.tcLabel1.BlockWidth = 52;
            this.tcLabel1.Enabled = false;
            this.tcLabel1.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel1.HasFocus = false;
            this.tcLabel1.Location = new System.Drawing.Point(30, 56);
            this.tcLabel1.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel1.Name = "tcLabel1";
            this.tcLabel1.Size = new System.Drawing.Size(780, 28);
            this.tcLabel1.TabIndex = 2;
            this.tcLabel1.TabStop = false;
            this.tcLabel1.Text = "           BackPlane                                ";
            this.tcLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel1.TextColor = System.Drawing.Color.Navy;
            this.tcLabel1.TextColorAlternate = System.Drawing.Color.White;
            // 
            // pdTableView
            // 
            this.pdTableView.AnchoredControl = null;
            this.pdTableView.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.pdTableView.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.pdTableView.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.pdTableView.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.pdTableView.BlockHeight = 18;
            this.pdTableView.BlockWidth = 52;
            this.pdTableView.Enabled = false;
            this.pdTableView.Font = new System.Drawing.Font("Classic Console", 28F);
            this.pdTableView.HasFocus = false;
            this.pdTableView.Location = new System.Drawing.Point(30, 84);
            this.pdTableView.Margin = new System.Windows.Forms.Padding(0);
            this.pdTableView.Name = "pdTableView";
            this.pdTableView.Size = new System.Drawing.Size(780, 504);
            this.pdTableView.TabIndex = 3;
            this.pdTableView.TabStop = false;
            this.pdTableView.Text = "pdTableView";
            this.pdTableView.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.pdTableView.TextColor = System.Drawing.Color.White;
            this.pdTableView.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // pdPageView
            // 
            this.pdPageView.AnchoredControl = null;
            this.pdPageView.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.pdPageView.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.pdPageView.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.pdPageView.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.pdPageView.BlockHeight = 21;
            this.pdPageView.BlockWidth = 23;
            this.pdPageView.Enabled = false;
            this.pdPageView.Font = new System.Drawing.Font("Classic Console", 28F);
            this.pdPageView.HasFocus = false;
            this.pdPageView.Location = new System.Drawing.Point(840, 28);
            this.pdPageView.Margin = new System.Windows.Forms.Padding(0);
            this.pdPageView.Name = "pdPageView";
            this.pdPageView.PageButton = TerminalControls.TCPageView.PageButtonType.SingleButton;
            this.pdPageView.PageTextFormat = "      <GoToPage:{0}>";
            this.pdPageView.Size = new System.Drawing.Size(345, 588);
            this.pdPageView.SubInfoText = null;
            this.pdPageView.TabIndex = 4;
            this.pdPageView.TabStop = false;
            this.pdPageView.Text = "tcPageView1";
            this.pdPageView.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.pdPageView.TextColor = System.Drawing.Color.DarkBlue;
            this.pdPageView.TextColorAlternate = System.Drawing.Color.White;
            this.pdPageView.TitlePageFormat = "         PAGE-{0}";
            // 
            // frmPD
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1200, 644);
            this.Controls.Add(this.pdPageView);
            this.Controls.Add(this.pdTableView);
            this.Controls.Add(this.tcLabel1);
            this.Controls.Add(this.tcPanel1);
            this.Controls.Add(this.pdPanel);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "frmPD";
            this.Text = "frmPD";
            this.Load += new System.EventHandler(this.frmPD_Load);
            this.Shown += new System.EventHandler(this.frmPD_Shown);
            this.ResumeLayout(false);
        }

        #endregion

        private TerminalControls.TCPanel pdPanel;
        private TerminalControls.TCPanel tcPanel1;
        private TerminalControls.TCLabel tcLabel1;
        private TerminalControls.TCTableView pdTableView;
        private TerminalControls.TCPageView pdPageView;
    }
}
