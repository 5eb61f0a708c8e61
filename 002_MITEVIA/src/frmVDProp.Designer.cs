using MITEVIA;
using TerminalControls;

namespace MITEVIA
{
    partial class frmVDProp
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        private TCPanel pnlVDProp;
        private TCPanel tcPanel2;
        private TCLabel tcLabel1;
        private TCLabel tcLabel2;
        private TCLabel tcLabel3;
        private TCLabel tcLabel4;
        private TCLabel tcLabel5;
        private TCPanel tcPanel3;
        private TCLabel tcLabel6;
        private TCLabel tcLabel7;
        private TCLabel tcLabel8;
        private TCLabel tcLabel9;
        private TCLabel tcLabel10;
        private TCLabel tcLabel11;
        private TCPanel tcPanel1;
        private TCLabel tcLabel12;
        private TCLabel tcLabel13;
        private TCLabel tcLabel14;
        private TCLabel tcLabel18;
        private TCLabel lblVDSize;
        private TCTextBox fldName;
        private TCLabel lblVDType;
        private TCLabel tcLabel15;
        private TCLabel tcLabel16;
        private TCLabel tcLabel17;
        private TCButton tcButton1;
        private TCButton btnOK;
        private TCButton btnCancel;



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
            this.pnlVDProp = new TerminalControls.TCPanel();
            this.tcPanel2 = new TerminalControls.TCPanel();
            this.tcLabel1 = new TerminalControls.TCLabel();
            this.tcLabel2 = new TerminalControls.TCLabel();
            this.tcLabel3 = new TerminalControls.TCLabel();
            this.tcLabel4 = new TerminalControls.TCLabel();
            this.tcLabel5 = new TerminalControls.TCLabel();
            this.tcPanel3 = new TerminalControls.TCPanel();
            this.tcLabel6 = new TerminalControls.TCLabel();
            this.tcLabel7 = new TerminalControls.TCLabel();
            this.tcLabel8 = new TerminalControls.TCLabel();
            this.tcLabel9 = new TerminalControls.TCLabel();
            this.tcLabel10 = new TerminalControls.TCLabel();
            this.tcLabel11 = new TerminalControls.TCLabel();
            this.tcPanel1 = new TerminalControls.TCPanel();
            this.tcLabel12 = new TerminalControls.TCLabel();
            this.tcLabel13 = new TerminalControls.TCLabel();
            this.tcLabel14 = new TerminalControls.TCLabel();
            this.tcLabel18 = new TerminalControls.TCLabel();
            this.lblVDSize = new TerminalControls.TCLabel();
            this.fldName = new TerminalControls.TCTextBox();
            this.lblVDType = new TerminalControls.TCLabel();
            this.tcLabel15 = new TerminalControls.TCLabel();
            this.tcLabel16 = new TerminalControls.TCLabel();
            this.tcLabel17 = new TerminalControls.TCLabel();
            this.tcButton1 = new TerminalControls.TCButton();
            this.btnOK = new TerminalControls.TCButton();
            this.btnCancel = new TerminalControls.TCButton();
            this.SuspendLayout();
            // 
            // pnlVDProp
            // 
            this.pnlVDProp.AnchoredControl = null;
            this.pnlVDProp.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.pnlVDProp.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.pnlVDProp.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.pnlVDProp.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.pnlVDProp.BlockHeight = 21;
            this.pnlVDProp.BlockWidth = 78;
            this.pnlVDProp.DrawingType = TerminalControls.TCPanel.BoxDrawingType.Double;
            this.pnlVDProp.Enabled = false;
            this.pnlVDProp.Font = new System.Drawing.Font("Classic Console", 28F);
            this.pnlVDProp.HasFocus = false;
            this.pnlVDProp.IsEnabled = false;
            this.pnlVDProp.Location = new System.Drawing.Point(0, 0);
            this.pnlVDProp.Margin = new System.Windows.Forms.Padding(0);
            this.pnlVDProp.Name = "pnlVDProp";
            this.pnlVDProp.Size = new System.Drawing.Size(1170, 588);
            this.pnlVDProp.SplitIndex = 0;
            this.pnlVDProp.TabIndex = 0;
            this.pnlVDProp.TabStop = false;
            this.pnlVDProp.Text = "pnlVDProp";
            this.pnlVDProp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.pnlVDProp.TextColor = System.Drawing.Color.Yellow;
            this.pnlVDProp.TextColorAlternate = System.Drawing.Color.MediumTurquoise;
            // 
            // tcPanel2
            // 
            this.tcPanel2.AnchoredControl = null;
            this.tcPanel2.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel2.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel2.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcPanel2.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcPanel2.BlockHeight = 11;
            this.tcPanel2.BlockWidth = 30;
            this.tcPanel2.DrawingType = TerminalControls.TCPanel.BoxDrawingType.Single;
            this.tcPanel2.Enabled = false;
            this.tcPanel2.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcPanel2.HasFocus = false;
            this.tcPanel2.IsEnabled = false;
            this.tcPanel2.Location = new System.Drawing.Point(15, 28);
            this.tcPanel2.Margin = new System.Windows.Forms.Padding(0);
            this.tcPanel2.Name = "tcPanel2";
            this.tcPanel2.Size = new System.Drawing.Size(450, 308);
            this.tcPanel2.SplitIndex = 0;
            this.tcPanel2.TabIndex = 1;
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
            this.tcLabel1.BlockWidth = 11;
            this.tcLabel1.Enabled = false;
            this.tcLabel1.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel1.HasFocus = false;
            this.tcLabel1.IsEnabled = false;
            this.tcLabel1.Location = new System.Drawing.Point(30, 56);
            this.tcLabel1.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel1.Name = "tcLabel1";
            this.tcLabel1.Size = new System.Drawing.Size(165, 28);
            this.tcLabel1.TabIndex = 2;
            this.tcLabel1.TabStop = false;
            this.tcLabel1.Text = "RAID Level:";
            this.tcLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel1.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel1.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel2
            // 
            this.tcLabel2.AnchoredControl = null;
            this.tcLabel2.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel2.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel2.BackgroundColorActive = System.Drawing.Color.Navy;
            this.tcLabel2.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel2.BlockHeight = 1;
            this.tcLabel2.BlockWidth = 5;
            this.tcLabel2.Enabled = false;
            this.tcLabel2.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel2.HasFocus = false;
            this.tcLabel2.IsEnabled = false;
            this.tcLabel2.Location = new System.Drawing.Point(30, 112);
            this.tcLabel2.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel2.Name = "tcLabel2";
            this.tcLabel2.Size = new System.Drawing.Size(75, 28);
            this.tcLabel2.TabIndex = 3;
            this.tcLabel2.TabStop = false;
            this.tcLabel2.Text = "Name:";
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
            this.tcLabel3.BlockWidth = 5;
            this.tcLabel3.Enabled = false;
            this.tcLabel3.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel3.HasFocus = false;
            this.tcLabel3.IsEnabled = false;
            this.tcLabel3.Location = new System.Drawing.Point(30, 168);
            this.tcLabel3.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel3.Name = "tcLabel3";
            this.tcLabel3.Size = new System.Drawing.Size(75, 28);
            this.tcLabel3.TabIndex = 4;
            this.tcLabel3.TabStop = false;
            this.tcLabel3.Text = "Size:";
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
            this.tcLabel4.BlockWidth = 11;
            this.tcLabel4.Enabled = false;
            this.tcLabel4.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel4.HasFocus = false;
            this.tcLabel4.IsEnabled = false;
            this.tcLabel4.Location = new System.Drawing.Point(30, 224);
            this.tcLabel4.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel4.Name = "tcLabel4";
            this.tcLabel4.Size = new System.Drawing.Size(165, 28);
            this.tcLabel4.TabIndex = 5;
            this.tcLabel4.TabStop = false;
            this.tcLabel4.Text = "Strip Size:";
            this.tcLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel4.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel4.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel5
            // 
            this.tcLabel5.AnchoredControl = null;
            this.tcLabel5.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel5.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel5.BackgroundColorActive = System.Drawing.Color.Navy;
            this.tcLabel5.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel5.BlockHeight = 1;
            this.tcLabel5.BlockWidth = 11;
            this.tcLabel5.Enabled = false;
            this.tcLabel5.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel5.HasFocus = false;
            this.tcLabel5.IsEnabled = false;
            this.tcLabel5.Location = new System.Drawing.Point(30, 280);
            this.tcLabel5.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel5.Name = "tcLabel5";
            this.tcLabel5.Size = new System.Drawing.Size(165, 28);
            this.tcLabel5.TabIndex = 6;
            this.tcLabel5.TabStop = false;
            this.tcLabel5.Text = "VD State  :";
            this.tcLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel5.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel5.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcPanel3
            // 
            this.tcPanel3.AnchoredControl = null;
            this.tcPanel3.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel3.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel3.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcPanel3.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcPanel3.BlockHeight = 7;
            this.tcPanel3.BlockWidth = 30;
            this.tcPanel3.DrawingType = TerminalControls.TCPanel.BoxDrawingType.Single;
            this.tcPanel3.Enabled = false;
            this.tcPanel3.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcPanel3.HasFocus = false;
            this.tcPanel3.IsEnabled = false;
            this.tcPanel3.Location = new System.Drawing.Point(15, 336);
            this.tcPanel3.Margin = new System.Windows.Forms.Padding(0);
            this.tcPanel3.Name = "tcPanel3";
            this.tcPanel3.Size = new System.Drawing.Size(450, 196);
            this.tcPanel3.SplitIndex = 0;
            this.tcPanel3.TabIndex = 7;
            this.tcPanel3.TabStop = false;
            this.tcPanel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel3.TextColor = System.Drawing.Color.DarkBlue;
            this.tcPanel3.TextColorAlternate = System.Drawing.Color.MediumTurquoise;
            // 
            // tcLabel6
            // 
            this.tcLabel6.AnchoredControl = null;
            this.tcLabel6.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel6.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel6.BackgroundColorActive = System.Drawing.Color.Navy;
            this.tcLabel6.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel6.BlockHeight = 1;
            this.tcLabel6.BlockWidth = 11;
            this.tcLabel6.Enabled = false;
            this.tcLabel6.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel6.HasFocus = false;
            this.tcLabel6.IsEnabled = false;
            this.tcLabel6.Location = new System.Drawing.Point(30, 476);
            this.tcLabel6.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel6.Name = "tcLabel6";
            this.tcLabel6.Size = new System.Drawing.Size(165, 28);
            this.tcLabel6.TabIndex = 10;
            this.tcLabel6.TabStop = false;
            this.tcLabel6.Text = "Time Left :";
            this.tcLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel6.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel6.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel7
            // 
            this.tcLabel7.AnchoredControl = null;
            this.tcLabel7.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel7.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel7.BackgroundColorActive = System.Drawing.Color.Navy;
            this.tcLabel7.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel7.BlockHeight = 1;
            this.tcLabel7.BlockWidth = 11;
            this.tcLabel7.Enabled = false;
            this.tcLabel7.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel7.HasFocus = false;
            this.tcLabel7.IsEnabled = false;
            this.tcLabel7.Location = new System.Drawing.Point(30, 420);
            this.tcLabel7.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel7.Name = "tcLabel7";
            this.tcLabel7.Size = new System.Drawing.Size(165, 28);
            this.tcLabel7.TabIndex = 9;
            this.tcLabel7.TabStop = false;
            this.tcLabel7.Text = "Progress  :";
            this.tcLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel7.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel7.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel8
            // 
            this.tcLabel8.AnchoredControl = null;
            this.tcLabel8.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel8.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel8.BackgroundColorActive = System.Drawing.Color.Navy;
            this.tcLabel8.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel8.BlockHeight = 1;
            this.tcLabel8.BlockWidth = 11;
            this.tcLabel8.Enabled = false;
            this.tcLabel8.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel8.HasFocus = false;
            this.tcLabel8.IsEnabled = false;
            this.tcLabel8.Location = new System.Drawing.Point(30, 364);
            this.tcLabel8.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel8.Name = "tcLabel8";
            this.tcLabel8.Size = new System.Drawing.Size(165, 28);
            this.tcLabel8.TabIndex = 8;
            this.tcLabel8.TabStop = false;
            this.tcLabel8.Text = "Operation :";
            this.tcLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel8.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel8.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel9
            // 
            this.tcLabel9.AnchoredControl = null;
            this.tcLabel9.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel9.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel9.BackgroundColorActive = System.Drawing.Color.Navy;
            this.tcLabel9.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel9.BlockHeight = 1;
            this.tcLabel9.BlockWidth = 3;
            this.tcLabel9.Enabled = false;
            this.tcLabel9.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel9.HasFocus = false;
            this.tcLabel9.IsEnabled = false;
            this.tcLabel9.Location = new System.Drawing.Point(210, 476);
            this.tcLabel9.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel9.Name = "tcLabel9";
            this.tcLabel9.Size = new System.Drawing.Size(45, 28);
            this.tcLabel9.TabIndex = 13;
            this.tcLabel9.TabStop = false;
            this.tcLabel9.Text = "N/A";
            this.tcLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel9.TextColor = System.Drawing.Color.DimGray;
            this.tcLabel9.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel10
            // 
            this.tcLabel10.AnchoredControl = null;
            this.tcLabel10.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel10.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel10.BackgroundColorActive = System.Drawing.Color.Navy;
            this.tcLabel10.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel10.BlockHeight = 1;
            this.tcLabel10.BlockWidth = 3;
            this.tcLabel10.Enabled = false;
            this.tcLabel10.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel10.HasFocus = false;
            this.tcLabel10.IsEnabled = false;
            this.tcLabel10.Location = new System.Drawing.Point(210, 420);
            this.tcLabel10.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel10.Name = "tcLabel10";
            this.tcLabel10.Size = new System.Drawing.Size(45, 28);
            this.tcLabel10.TabIndex = 12;
            this.tcLabel10.TabStop = false;
            this.tcLabel10.Text = "N/A";
            this.tcLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel10.TextColor = System.Drawing.Color.DimGray;
            this.tcLabel10.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel11
            // 
            this.tcLabel11.AnchoredControl = null;
            this.tcLabel11.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel11.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel11.BackgroundColorActive = System.Drawing.Color.Navy;
            this.tcLabel11.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel11.BlockHeight = 1;
            this.tcLabel11.BlockWidth = 12;
            this.tcLabel11.Enabled = false;
            this.tcLabel11.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel11.HasFocus = false;
            this.tcLabel11.IsEnabled = false;
            this.tcLabel11.Location = new System.Drawing.Point(210, 364);
            this.tcLabel11.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel11.Name = "tcLabel11";
            this.tcLabel11.Size = new System.Drawing.Size(180, 28);
            this.tcLabel11.TabIndex = 11;
            this.tcLabel11.TabStop = false;
            this.tcLabel11.Text = "No Operation";
            this.tcLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel11.TextColor = System.Drawing.Color.DimGray;
            this.tcLabel11.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcPanel1
            // 
            this.tcPanel1.AnchoredControl = null;
            this.tcPanel1.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel1.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel1.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcPanel1.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcPanel1.BlockHeight = 3;
            this.tcPanel1.BlockWidth = 45;
            this.tcPanel1.DrawingType = TerminalControls.TCPanel.BoxDrawingType.Single;
            this.tcPanel1.Enabled = false;
            this.tcPanel1.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcPanel1.HasFocus = false;
            this.tcPanel1.IsEnabled = false;
            this.tcPanel1.Location = new System.Drawing.Point(480, 28);
            this.tcPanel1.Margin = new System.Windows.Forms.Padding(0);
            this.tcPanel1.Name = "tcPanel1";
            this.tcPanel1.Size = new System.Drawing.Size(675, 84);
            this.tcPanel1.SplitIndex = 0;
            this.tcPanel1.TabIndex = 14;
            this.tcPanel1.TabStop = false;
            this.tcPanel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel1.TextColor = System.Drawing.Color.DarkBlue;
            this.tcPanel1.TextColorAlternate = System.Drawing.Color.MediumTurquoise;
            // 
            // tcLabel12
            // 
            this.tcLabel12.AnchoredControl = null;
            this.tcLabel12.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel12.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel12.BackgroundColorActive = System.Drawing.Color.Navy;
            this.tcLabel12.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel12.BlockHeight = 1;
            this.tcLabel12.BlockWidth = 8;
            this.tcLabel12.Enabled = false;
            this.tcLabel12.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel12.HasFocus = false;
            this.tcLabel12.IsEnabled = false;
            this.tcLabel12.Location = new System.Drawing.Point(720, 56);
            this.tcLabel12.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel12.Name = "tcLabel12";
            this.tcLabel12.Size = new System.Drawing.Size(120, 28);
            this.tcLabel12.TabIndex = 16;
            this.tcLabel12.TabStop = false;
            this.tcLabel12.Text = "Disabled";
            this.tcLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel12.TextColor = System.Drawing.Color.DimGray;
            this.tcLabel12.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel13
            // 
            this.tcLabel13.AnchoredControl = null;
            this.tcLabel13.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel13.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel13.BackgroundColorActive = System.Drawing.Color.Navy;
            this.tcLabel13.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel13.BlockHeight = 1;
            this.tcLabel13.BlockWidth = 15;
            this.tcLabel13.Enabled = false;
            this.tcLabel13.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel13.HasFocus = false;
            this.tcLabel13.IsEnabled = false;
            this.tcLabel13.Location = new System.Drawing.Point(495, 56);
            this.tcLabel13.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel13.Name = "tcLabel13";
            this.tcLabel13.Size = new System.Drawing.Size(225, 28);
            this.tcLabel13.TabIndex = 15;
            this.tcLabel13.TabStop = false;
            this.tcLabel13.Text = "SSD Caching   :";
            this.tcLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel13.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel13.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel14
            // 
            this.tcLabel14.AnchoredControl = null;
            this.tcLabel14.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel14.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel14.BackgroundColorActive = System.Drawing.Color.Navy;
            this.tcLabel14.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel14.BlockHeight = 1;
            this.tcLabel14.BlockWidth = 12;
            this.tcLabel14.Enabled = false;
            this.tcLabel14.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel14.HasFocus = false;
            this.tcLabel14.IsEnabled = false;
            this.tcLabel14.Location = new System.Drawing.Point(210, 280);
            this.tcLabel14.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel14.Name = "tcLabel14";
            this.tcLabel14.Size = new System.Drawing.Size(180, 28);
            this.tcLabel14.TabIndex = 17;
            this.tcLabel14.TabStop = false;
            this.tcLabel14.Text = "No Operation";
            this.tcLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel14.TextColor = System.Drawing.Color.DimGray;
            this.tcLabel14.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel18
            // 
            this.tcLabel18.AnchoredControl = null;
            this.tcLabel18.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel18.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel18.BackgroundColorActive = System.Drawing.Color.Navy;
            this.tcLabel18.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel18.BlockHeight = 1;
            this.tcLabel18.BlockWidth = 6;
            this.tcLabel18.Enabled = false;
            this.tcLabel18.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel18.HasFocus = false;
            this.tcLabel18.IsEnabled = false;
            this.tcLabel18.Location = new System.Drawing.Point(210, 224);
            this.tcLabel18.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel18.Name = "tcLabel18";
            this.tcLabel18.Size = new System.Drawing.Size(90, 28);
            this.tcLabel18.TabIndex = 18;
            this.tcLabel18.TabStop = false;
            this.tcLabel18.Text = "256 KB";
            this.tcLabel18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel18.TextColor = System.Drawing.Color.DimGray;
            this.tcLabel18.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // lblVDSize
            // 
            this.lblVDSize.AnchoredControl = null;
            this.lblVDSize.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.lblVDSize.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.lblVDSize.BackgroundColorActive = System.Drawing.Color.Navy;
            this.lblVDSize.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.lblVDSize.BlockHeight = 1;
            this.lblVDSize.BlockWidth = 14;
            this.lblVDSize.Enabled = false;
            this.lblVDSize.Font = new System.Drawing.Font("Classic Console", 28F);
            this.lblVDSize.HasFocus = false;
            this.lblVDSize.IsEnabled = false;
            this.lblVDSize.Location = new System.Drawing.Point(210, 168);
            this.lblVDSize.Margin = new System.Windows.Forms.Padding(0);
            this.lblVDSize.Name = "lblVDSize";
            this.lblVDSize.Size = new System.Drawing.Size(210, 28);
            this.lblVDSize.TabIndex = 19;
            this.lblVDSize.TabStop = false;
            this.lblVDSize.Text = "lblVDGroupSize";
            this.lblVDSize.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.lblVDSize.TextColor = System.Drawing.Color.DimGray;
            this.lblVDSize.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // fldName
            // 
            this.fldName.AnchoredControl = null;
            this.fldName.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.fldName.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.fldName.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.fldName.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.fldName.BlockHeight = 0;
            this.fldName.BlockWidth = 16;
            this.fldName.Enabled = false;
            this.fldName.Font = new System.Drawing.Font("Classic Console", 28F);
            this.fldName.HasFocus = false;
            this.fldName.IsEnabled = true;
            this.fldName.Location = new System.Drawing.Point(210, 112);
            this.fldName.Margin = new System.Windows.Forms.Padding(0);
            this.fldName.Name = "fldName";
            this.fldName.Size = new System.Drawing.Size(240, 28);
            this.fldName.TabIndex = 20;
            this.fldName.TabStop = false;
            this.fldName.Text = "fldName";
            this.fldName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.fldName.TextColor = System.Drawing.Color.White;
            this.fldName.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // lblVDType
            // 
            this.lblVDType.AnchoredControl = null;
            this.lblVDType.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.lblVDType.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.lblVDType.BackgroundColorActive = System.Drawing.Color.Navy;
            this.lblVDType.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.lblVDType.BlockHeight = 1;
            this.lblVDType.BlockWidth = 9;
            this.lblVDType.Enabled = false;
            this.lblVDType.Font = new System.Drawing.Font("Classic Console", 28F);
            this.lblVDType.HasFocus = false;
            this.lblVDType.IsEnabled = false;
            this.lblVDType.Location = new System.Drawing.Point(210, 56);
            this.lblVDType.Margin = new System.Windows.Forms.Padding(0);
            this.lblVDType.Name = "lblVDType";
            this.lblVDType.Size = new System.Drawing.Size(135, 28);
            this.lblVDType.TabIndex = 21;
            this.lblVDType.TabStop = false;
            this.lblVDType.Text = "lblVDType";
            this.lblVDType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.lblVDType.TextColor = System.Drawing.Color.DimGray;
            this.lblVDType.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel15
            // 
            this.tcLabel15.AnchoredControl = null;
            this.tcLabel15.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel15.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel15.BackgroundColorActive = System.Drawing.Color.Navy;
            this.tcLabel15.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel15.BlockHeight = 1;
            this.tcLabel15.BlockWidth = 9;
            this.tcLabel15.Enabled = false;
            this.tcLabel15.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel15.HasFocus = false;
            this.tcLabel15.IsEnabled = false;
            this.tcLabel15.Location = new System.Drawing.Point(45, 28);
            this.tcLabel15.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel15.Name = "tcLabel15";
            this.tcLabel15.Size = new System.Drawing.Size(135, 28);
            this.tcLabel15.TabIndex = 22;
            this.tcLabel15.TabStop = false;
            this.tcLabel15.Text = " General ";
            this.tcLabel15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel15.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel15.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel16
            // 
            this.tcLabel16.AnchoredControl = null;
            this.tcLabel16.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel16.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel16.BackgroundColorActive = System.Drawing.Color.Navy;
            this.tcLabel16.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel16.BlockHeight = 1;
            this.tcLabel16.BlockWidth = 12;
            this.tcLabel16.Enabled = false;
            this.tcLabel16.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel16.HasFocus = false;
            this.tcLabel16.IsEnabled = false;
            this.tcLabel16.Location = new System.Drawing.Point(45, 336);
            this.tcLabel16.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel16.Name = "tcLabel16";
            this.tcLabel16.Size = new System.Drawing.Size(180, 28);
            this.tcLabel16.TabIndex = 23;
            this.tcLabel16.TabStop = false;
            this.tcLabel16.Text = " Operations ";
            this.tcLabel16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel16.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel16.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel17
            // 
            this.tcLabel17.AnchoredControl = null;
            this.tcLabel17.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel17.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel17.BackgroundColorActive = System.Drawing.Color.Navy;
            this.tcLabel17.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel17.BlockHeight = 1;
            this.tcLabel17.BlockWidth = 21;
            this.tcLabel17.Enabled = false;
            this.tcLabel17.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel17.HasFocus = false;
            this.tcLabel17.IsEnabled = false;
            this.tcLabel17.Location = new System.Drawing.Point(510, 28);
            this.tcLabel17.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel17.Name = "tcLabel17";
            this.tcLabel17.Size = new System.Drawing.Size(315, 28);
            this.tcLabel17.TabIndex = 24;
            this.tcLabel17.TabStop = false;
            this.tcLabel17.Text = " SSD Caching Details ";
            this.tcLabel17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel17.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel17.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcButton1
            // 
            this.tcButton1.AnchoredControl = null;
            this.tcButton1.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcButton1.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcButton1.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcButton1.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.tcButton1.BlockHeight = 3;
            this.tcButton1.BlockWidth = 10;
            this.tcButton1.Enabled = false;
            this.tcButton1.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcButton1.HasFocus = false;
            this.tcButton1.IsEnabled = true;
            this.tcButton1.Location = new System.Drawing.Point(525, 448);
            this.tcButton1.Margin = new System.Windows.Forms.Padding(0);
            this.tcButton1.Name = "tcButton1";
            this.tcButton1.Size = new System.Drawing.Size(150, 84);
            this.tcButton1.TabIndex = 25;
            this.tcButton1.TabStop = false;
            this.tcButton1.Text = "Advanced";
            this.tcButton1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcButton1.TextColor = System.Drawing.Color.White;
            this.tcButton1.TextColorAlternate = System.Drawing.Color.White;
            // 
            // btnOK
            // 
            this.btnOK.AnchoredControl = null;
            this.btnOK.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnOK.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnOK.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.btnOK.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.btnOK.BlockHeight = 3;
            this.btnOK.BlockWidth = 12;
            this.btnOK.Enabled = false;
            this.btnOK.Font = new System.Drawing.Font("Classic Console", 28F);
            this.btnOK.HasFocus = false;
            this.btnOK.IsEnabled = true;
            this.btnOK.Location = new System.Drawing.Point(705, 448);
            this.btnOK.Margin = new System.Windows.Forms.Padding(0);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new System.Drawing.Size(180, 84);
            this.btnOK.TabIndex = 26;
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
            this.btnCancel.BlockWidth = 12;
            this.btnCancel.Enabled = false;
            this.btnCancel.Font = new System.Drawing.Font("Classic Console", 28F);
            this.btnCancel.HasFocus = false;
            this.btnCancel.IsEnabled = true;
            this.btnCancel.Location = new System.Drawing.Point(900, 448);
            this.btnCancel.Margin = new System.Windows.Forms.Padding(0);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new System.Drawing.Size(180, 84);
            this.btnCancel.TabIndex = 27;
            this.btnCancel.TabStop = false;
            this.btnCancel.Text = "CANCEL";
            this.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnCancel.TextColor = System.Drawing.Color.White;
            this.btnCancel.TextColorAlternate = System.Drawing.Color.White;
            // 
            // frmVDProp
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1170, 588);
            this.Controls.Add(this.btnCancel);
            this.Controls.Add(this.btnOK);
            this.Controls.Add(this.tcButton1);
            this.Controls.Add(this.tcLabel17);
            this.Controls.Add(this.tcLabel16);
            this.Controls.Add(this.tcLabel15);
            this.Controls.Add(this.lblVDType);
            this.Controls.Add(this.fldName);
            this.Controls.Add(this.lblVDSize);
            this.Controls.Add(this.tcLabel18);
            this.Controls.Add(this.tcLabel14);
            this.Controls.Add(this.tcLabel12);
            this.Controls.Add(this.tcLabel13);
            this.Controls.Add(this.tcPanel1);
            this.Controls.Add(this.tcLabel9);
            this.Controls.Add(this.tcLabel10);
            this.Controls.Add(this.tcLabel11);
            this.Controls.Add(this.tcLabel6);
            this.Controls.Add(this.tcLabel7);
            this.Controls.Add(this.tcLabel8);
            this.Controls.Add(this.tcPanel3);
            this.Controls.Add(this.tcLabel5);
            this.Controls.Add(this.tcLabel4);
            this.Controls.Add(this.tcLabel3);
            this.Controls.Add(this.tcLabel2);
            this.Controls.Add(this.tcLabel1);
            this.Controls.Add(this.tcPanel2);
            this.Controls.Add(this.pnlVDProp);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "frmVDProp";
            this.Text = "frmVDProp";
            this.Load += new System.EventHandler(this.frmVDProp_Load);
            this.Shown += new System.EventHandler(this.frmVDProp_Shown);
            this.ResumeLayout(false);
        }

        #endregion
    }
}
