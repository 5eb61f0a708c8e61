namespace MITEVIA
{
    partial class frmHotSpare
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

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.pnlHotSpare = new TerminalControls.TCPanel();
            this.tcPanel1 = new TerminalControls.TCPanel();
            this.tvHotSpare = new TerminalControls.TCTableView();
            this.btnOK = new TerminalControls.TCButton();
            this.btnCancel = new TerminalControls.TCButton();
            this.tcLabel1 = new TerminalControls.TCLabel();
            this.SuspendLayout();
            // 
            // pnlHotSpare
            // 
            this.pnlHotSpare.AnchoredControl = null;
            this.pnlHotSpare.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.pnlHotSpare.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.pnlHotSpare.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.pnlHotSpare.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.pnlHotSpare.BlockHeight = 17;
            this.pnlHotSpare.BlockWidth = 53;
            this.pnlHotSpare.DrawingType = TerminalControls.TCPanel.BoxDrawingType.Double;
            this.pnlHotSpare.Enabled = false;
            this.pnlHotSpare.Font = new System.Drawing.Font("Classic Console", 28F);
            this.pnlHotSpare.HasFocus = false;
            this.pnlHotSpare.IsEnabled = false;
            this.pnlHotSpare.Location = new System.Drawing.Point(0, 0);
            this.pnlHotSpare.Margin = new System.Windows.Forms.Padding(0);
            this.pnlHotSpare.Name = "pnlHotSpare";
            this.pnlHotSpare.Size = new System.Drawing.Size(795, 476);
            this.pnlHotSpare.SplitIndex = 0;
            this.pnlHotSpare.TabIndex = 0;
            this.pnlHotSpare.TabStop = false;
            this.pnlHotSpare.Text = "pnlHotSpare";
            this.pnlHotSpare.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.pnlHotSpare.TextColor = System.Drawing.Color.Yellow;
            this.pnlHotSpare.TextColorAlternate = System.Drawing.Color.MediumTurquoise;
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
            this.tcPanel1.Text = " Hot Spare Drives ";
            this.tcPanel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel1.TextColor = System.Drawing.Color.DarkBlue;
            this.tcPanel1.TextColorAlternate = System.Drawing.Color.MediumTurquoise;
            // 
            // tvHotSpare
            // 
            this.tvHotSpare.AnchoredControl = null;
            this.tvHotSpare.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tvHotSpare.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tvHotSpare.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tvHotSpare.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tvHotSpare.BlockHeight = 11;
            this.tvHotSpare.BlockWidth = 22;
            this.tvHotSpare.Enabled = false;
            this.tvHotSpare.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tvHotSpare.HasFocus = false;
            this.tvHotSpare.IsEnabled = true;
            this.tvHotSpare.Location = new System.Drawing.Point(90, 84);
            this.tvHotSpare.Margin = new System.Windows.Forms.Padding(0);
            this.tvHotSpare.Name = "tvHotSpare";
            this.tvHotSpare.Size = new System.Drawing.Size(330, 308);
            this.tvHotSpare.TabIndex = 2;
            this.tvHotSpare.TabStop = false;
            this.tvHotSpare.Text = "tvHotSpare";
            this.tvHotSpare.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tvHotSpare.TextColor = System.Drawing.Color.White;
            this.tvHotSpare.TextColorAlternate = System.Drawing.Color.DarkBlue;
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
            // frmHotSpare
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(795, 476);
            this.Controls.Add(this.tcLabel1);
            this.Controls.Add(this.btnCancel);
            this.Controls.Add(this.btnOK);
            this.Controls.Add(this.tvHotSpare);
            this.Controls.Add(this.tcPanel1);
            this.Controls.Add(this.pnlHotSpare);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "frmHotSpare";
            this.Text = "frmHotSpare";
            this.Load += new System.EventHandler(this.frmHotSpare_Load);
            this.Shown += new System.EventHandler(this.frmHotSpare_Shown);
            this.ResumeLayout(false);

        }

        #endregion

        private TerminalControls.TCPanel pnlHotSpare;
        private TerminalControls.TCPanel tcPanel1;
        private TerminalControls.TCTableView tvHotSpare;
        private TerminalControls.TCButton btnOK;
        private TerminalControls.TCButton btnCancel;
        private TerminalControls.TCLabel tcLabel1;
    }
}
