namespace MITEVIA {
    partial class frmCopyback {
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing) {
            if (disposing && (components != null)) {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        private void InitializeComponent() {
            this.pnlCopyback = new TerminalControls.TCPanel();
            this.tcPanel1 = new TerminalControls.TCPanel();
            this.tvCopyback = new TerminalControls.TCTableView();
            this.btnOK = new TerminalControls.TCButton();
            this.btnCancel = new TerminalControls.TCButton();
            this.tcLabel1 = new TerminalControls.TCLabel();
            this.SuspendLayout();
            // 
            // pnlCopyback
            // 
            this.pnlCopyback.AnchoredControl = null;
            this.pnlCopyback.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.pnlCopyback.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.pnlCopyback.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.pnlCopyback.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.pnlCopyback.BlockHeight = 17;
            this.pnlCopyback.BlockWidth = 53;
            this.pnlCopyback.DrawingType = TerminalControls.TCPanel.BoxDrawingType.Double;
            this.pnlCopyback.Enabled = false;
            this.pnlCopyback.Font = new System.Drawing.Font("Classic Console", 28F);
            this.pnlCopyback.HasFocus = false;
            this.pnlCopyback.IsEnabled = false;
            this.pnlCopyback.Location = new System.Drawing.Point(0, 0);
            this.pnlCopyback.Margin = new System.Windows.Forms.Padding(0);
            this.pnlCopyback.Name = "pnlCopyback";
            this.pnlCopyback.Size = new System.Drawing.Size(795, 476);
            this.pnlCopyback.SplitIndex = 0;
            this.pnlCopyback.TabIndex = 0;
            this.pnlCopyback.TabStop = false;
            this.pnlCopyback.Text = "pnlCopyback";
            this.pnlCopyback.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.pnlCopyback.TextColor = System.Drawing.Color.Yellow;
            this.pnlCopyback.TextColorAlternate = System.Drawing.Color.MediumTurquoise;
            // 
            // tcPanel1
            // 
            this.tcPanel1.AnchoredControl = null;
            this.tcPanel1.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel1.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel1.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcPanel1.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcPanel1.BlockHeight = 13;
            this.tcPanel1.BlockWidth = 29;
            this.tcPanel1.DrawingType = TerminalControls.TCPanel.BoxDrawingType.Single;
            this.tcPanel1.Enabled = false;
            this.tcPanel1.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcPanel1.HasFocus = false;
            this.tcPanel1.IsEnabled = false;
            this.tcPanel1.Location = new System.Drawing.Point(45, 56);
            this.tcPanel1.Margin = new System.Windows.Forms.Padding(0);
            this.tcPanel1.Name = "tcPanel1";
            this.tcPanel1.Size = new System.Drawing.Size(435, 364);
            this.tcPanel1.SplitIndex = 0;
            this.tcPanel1.TabIndex = 1;
            this.tcPanel1.TabStop = false;
            this.tcPanel1.Text = " Select Replacement ";
            this.tcPanel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel1.TextColor = System.Drawing.Color.DarkBlue;
            this.tcPanel1.TextColorAlternate = System.Drawing.Color.MediumTurquoise;
            // 
            // tvCopyback
            // 
            this.tvCopyback.AnchoredControl = null;
            this.tvCopyback.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tvCopyback.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tvCopyback.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tvCopyback.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tvCopyback.BlockHeight = 11;
            this.tvCopyback.BlockWidth = 22;
            this.tvCopyback.Enabled = false;
            this.tvCopyback.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tvCopyback.HasFocus = false;
            this.tvCopyback.IsEnabled = true;
            this.tvCopyback.Location = new System.Drawing.Point(90, 84);
            this.tvCopyback.Margin = new System.Windows.Forms.Padding(0);
            this.tvCopyback.Name = "tvCopyback";
            this.tvCopyback.Size = new System.Drawing.Size(330, 308);
            this.tvCopyback.TabIndex = 2;
            this.tvCopyback.TabStop = false;
            this.tvCopyback.Text = "tvCopyback";
            this.tvCopyback.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tvCopyback.TextColor = System.Drawing.Color.White;
            this.tvCopyback.TextColorAlternate = System.Drawing.Color.DarkBlue;
            // 
            // btnOK
            // 
            this.btnOK.AnchoredControl = null;
            this.btnOK.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnOK.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnOK.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.btnOK.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.btnOK.BlockHeight = 3;
            this.btnOK.BlockWidth = 16;
            this.btnOK.Enabled = false;
            this.btnOK.Font = new System.Drawing.Font("Classic Console", 28F);
            this.btnOK.HasFocus = false;
            this.btnOK.IsEnabled = true;
            this.btnOK.Location = new System.Drawing.Point(525, 196);
            this.btnOK.Margin = new System.Windows.Forms.Padding(0);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new System.Drawing.Size(240, 84);
            this.btnOK.TabIndex = 3;
            this.btnOK.TabStop = false;
            this.btnOK.Text = "OK";
            this.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnOK.TextColor = System.Drawing.Color.White;
            this.btnOK.TextColorAlternate = System.Drawing.Color.White;
            // 
            // btnCancel
            // 
            this.btnCancel.AnchoredControl = null;
            this.btnCancel.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnCancel.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnCancel.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.btnCancel.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.btnCancel.BlockHeight = 3;
            this.btnCancel.BlockWidth = 16;
            this.btnCancel.Enabled = false;
            this.btnCancel.Font = new System.Drawing.Font("Classic Console", 28F);
            this.btnCancel.HasFocus = false;
            this.btnCancel.IsEnabled = true;
            this.btnCancel.Location = new System.Drawing.Point(525, 308);
            this.btnCancel.Margin = new System.Windows.Forms.Padding(0);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new System.Drawing.Size(240, 84);
            this.btnCancel.TabIndex = 4;
            this.btnCancel.TabStop = false;
            this.btnCancel.Text = "CANCEL";
            this.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnCancel.TextColor = System.Drawing.Color.White;
            this.btnCancel.TextColorAlternate = System.Drawing.Color.White;
            // 
            // tcLabel1
            // 
            this.tcLabel1.AnchoredControl = null;
            this.tcLabel1.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel1.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel1.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcLabel1.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel1.BlockHeight = 1;
            this.tcLabel1.BlockWidth = 22;
            this.tcLabel1.Enabled = false;
            this.tcLabel1.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel1.HasFocus = false;
            this.tcLabel1.IsEnabled = true;
            this.tcLabel1.Location = new System.Drawing.Point(90, 112);
            this.tcLabel1.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel1.Name = "tcLabel1";
            this.tcLabel1.Size = new System.Drawing.Size(330, 28);
            this.tcLabel1.TabIndex = 5;
            this.tcLabel1.TabStop = false;
            this.tcLabel1.Text = "    No PD Available   ";
            this.tcLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel1.TextColor = System.Drawing.Color.White;
            this.tcLabel1.TextColorAlternate = System.Drawing.Color.White;
            // 
            // frmCopyback
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(795, 476);
            this.Controls.Add(this.tcLabel1);
            this.Controls.Add(this.btnCancel);
            this.Controls.Add(this.btnOK);
            this.Controls.Add(this.tvCopyback);
            this.Controls.Add(this.tcPanel1);
            this.Controls.Add(this.pnlCopyback);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "frmCopyback";
            this.Text = "frmCopyback";
            this.Load += new System.EventHandler(this.frmCopyback_Load);
            this.Shown += new System.EventHandler(this.frmCopyback_Shown);
            this.ResumeLayout(false);
        }

        #endregion

        private TerminalControls.TCPanel pnlCopyback;
        private TerminalControls.TCPanel tcPanel1;
        private TerminalControls.TCTableView tvCopyback;
        private TerminalControls.TCButton btnOK;
        private TerminalControls.TCButton btnCancel;
        private TerminalControls.TCLabel tcLabel1;
    }
}
