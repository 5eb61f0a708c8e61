namespace MITEVIA {
    partial class frmMegaRAID {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing) {
            if (disposing && (components != null)) {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent() {
            this.pnlMegaRaid = new TerminalControls.TCPanel();
            this.tcTextArea1 = new TerminalControls.TCTextArea();
            this.tcPanel2 = new TerminalControls.TCPanel();
            this.tcLabel1 = new TerminalControls.TCLabel();
            this.tvOptions = new TerminalControls.TCTableView();
            this.tcLabel2 = new TerminalControls.TCLabel();
            this.tcLabel3 = new TerminalControls.TCLabel();
            this.tcLabel4 = new TerminalControls.TCLabel();
            this.txtKey = new TerminalControls.TCTextBox();
            this.btnActivate = new TerminalControls.TCButton();
            this.tcButton2 = new TerminalControls.TCButton();
            this.btnCancel = new TerminalControls.TCButton();
            this.SuspendLayout();
            // 
            // pnlMegaRaid
            // 
            this.pnlMegaRaid.AnchoredControl = null;
            this.pnlMegaRaid.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.pnlMegaRaid.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.pnlMegaRaid.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.pnlMegaRaid.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.pnlMegaRaid.BlockHeight = 21;
            this.pnlMegaRaid.BlockWidth = 70;
            this.pnlMegaRaid.DrawingType = TerminalControls.TCPanel.BoxDrawingType.Double;
            this.pnlMegaRaid.Enabled = false;
            this.pnlMegaRaid.Font = new System.Drawing.Font("Classic Console", 28F);
            this.pnlMegaRaid.HasFocus = false;
            this.pnlMegaRaid.IsEnabled = false;
            this.pnlMegaRaid.Location = new System.Drawing.Point(0, 0);
            this.pnlMegaRaid.Margin = new System.Windows.Forms.Padding(0);
            this.pnlMegaRaid.Name = "pnlMegaRaid";
            this.pnlMegaRaid.Size = new System.Drawing.Size(1050, 588);
            this.pnlMegaRaid.SplitIndex = 0;
            this.pnlMegaRaid.TabIndex = 0;
            this.pnlMegaRaid.TabStop = false;
            this.pnlMegaRaid.Text = "tcPanel1";
            this.pnlMegaRaid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.pnlMegaRaid.TextColor = System.Drawing.Color.Yellow;
            this.pnlMegaRaid.TextColorAlternate = System.Drawing.Color.MediumTurquoise;
            // 
            // tcTextArea1
            // 
            this.tcTextArea1.AnchoredControl = null;
            this.tcTextArea1.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextArea1.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextArea1.BackgroundColorActive = System.Drawing.Color.Empty;
            this.tcTextArea1.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcTextArea1.BlockHeight = 2;
            this.tcTextArea1.BlockWidth = 66;
            this.tcTextArea1.Enabled = false;
            this.tcTextArea1.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcTextArea1.HasFocus = false;
            this.tcTextArea1.IsEnabled = false;
            this.tcTextArea1.Location = new System.Drawing.Point(30, 28);
            this.tcTextArea1.Margin = new System.Windows.Forms.Padding(0);
            this.tcTextArea1.Name = "tcTextArea1";
            this.tcTextArea1.Size = new System.Drawing.Size(990, 56);
            this.tcTextArea1.TabIndex = 1;
            this.tcTextArea1.TabStop = false;
            this.tcTextArea1.Text = "MegaRAID Advanced Software Options enable special features that may not be availab" +
                "le in standard configuration of the controller.";
            this.tcTextArea1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextArea1.TextColor = System.Drawing.Color.DarkBlue;
            this.tcTextArea1.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcPanel2
            // 
            this.tcPanel2.AnchoredControl = null;
            this.tcPanel2.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel2.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel2.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcPanel2.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcPanel2.BlockHeight = 7;
            this.tcPanel2.BlockWidth = 66;
            this.tcPanel2.DrawingType = TerminalControls.TCPanel.BoxDrawingType.Single;
            this.tcPanel2.Enabled = false;
            this.tcPanel2.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcPanel2.HasFocus = false;
            this.tcPanel2.IsEnabled = false;
            this.tcPanel2.Location = new System.Drawing.Point(30, 112);
            this.tcPanel2.Margin = new System.Windows.Forms.Padding(0);
            this.tcPanel2.Name = "tcPanel2";
            this.tcPanel2.Size = new System.Drawing.Size(990, 196);
            this.tcPanel2.SplitIndex = 0;
            this.tcPanel2.TabIndex = 2;
            this.tcPanel2.TabStop = false;
            this.tcPanel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel2.TextColor = System.Drawing.Color.DarkBlue;
            this.tcPanel2.TextColorAlternate = System.Drawing.Color.MediumTurquoise;
            // 
            // tcLabel1
            // 
            this.tcLabel1.AnchoredControl = null;
            this.tcLabel1.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel1.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel1.BackgroundColorActive = System.Drawing.Color.Navy;
            this.tcLabel1.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel1.BlockHeight = 1;
            this.tcLabel1.BlockWidth = 46;
            this.tcLabel1.Enabled = false;
            this.tcLabel1.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel1.HasFocus = false;
            this.tcLabel1.IsEnabled = false;
            this.tcLabel1.Location = new System.Drawing.Point(60, 112);
            this.tcLabel1.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel1.Name = "tcLabel1";
            this.tcLabel1.Size = new System.Drawing.Size(690, 28);
            this.tcLabel1.TabIndex = 3;
            this.tcLabel1.TabStop = false;
            this.tcLabel1.Text = " Activated MegaRAID Advanced Software Options ";
            this.tcLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel1.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel1.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tvOptions
            // 
            this.tvOptions.AnchoredControl = null;
            this.tvOptions.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tvOptions.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tvOptions.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tvOptions.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tvOptions.BlockHeight = 5;
            this.tvOptions.BlockWidth = 54;
            this.tvOptions.Enabled = false;
            this.tvOptions.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tvOptions.HasFocus = false;
            this.tvOptions.IsEnabled = true;
            this.tvOptions.Location = new System.Drawing.Point(45, 140);
            this.tvOptions.Margin = new System.Windows.Forms.Padding(0);
            this.tvOptions.Name = "tvOptions";
            this.tvOptions.Size = new System.Drawing.Size(810, 140);
            this.tvOptions.TabIndex = 4;
            this.tvOptions.TabStop = false;
            this.tvOptions.Text = "tcTableView1";
            this.tvOptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tvOptions.TextColor = System.Drawing.Color.White;
            this.tvOptions.TextColorAlternate = System.Drawing.Color.DarkBlue;
            // 
            // tcLabel2
            // 
            this.tcLabel2.AnchoredControl = null;
            this.tcLabel2.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel2.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel2.BackgroundColorActive = System.Drawing.Color.Navy;
            this.tcLabel2.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel2.BlockHeight = 1;
            this.tcLabel2.BlockWidth = 52;
            this.tcLabel2.Enabled = false;
            this.tcLabel2.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel2.HasFocus = false;
            this.tcLabel2.IsEnabled = false;
            this.tcLabel2.Location = new System.Drawing.Point(30, 308);
            this.tcLabel2.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel2.Name = "tcLabel2";
            this.tcLabel2.Size = new System.Drawing.Size(780, 28);
            this.tcLabel2.TabIndex = 5;
            this.tcLabel2.TabStop = false;
            this.tcLabel2.Text = "Safe ID   : 7H8AJWVNCFLRB9P66XVX99ULE2RSTNAVMBV2V8RZ";
            this.tcLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel2.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel2.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel3
            // 
            this.tcLabel3.AnchoredControl = null;
            this.tcLabel3.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel3.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel3.BackgroundColorActive = System.Drawing.Color.Navy;
            this.tcLabel3.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel3.BlockHeight = 1;
            this.tcLabel3.BlockWidth = 22;
            this.tcLabel3.Enabled = false;
            this.tcLabel3.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel3.HasFocus = false;
            this.tcLabel3.IsEnabled = false;
            this.tcLabel3.Location = new System.Drawing.Point(30, 364);
            this.tcLabel3.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel3.Name = "tcLabel3";
            this.tcLabel3.Size = new System.Drawing.Size(330, 28);
            this.tcLabel3.TabIndex = 6;
            this.tcLabel3.TabStop = false;
            this.tcLabel3.Text = "Serial No : SV35116036";
            this.tcLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel3.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel3.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel4
            // 
            this.tcLabel4.AnchoredControl = null;
            this.tcLabel4.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel4.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel4.BackgroundColorActive = System.Drawing.Color.Navy;
            this.tcLabel4.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel4.BlockHeight = 1;
            this.tcLabel4.BlockWidth = 15;
            this.tcLabel4.Enabled = false;
            this.tcLabel4.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel4.HasFocus = false;
            this.tcLabel4.IsEnabled = false;
            this.tcLabel4.Location = new System.Drawing.Point(30, 420);
            this.tcLabel4.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel4.Name = "tcLabel4";
            this.tcLabel4.Size = new System.Drawing.Size(225, 28);
            this.tcLabel4.TabIndex = 7;
            this.tcLabel4.TabStop = false;
            this.tcLabel4.Text = "Activation Key:";
            this.tcLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel4.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel4.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // txtKey
            // 
            this.txtKey.AnchoredControl = null;
            this.txtKey.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.txtKey.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.txtKey.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.txtKey.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.txtKey.BlockHeight = 0;
            this.txtKey.BlockWidth = 41;
            this.txtKey.Enabled = false;
            this.txtKey.Font = new System.Drawing.Font("Classic Console", 28F);
            this.txtKey.HasFocus = false;
            this.txtKey.IsEnabled = true;
            this.txtKey.Location = new System.Drawing.Point(255, 420);
            this.txtKey.Margin = new System.Windows.Forms.Padding(0);
            this.txtKey.Name = "txtKey";
            this.txtKey.Size = new System.Drawing.Size(615, 28);
            this.txtKey.TabIndex = 8;
            this.txtKey.TabStop = false;
            this.txtKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.txtKey.TextColor = System.Drawing.Color.White;
            this.txtKey.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // btnActivate
            // 
            this.btnActivate.AnchoredControl = null;
            this.btnActivate.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnActivate.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnActivate.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.btnActivate.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.btnActivate.BlockHeight = 3;
            this.btnActivate.BlockWidth = 10;
            this.btnActivate.Enabled = false;
            this.btnActivate.Font = new System.Drawing.Font("Classic Console", 28F);
            this.btnActivate.HasFocus = false;
            this.btnActivate.IsEnabled = true;
            this.btnActivate.Location = new System.Drawing.Point(150, 476);
            this.btnActivate.Margin = new System.Windows.Forms.Padding(0);
            this.btnActivate.Name = "btnActivate";
            this.btnActivate.Size = new System.Drawing.Size(150, 84);
            this.btnActivate.TabIndex = 9;
            this.btnActivate.TabStop = false;
            this.btnActivate.Text = "Activate";
            this.btnActivate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnActivate.TextColor = System.Drawing.Color.White;
            this.btnActivate.TextColorAlternate = System.Drawing.Color.White;
            // 
            // tcButton2
            // 
            this.tcButton2.AnchoredControl = null;
            this.tcButton2.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcButton2.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcButton2.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcButton2.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.tcButton2.BlockHeight = 3;
            this.tcButton2.BlockWidth = 20;
            this.tcButton2.Enabled = false;
            this.tcButton2.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcButton2.HasFocus = false;
            this.tcButton2.IsEnabled = false;
            this.tcButton2.Location = new System.Drawing.Point(450, 476);
            this.tcButton2.Margin = new System.Windows.Forms.Padding(0);
            this.tcButton2.Name = "tcButton2";
            this.tcButton2.Size = new System.Drawing.Size(300, 84);
            this.tcButton2.TabIndex = 10;
            this.tcButton2.TabStop = false;
            this.tcButton2.Text = "Deactivate Trials";
            this.tcButton2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcButton2.TextColor = System.Drawing.Color.White;
            this.tcButton2.TextColorAlternate = System.Drawing.Color.DarkGray;
            // 
            // btnCancel
            // 
            this.btnCancel.AnchoredControl = null;
            this.btnCancel.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnCancel.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnCancel.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.btnCancel.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.btnCancel.BlockHeight = 3;
            this.btnCancel.BlockWidth = 10;
            this.btnCancel.Enabled = false;
            this.btnCancel.Font = new System.Drawing.Font("Classic Console", 28F);
            this.btnCancel.HasFocus = false;
            this.btnCancel.IsEnabled = true;
            this.btnCancel.Location = new System.Drawing.Point(855, 476);
            this.btnCancel.Margin = new System.Windows.Forms.Padding(0);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new System.Drawing.Size(150, 84);
            this.btnCancel.TabIndex = 11;
            this.btnCancel.TabStop = false;
            this.btnCancel.Text = "Cancel";
            this.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnCancel.TextColor = System.Drawing.Color.White;
            this.btnCancel.TextColorAlternate = System.Drawing.Color.White;
            // 
            // frmMegaRAID
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1050, 588);
            this.Controls.Add(this.btnCancel);
            this.Controls.Add(this.tcButton2);
            this.Controls.Add(this.btnActivate);
            this.Controls.Add(this.txtKey);
            this.Controls.Add(this.tcLabel4);
            this.Controls.Add(this.tcLabel3);
            this.Controls.Add(this.tcLabel2);
            this.Controls.Add(this.tvOptions);
            this.Controls.Add(this.tcLabel1);
            this.Controls.Add(this.tcPanel2);
            this.Controls.Add(this.tcTextArea1);
            this.Controls.Add(this.pnlMegaRaid);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "frmMegaRAID";
            this.Text = "frmMegaRAID";
            this.Load += new System.EventHandler(this.frmMegaRAID_Load);
            this.Shown += new System.EventHandler(this.frmMegaRAID_Shown);
            this.ResumeLayout(false);

        }

        #endregion

        private TerminalControls.TCPanel pnlMegaRaid;
        private TerminalControls.TCTextArea tcTextArea1;
        private TerminalControls.TCPanel tcPanel2;
        private TerminalControls.TCLabel tcLabel1;
        private TerminalControls.TCTableView tvOptions;
        private TerminalControls.TCLabel tcLabel2;
        private TerminalControls.TCLabel tcLabel3;
        private TerminalControls.TCLabel tcLabel4;
        private TerminalControls.TCTextBox txtKey;
        private TerminalControls.TCButton btnActivate;
        private TerminalControls.TCButton tcButton2;
        private TerminalControls.TCButton btnCancel;
    }
}
