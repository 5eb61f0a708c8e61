namespace MITEVIA
{
    partial class frmVDAdvanced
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
            this.pnlVDAdvanced = new TerminalControls.TCPanel();
            this.tcLabel1 = new TerminalControls.TCLabel();
            this.tcLabel2 = new TerminalControls.TCLabel();
            this.tcLabel3 = new TerminalControls.TCLabel();
            this.tcLabel4 = new TerminalControls.TCLabel();
            this.tcLabel5 = new TerminalControls.TCLabel();
            this.tcLabel6 = new TerminalControls.TCLabel();
            this.tcLabel7 = new TerminalControls.TCLabel();
            this.cmbStrip = new TerminalControls.TCComboBox();
            this.cmbRead = new TerminalControls.TCComboBox();
            this.cmbWrite = new TerminalControls.TCComboBox();
            this.cmbIO = new TerminalControls.TCComboBox();
            this.cmbDiskCache = new TerminalControls.TCComboBox();
            this.cmbEmulation = new TerminalControls.TCComboBox();
            this.btnOK = new TerminalControls.TCButton();
            this.btnCancel = new TerminalControls.TCButton();
            this.cbxInitialize = new TerminalControls.TCCheckBox();
            this.cbxConfigure = new TerminalControls.TCCheckBox();
            this.cbxBGI = new TerminalControls.TCCheckBox();
            this.SuspendLayout();
            // 
            // pnlVDAdvanced
            // 
            this.pnlVDAdvanced.AnchoredControl = null;
            this.pnlVDAdvanced.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.pnlVDAdvanced.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.pnlVDAdvanced.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.pnlVDAdvanced.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.pnlVDAdvanced.BlockHeight = 20;
            this.pnlVDAdvanced.BlockWidth = 60;
            this.pnlVDAdvanced.DrawingType = TerminalControls.TCPanel.BoxDrawingType.Double;
            this.pnlVDAdvanced.Enabled = false;
            this.pnlVDAdvanced.Font = new System.Drawing.Font("Classic Console", 28F);
            this.pnlVDAdvanced.HasFocus = false;
            this.pnlVDAdvanced.IsEnabled = false;
            this.pnlVDAdvanced.Location = new System.Drawing.Point(0, 0);
            this.pnlVDAdvanced.Margin = new System.Windows.Forms.Padding(0);
            this.pnlVDAdvanced.Name = "pnlVDAdvanced";
            this.pnlVDAdvanced.Size = new System.Drawing.Size(900, 560);
            this.pnlVDAdvanced.SplitIndex = 0;
            this.pnlVDAdvanced.TabIndex = 0;
            this.pnlVDAdvanced.TabStop = false;
            this.pnlVDAdvanced.Text = "pnlVDAdvanced";
            this.pnlVDAdvanced.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.pnlVDAdvanced.TextColor = System.Drawing.Color.Yellow;
            this.pnlVDAdvanced.TextColorAlternate = System.Drawing.Color.MediumTurquoise;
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
            this.tcLabel1.TabIndex = 1;
            this.tcLabel1.TabStop = false;
            this.tcLabel1.Text = "Strip Size:";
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
            this.tcLabel2.BlockWidth = 12;
            this.tcLabel2.Enabled = false;
            this.tcLabel2.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel2.HasFocus = false;
            this.tcLabel2.IsEnabled = false;
            this.tcLabel2.Location = new System.Drawing.Point(30, 140);
            this.tcLabel2.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel2.Name = "tcLabel2";
            this.tcLabel2.Size = new System.Drawing.Size(180, 28);
            this.tcLabel2.TabIndex = 1;
            this.tcLabel2.TabStop = false;
            this.tcLabel2.Text = "Read Policy:";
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
            this.tcLabel3.BlockWidth = 13;
            this.tcLabel3.Enabled = false;
            this.tcLabel3.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel3.HasFocus = false;
            this.tcLabel3.IsEnabled = false;
            this.tcLabel3.Location = new System.Drawing.Point(30, 224);
            this.tcLabel3.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel3.Name = "tcLabel3";
            this.tcLabel3.Size = new System.Drawing.Size(195, 28);
            this.tcLabel3.TabIndex = 1;
            this.tcLabel3.TabStop = false;
            this.tcLabel3.Text = "Write Policy:";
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
            this.tcLabel4.Location = new System.Drawing.Point(30, 308);
            this.tcLabel4.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel4.Name = "tcLabel4";
            this.tcLabel4.Size = new System.Drawing.Size(165, 28);
            this.tcLabel4.TabIndex = 1;
            this.tcLabel4.TabStop = false;
            this.tcLabel4.Text = "I/O Policy:";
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
            this.tcLabel5.BlockWidth = 10;
            this.tcLabel5.Enabled = false;
            this.tcLabel5.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel5.HasFocus = false;
            this.tcLabel5.IsEnabled = false;
            this.tcLabel5.Location = new System.Drawing.Point(30, 392);
            this.tcLabel5.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel5.Name = "tcLabel5";
            this.tcLabel5.Size = new System.Drawing.Size(150, 28);
            this.tcLabel5.TabIndex = 2;
            this.tcLabel5.TabStop = false;
            this.tcLabel5.Text = "Disk cache";
            this.tcLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel5.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel5.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel6
            // 
            this.tcLabel6.AnchoredControl = null;
            this.tcLabel6.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel6.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel6.BackgroundColorActive = System.Drawing.Color.Navy;
            this.tcLabel6.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel6.BlockHeight = 1;
            this.tcLabel6.BlockWidth = 6;
            this.tcLabel6.Enabled = false;
            this.tcLabel6.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel6.HasFocus = false;
            this.tcLabel6.IsEnabled = false;
            this.tcLabel6.Location = new System.Drawing.Point(30, 420);
            this.tcLabel6.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel6.Name = "tcLabel6";
            this.tcLabel6.Size = new System.Drawing.Size(90, 28);
            this.tcLabel6.TabIndex = 3;
            this.tcLabel6.TabStop = false;
            this.tcLabel6.Text = "Policy";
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
            this.tcLabel7.BlockWidth = 9;
            this.tcLabel7.Enabled = false;
            this.tcLabel7.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel7.HasFocus = false;
            this.tcLabel7.IsEnabled = false;
            this.tcLabel7.Location = new System.Drawing.Point(30, 476);
            this.tcLabel7.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel7.Name = "tcLabel7";
            this.tcLabel7.Size = new System.Drawing.Size(135, 28);
            this.tcLabel7.TabIndex = 4;
            this.tcLabel7.TabStop = false;
            this.tcLabel7.Text = "Emulation";
            this.tcLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel7.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel7.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // cmbStrip
            // 
            this.cmbStrip.AnchoredControl = null;
            this.cmbStrip.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbStrip.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbStrip.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.cmbStrip.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.cmbStrip.BlockHeight = 3;
            this.cmbStrip.BlockWidth = 12;
            this.cmbStrip.Enabled = false;
            this.cmbStrip.Font = new System.Drawing.Font("Classic Console", 28F);
            this.cmbStrip.HasFocus = false;
            this.cmbStrip.IsEnabled = true;
            this.cmbStrip.Location = new System.Drawing.Point(225, 28);
            this.cmbStrip.Margin = new System.Windows.Forms.Padding(0);
            this.cmbStrip.Name = "cmbStrip";
            this.cmbStrip.Size = new System.Drawing.Size(180, 84);
            this.cmbStrip.TabIndex = 5;
            this.cmbStrip.TabStop = false;
            this.cmbStrip.Text = "cmbStrip";
            this.cmbStrip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbStrip.TextColor = System.Drawing.Color.White;
            this.cmbStrip.TextColorAlternate = System.Drawing.Color.White;
            // 
            // cmbRead
            // 
            this.cmbRead.AnchoredControl = null;
            this.cmbRead.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbRead.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbRead.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.cmbRead.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.cmbRead.BlockHeight = 3;
            this.cmbRead.BlockWidth = 12;
            this.cmbRead.Enabled = false;
            this.cmbRead.Font = new System.Drawing.Font("Classic Console", 28F);
            this.cmbRead.HasFocus = false;
            this.cmbRead.IsEnabled = true;
            this.cmbRead.Location = new System.Drawing.Point(225, 112);
            this.cmbRead.Margin = new System.Windows.Forms.Padding(0);
            this.cmbRead.Name = "cmbRead";
            this.cmbRead.Size = new System.Drawing.Size(180, 84);
            this.cmbRead.TabIndex = 6;
            this.cmbRead.TabStop = false;
            this.cmbRead.Text = "cmbRead";
            this.cmbRead.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbRead.TextColor = System.Drawing.Color.White;
            this.cmbRead.TextColorAlternate = System.Drawing.Color.White;
            // 
            // cmbWrite
            // 
            this.cmbWrite.AnchoredControl = null;
            this.cmbWrite.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbWrite.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbWrite.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.cmbWrite.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.cmbWrite.BlockHeight = 3;
            this.cmbWrite.BlockWidth = 18;
            this.cmbWrite.Enabled = false;
            this.cmbWrite.Font = new System.Drawing.Font("Classic Console", 28F);
            this.cmbWrite.HasFocus = false;
            this.cmbWrite.IsEnabled = true;
            this.cmbWrite.Location = new System.Drawing.Point(225, 196);
            this.cmbWrite.Margin = new System.Windows.Forms.Padding(0);
            this.cmbWrite.Name = "cmbWrite";
            this.cmbWrite.Size = new System.Drawing.Size(270, 84);
            this.cmbWrite.TabIndex = 7;
            this.cmbWrite.TabStop = false;
            this.cmbWrite.Text = "cmbWrite";
            this.cmbWrite.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbWrite.TextColor = System.Drawing.Color.White;
            this.cmbWrite.TextColorAlternate = System.Drawing.Color.White;
            // 
            // cmbIO
            // 
            this.cmbIO.AnchoredControl = null;
            this.cmbIO.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbIO.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbIO.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.cmbIO.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.cmbIO.BlockHeight = 3;
            this.cmbIO.BlockWidth = 12;
            this.cmbIO.Enabled = false;
            this.cmbIO.Font = new System.Drawing.Font("Classic Console", 28F);
            this.cmbIO.HasFocus = false;
            this.cmbIO.IsEnabled = true;
            this.cmbIO.Location = new System.Drawing.Point(225, 280);
            this.cmbIO.Margin = new System.Windows.Forms.Padding(0);
            this.cmbIO.Name = "cmbIO";
            this.cmbIO.Size = new System.Drawing.Size(180, 84);
            this.cmbIO.TabIndex = 8;
            this.cmbIO.TabStop = false;
            this.cmbIO.Text = "cmbIO";
            this.cmbIO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbIO.TextColor = System.Drawing.Color.White;
            this.cmbIO.TextColorAlternate = System.Drawing.Color.White;
            // 
            // cmbDiskCache
            // 
            this.cmbDiskCache.AnchoredControl = null;
            this.cmbDiskCache.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbDiskCache.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbDiskCache.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.cmbDiskCache.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.cmbDiskCache.BlockHeight = 3;
            this.cmbDiskCache.BlockWidth = 12;
            this.cmbDiskCache.Enabled = false;
            this.cmbDiskCache.Font = new System.Drawing.Font("Classic Console", 28F);
            this.cmbDiskCache.HasFocus = false;
            this.cmbDiskCache.IsEnabled = true;
            this.cmbDiskCache.Location = new System.Drawing.Point(225, 364);
            this.cmbDiskCache.Margin = new System.Windows.Forms.Padding(0);
            this.cmbDiskCache.Name = "cmbDiskCache";
            this.cmbDiskCache.Size = new System.Drawing.Size(180, 84);
            this.cmbDiskCache.TabIndex = 9;
            this.cmbDiskCache.TabStop = false;
            this.cmbDiskCache.Text = "cmbDiskCache";
            this.cmbDiskCache.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbDiskCache.TextColor = System.Drawing.Color.White;
            this.cmbDiskCache.TextColorAlternate = System.Drawing.Color.White;
            // 
            // cmbEmulation
            // 
            this.cmbEmulation.AnchoredControl = null;
            this.cmbEmulation.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbEmulation.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbEmulation.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.cmbEmulation.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.cmbEmulation.BlockHeight = 3;
            this.cmbEmulation.BlockWidth = 12;
            this.cmbEmulation.Enabled = false;
            this.cmbEmulation.Font = new System.Drawing.Font("Classic Console", 28F);
            this.cmbEmulation.HasFocus = false;
            this.cmbEmulation.IsEnabled = true;
            this.cmbEmulation.Location = new System.Drawing.Point(225, 448);
            this.cmbEmulation.Margin = new System.Windows.Forms.Padding(0);
            this.cmbEmulation.Name = "cmbEmulation";
            this.cmbEmulation.Size = new System.Drawing.Size(180, 84);
            this.cmbEmulation.TabIndex = 10;
            this.cmbEmulation.TabStop = false;
            this.cmbEmulation.Text = "cmbEmulation";
            this.cmbEmulation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbEmulation.TextColor = System.Drawing.Color.White;
            this.cmbEmulation.TextColorAlternate = System.Drawing.Color.White;
            // 
            // btnOK
            // 
            this.btnOK.AnchoredControl = null;
            this.btnOK.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnOK.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnOK.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.btnOK.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.btnOK.BlockHeight = 3;
            this.btnOK.BlockWidth = 10;
            this.btnOK.Enabled = false;
            this.btnOK.Font = new System.Drawing.Font("Classic Console", 28F);
            this.btnOK.HasFocus = false;
            this.btnOK.IsEnabled = true;
            this.btnOK.Location = new System.Drawing.Point(675, 280);
            this.btnOK.Margin = new System.Windows.Forms.Padding(0);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new System.Drawing.Size(150, 84);
            this.btnOK.TabIndex = 14;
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
            this.btnCancel.BlockWidth = 10;
            this.btnCancel.Enabled = false;
            this.btnCancel.Font = new System.Drawing.Font("Classic Console", 28F);
            this.btnCancel.HasFocus = false;
            this.btnCancel.IsEnabled = true;
            this.btnCancel.Location = new System.Drawing.Point(675, 392);
            this.btnCancel.Margin = new System.Windows.Forms.Padding(0);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new System.Drawing.Size(150, 84);
            this.btnCancel.TabIndex = 15;
            this.btnCancel.TabStop = false;
            this.btnCancel.Text = "CANCEL";
            this.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnCancel.TextColor = System.Drawing.Color.White;
            this.btnCancel.TextColorAlternate = System.Drawing.Color.White;
            // 
            // cbxInitialize
            // 
            this.cbxInitialize.AnchoredControl = null;
            this.cbxInitialize.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.cbxInitialize.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.cbxInitialize.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.cbxInitialize.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.cbxInitialize.BlockHeight = 1;
            this.cbxInitialize.BlockWidth = 10;
            this.cbxInitialize.Enabled = false;
            this.cbxInitialize.Font = new System.Drawing.Font("Classic Console", 28F);
            this.cbxInitialize.HasFocus = false;
            this.cbxInitialize.IsChecked = false;
            this.cbxInitialize.IsEnabled = true;
            this.cbxInitialize.Location = new System.Drawing.Point(495, 56);
            this.cbxInitialize.Margin = new System.Windows.Forms.Padding(0);
            this.cbxInitialize.Name = "cbxInitialize";
            this.cbxInitialize.Size = new System.Drawing.Size(210, 28);
            this.cbxInitialize.TabIndex = 16;
            this.cbxInitialize.TabStop = false;
            this.cbxInitialize.Text = "Initialize";
            this.cbxInitialize.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.cbxInitialize.TextColor = System.Drawing.Color.White;
            this.cbxInitialize.TextColorAlternate = System.Drawing.Color.DimGray;
            // 
            // cbxConfigure
            // 
            this.cbxConfigure.AnchoredControl = null;
            this.cbxConfigure.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.cbxConfigure.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.cbxConfigure.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.cbxConfigure.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.cbxConfigure.BlockHeight = 1;
            this.cbxConfigure.BlockWidth = 18;
            this.cbxConfigure.Enabled = false;
            this.cbxConfigure.Font = new System.Drawing.Font("Classic Console", 28F);
            this.cbxConfigure.HasFocus = false;
            this.cbxConfigure.IsChecked = false;
            this.cbxConfigure.IsEnabled = true;
            this.cbxConfigure.Location = new System.Drawing.Point(495, 112);
            this.cbxConfigure.Margin = new System.Windows.Forms.Padding(0);
            this.cbxConfigure.Name = "cbxConfigure";
            this.cbxConfigure.Size = new System.Drawing.Size(330, 28);
            this.cbxConfigure.TabIndex = 17;
            this.cbxConfigure.TabStop = false;
            this.cbxConfigure.Text = "Configure HotSpare";
            this.cbxConfigure.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.cbxConfigure.TextColor = System.Drawing.Color.White;
            this.cbxConfigure.TextColorAlternate = System.Drawing.Color.DimGray;
            // 
            // cbxBGI
            // 
            this.cbxBGI.AnchoredControl = null;
            this.cbxBGI.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.cbxBGI.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.cbxBGI.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.cbxBGI.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.cbxBGI.BlockHeight = 1;
            this.cbxBGI.BlockWidth = 11;
            this.cbxBGI.Enabled = false;
            this.cbxBGI.Font = new System.Drawing.Font("Classic Console", 28F);
            this.cbxBGI.HasFocus = false;
            this.cbxBGI.IsChecked = false;
            this.cbxBGI.IsEnabled = true;
            this.cbxBGI.Location = new System.Drawing.Point(495, 168);
            this.cbxBGI.Margin = new System.Windows.Forms.Padding(0);
            this.cbxBGI.Name = "cbxBGI";
            this.cbxBGI.Size = new System.Drawing.Size(225, 28);
            this.cbxBGI.TabIndex = 18;
            this.cbxBGI.TabStop = false;
            this.cbxBGI.Text = "Disable BGI";
            this.cbxBGI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.cbxBGI.TextColor = System.Drawing.Color.White;
            this.cbxBGI.TextColorAlternate = System.Drawing.Color.DimGray;
            // 
            // frmVDAdvanced
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(900, 560);
            this.Controls.Add(this.cbxBGI);
            this.Controls.Add(this.cbxConfigure);
            this.Controls.Add(this.cbxInitialize);
            this.Controls.Add(this.btnCancel);
            this.Controls.Add(this.btnOK);
            this.Controls.Add(this.cmbEmulation);
            this.Controls.Add(this.cmbDiskCache);
            this.Controls.Add(this.cmbIO);
            this.Controls.Add(this.cmbWrite);
            this.Controls.Add(this.cmbRead);
            this.Controls.Add(this.cmbStrip);
            this.Controls.Add(this.tcLabel7);
            this.Controls.Add(this.tcLabel6);
            this.Controls.Add(this.tcLabel5);
            this.Controls.Add(this.tcLabel4);
            this.Controls.Add(this.tcLabel3);
            this.Controls.Add(this.tcLabel2);
            this.Controls.Add(this.tcLabel1);
            this.Controls.Add(this.pnlVDAdvanced);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "frmVDAdvanced";
            this.Text = "frmVDAdvanced";
            this.Load += new System.EventHandler(this.frmVDAdvanced_Load);
            this.Shown += new System.EventHandler(this.frmVDAdvanced_Shown);
            this.ResumeLayout(false);
        }

        #endregion

        private TerminalControls.TCPanel pnlVDAdvanced;
        private TerminalControls.TCLabel tcLabel1;
        private TerminalControls.TCLabel tcLabel2;
        private TerminalControls.TCLabel tcLabel3;
        private TerminalControls.TCLabel tcLabel4;
        private TerminalControls.TCLabel tcLabel5;
        private TerminalControls.TCLabel tcLabel6;
        private TerminalControls.TCLabel tcLabel7;
        private TerminalControls.TCComboBox cmbStrip;
        private TerminalControls.TCComboBox cmbRead;
        private TerminalControls.TCComboBox cmbWrite;
        private TerminalControls.TCComboBox cmbIO;
        private TerminalControls.TCComboBox cmbDiskCache;
        private TerminalControls.TCComboBox cmbEmulation;
        private TerminalControls.TCButton btnOK;
        private TerminalControls.TCButton btnCancel;
        private TerminalControls.TCCheckBox cbxInitialize;
        private TerminalControls.TCCheckBox cbxConfigure;
        private TerminalControls.TCCheckBox cbxBGI;
    }
}
