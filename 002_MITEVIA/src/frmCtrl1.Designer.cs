namespace MITEVIA
{
    partial class frmCtrl1
    {
        private System.ComponentModel.IContainer components = null;

        #region Windows Form Designer generated code

        private void InitializeComponent()
        {
            this.btnRestoreDefaults = new TerminalControls.TCButton();
            this.cmbBootDevice = new TerminalControls.TCComboBox();
            this.cmbBiosMode = new TerminalControls.TCComboBox();
            this.cmbCoercionMode = new TerminalControls.TCComboBox();
            this.tcLabel2 = new TerminalControls.TCLabel();
            this.tcLabel1 = new TerminalControls.TCLabel();
            this.cmbAlarmControl = new TerminalControls.TCComboBox();
            this.tcPanel1 = new TerminalControls.TCPanel();
            this.ctrlPanel = new TerminalControls.TCPanel();
            this.btnApply = new TerminalControls.TCButton();
            this.btnCancel = new TerminalControls.TCButton();
            this.btnNext = new TerminalControls.TCLabel();
            this.tcLabel4 = new TerminalControls.TCLabel();
            this.tcLabel5 = new TerminalControls.TCLabel();
            this.tcLabel6 = new TerminalControls.TCLabel();
            this.tcLabel7 = new TerminalControls.TCLabel();
            this.tcLabel8 = new TerminalControls.TCLabel();
            this.tcLabel9 = new TerminalControls.TCLabel();
            this.tcLabel10 = new TerminalControls.TCLabel();
            this.tcLabel11 = new TerminalControls.TCLabel();
            this.tcLabel12 = new TerminalControls.TCLabel();
            this.tcTextBox1 = new TerminalControls.TCTextBox();
            this.tcTextBox2 = new TerminalControls.TCTextBox();
            this.tcTextBox3 = new TerminalControls.TCTextBox();
            this.tcTextBox4 = new TerminalControls.TCTextBox();
            this.tcTextBox5 = new TerminalControls.TCTextBox();
            this.tcTextBox6 = new TerminalControls.TCTextBox();
            this.tcTextBox7 = new TerminalControls.TCTextBox();
            this.tcTextBox8 = new TerminalControls.TCTextBox();
            this.tcTextBox9 = new TerminalControls.TCTextBox();
            this.tcButton1 = new TerminalControls.TCButton();
            this.tcCheckBox1 = new TerminalControls.TCCheckBox();
            this.tcCheckBox2 = new TerminalControls.TCCheckBox();
            this.tcCheckBox3 = new TerminalControls.TCCheckBox();
            this.tcCheckBox4 = new TerminalControls.TCCheckBox();
            this.tcCheckBox5 = new TerminalControls.TCCheckBox();
            this.SuspendLayout();
            // 
            // btnRestoreDefaults
            // 
            this.btnRestoreDefaults.AnchoredControl = null;
            this.btnRestoreDefaults.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnRestoreDefaults.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnRestoreDefaults.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.btnRestoreDefaults.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.btnRestoreDefaults.BlockHeight = 3;
            this.btnRestoreDefaults.BlockWidth = 22;
            this.btnRestoreDefaults.Enabled = false;
            this.btnRestoreDefaults.Font = new System.Drawing.Font("Classic Console", 28F);
            this.btnRestoreDefaults.HasFocus = false;
            this.btnRestoreDefaults.IsEnabled = true;
            this.btnRestoreDefaults.Location = new System.Drawing.Point(45, 504);
            this.btnRestoreDefaults.Margin = new System.Windows.Forms.Padding(0);
            this.btnRestoreDefaults.Name = "btnRestoreDefaults";
            this.btnRestoreDefaults.Size = new System.Drawing.Size(330, 84);
            this.btnRestoreDefaults.TabIndex = 8;
            this.btnRestoreDefaults.TabStop = false;
            this.btnRestoreDefaults.Text = "Set Factory Defaults";
            this.btnRestoreDefaults.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnRestoreDefaults.TextColor = System.Drawing.Color.White;
            this.btnRestoreDefaults.TextColorAlternate = System.Drawing.Color.White;
            // 
            // cmbBootDevice
            // 
            this.cmbBootDevice.AnchoredControl = null;
            this.cmbBootDevice.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbBootDevice.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbBootDevice.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.cmbBootDevice.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.cmbBootDevice.BlockHeight = 3;
            this.cmbBootDevice.BlockWidth = 22;
            this.cmbBootDevice.Enabled = false;
            this.cmbBootDevice.Font = new System.Drawing.Font("Classic Console", 28F);
            this.cmbBootDevice.HasFocus = false;
            this.cmbBootDevice.IsEnabled = true;
            this.cmbBootDevice.Location = new System.Drawing.Point(855, 56);
            this.cmbBootDevice.Margin = new System.Windows.Forms.Padding(0);
            this.cmbBootDevice.Name = "cmbBootDevice";
            this.cmbBootDevice.Size = new System.Drawing.Size(330, 84);
            this.cmbBootDevice.TabIndex = 7;
            this.cmbBootDevice.TabStop = false;
            this.cmbBootDevice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbBootDevice.TextColor = System.Drawing.Color.White;
            this.cmbBootDevice.TextColorAlternate = System.Drawing.Color.White;
            // 
            // cmbBiosMode
            // 
            this.cmbBiosMode.AnchoredControl = null;
            this.cmbBiosMode.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbBiosMode.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbBiosMode.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.cmbBiosMode.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.cmbBiosMode.BlockHeight = 3;
            this.cmbBiosMode.BlockWidth = 12;
            this.cmbBiosMode.Enabled = false;
            this.cmbBiosMode.Font = new System.Drawing.Font("Classic Console", 28F);
            this.cmbBiosMode.HasFocus = false;
            this.cmbBiosMode.IsEnabled = true;
            this.cmbBiosMode.Location = new System.Drawing.Point(660, 56);
            this.cmbBiosMode.Margin = new System.Windows.Forms.Padding(0);
            this.cmbBiosMode.Name = "cmbBiosMode";
            this.cmbBiosMode.Size = new System.Drawing.Size(180, 84);
            this.cmbBiosMode.TabIndex = 6;
            this.cmbBiosMode.TabStop = false;
            this.cmbBiosMode.Text = "Stop On Er";
            this.cmbBiosMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbBiosMode.TextColor = System.Drawing.Color.White;
            this.cmbBiosMode.TextColorAlternate = System.Drawing.Color.White;
            // 
            // cmbCoercionMode
            // 
            this.cmbCoercionMode.AnchoredControl = null;
            this.cmbCoercionMode.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbCoercionMode.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbCoercionMode.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.cmbCoercionMode.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.cmbCoercionMode.BlockHeight = 3;
            this.cmbCoercionMode.BlockWidth = 12;
            this.cmbCoercionMode.Enabled = false;
            this.cmbCoercionMode.Font = new System.Drawing.Font("Classic Console", 28F);
            this.cmbCoercionMode.HasFocus = false;
            this.cmbCoercionMode.IsEnabled = true;
            this.cmbCoercionMode.Location = new System.Drawing.Point(435, 56);
            this.cmbCoercionMode.Margin = new System.Windows.Forms.Padding(0);
            this.cmbCoercionMode.Name = "cmbCoercionMode";
            this.cmbCoercionMode.Size = new System.Drawing.Size(180, 84);
            this.cmbCoercionMode.TabIndex = 5;
            this.cmbCoercionMode.TabStop = false;
            this.cmbCoercionMode.Text = "1GB";
            this.cmbCoercionMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbCoercionMode.TextColor = System.Drawing.Color.White;
            this.cmbCoercionMode.TextColorAlternate = System.Drawing.Color.White;
            // 
            // tcLabel2
            // 
            this.tcLabel2.AnchoredControl = null;
            this.tcLabel2.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel2.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel2.BackgroundColorActive = System.Drawing.Color.LightGray;
            this.tcLabel2.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.tcLabel2.BlockHeight = 1;
            this.tcLabel2.BlockWidth = 41;
            this.tcLabel2.Enabled = false;
            this.tcLabel2.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel2.HasFocus = false;
            this.tcLabel2.IsEnabled = false;
            this.tcLabel2.Location = new System.Drawing.Point(420, 28);
            this.tcLabel2.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel2.Name = "tcLabel2";
            this.tcLabel2.Size = new System.Drawing.Size(615, 28);
            this.tcLabel2.TabIndex = 4;
            this.tcLabel2.TabStop = false;
            this.tcLabel2.Text = "Coercion Mode:  BIOS Mode:   Boot device:";
            this.tcLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel2.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel2.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel1
            // 
            this.tcLabel1.AnchoredControl = null;
            this.tcLabel1.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel1.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel1.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcLabel1.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.tcLabel1.BlockHeight = 1;
            this.tcLabel1.BlockWidth = 15;
            this.tcLabel1.Enabled = false;
            this.tcLabel1.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel1.HasFocus = false;
            this.tcLabel1.IsEnabled = false;
            this.tcLabel1.Location = new System.Drawing.Point(45, 28);
            this.tcLabel1.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel1.Name = "tcLabel1";
            this.tcLabel1.Size = new System.Drawing.Size(225, 28);
            this.tcLabel1.TabIndex = 3;
            this.tcLabel1.TabStop = false;
            this.tcLabel1.Text = " Alarm Control ";
            this.tcLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel1.TextColor = System.Drawing.Color.DimGray;
            this.tcLabel1.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // cmbAlarmControl
            // 
            this.cmbAlarmControl.AnchoredControl = null;
            this.cmbAlarmControl.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbAlarmControl.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbAlarmControl.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.cmbAlarmControl.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.cmbAlarmControl.BlockHeight = 3;
            this.cmbAlarmControl.BlockWidth = 10;
            this.cmbAlarmControl.Enabled = false;
            this.cmbAlarmControl.Font = new System.Drawing.Font("Classic Console", 28F);
            this.cmbAlarmControl.HasFocus = false;
            this.cmbAlarmControl.IsEnabled = true;
            this.cmbAlarmControl.Location = new System.Drawing.Point(45, 56);
            this.cmbAlarmControl.Margin = new System.Windows.Forms.Padding(0);
            this.cmbAlarmControl.Name = "cmbAlarmControl";
            this.cmbAlarmControl.Size = new System.Drawing.Size(150, 84);
            this.cmbAlarmControl.TabIndex = 2;
            this.cmbAlarmControl.TabStop = false;
            this.cmbAlarmControl.Text = "Disable";
            this.cmbAlarmControl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbAlarmControl.TextColor = System.Drawing.Color.White;
            this.cmbAlarmControl.TextColorAlternate = System.Drawing.Color.White;
            // 
            // tcPanel1
            // 
            this.tcPanel1.AnchoredControl = null;
            this.tcPanel1.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel1.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel1.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcPanel1.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.tcPanel1.BlockHeight = 5;
            this.tcPanel1.BlockWidth = 26;
            this.tcPanel1.DrawingType = TerminalControls.TCPanel.BoxDrawingType.Single;
            this.tcPanel1.Enabled = false;
            this.tcPanel1.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcPanel1.HasFocus = false;
            this.tcPanel1.IsEnabled = false;
            this.tcPanel1.Location = new System.Drawing.Point(15, 28);
            this.tcPanel1.Margin = new System.Windows.Forms.Padding(0);
            this.tcPanel1.Name = "tcPanel1";
            this.tcPanel1.Size = new System.Drawing.Size(390, 140);
            this.tcPanel1.SplitIndex = 0;
            this.tcPanel1.TabIndex = 1;
            this.tcPanel1.TabStop = false;
            this.tcPanel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel1.TextColor = System.Drawing.Color.DimGray;
            this.tcPanel1.TextColorAlternate = System.Drawing.Color.MediumTurquoise;
            // 
            // ctrlPanel
            // 
            this.ctrlPanel.AnchoredControl = null;
            this.ctrlPanel.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.ctrlPanel.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.ctrlPanel.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.ctrlPanel.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.ctrlPanel.BlockHeight = 24;
            this.ctrlPanel.BlockWidth = 80;
            this.ctrlPanel.DrawingType = TerminalControls.TCPanel.BoxDrawingType.Single;
            this.ctrlPanel.Enabled = false;
            this.ctrlPanel.Font = new System.Drawing.Font("Classic Console", 28F);
            this.ctrlPanel.HasFocus = false;
            this.ctrlPanel.IsEnabled = false;
            this.ctrlPanel.Location = new System.Drawing.Point(0, 0);
            this.ctrlPanel.Margin = new System.Windows.Forms.Padding(0);
            this.ctrlPanel.Name = "ctrlPanel";
            this.ctrlPanel.Size = new System.Drawing.Size(1200, 672);
            this.ctrlPanel.SplitIndex = 0;
            this.ctrlPanel.TabIndex = 0;
            this.ctrlPanel.TabStop = false;
            this.ctrlPanel.Text = "ctrlPanel";
            this.ctrlPanel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.ctrlPanel.TextColor = System.Drawing.Color.DarkBlue;
            this.ctrlPanel.TextColorAlternate = System.Drawing.Color.MediumTurquoise;
            // 
            // btnApply
            // 
            this.btnApply.AnchoredControl = null;
            this.btnApply.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnApply.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnApply.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.btnApply.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.btnApply.BlockHeight = 3;
            this.btnApply.BlockWidth = 12;
            this.btnApply.Enabled = false;
            this.btnApply.Font = new System.Drawing.Font("Classic Console", 28F);
            this.btnApply.HasFocus = false;
            this.btnApply.IsEnabled = true;
            this.btnApply.Location = new System.Drawing.Point(450, 504);
            this.btnApply.Margin = new System.Windows.Forms.Padding(0);
            this.btnApply.Name = "btnApply";
            this.btnApply.Size = new System.Drawing.Size(180, 84);
            this.btnApply.TabIndex = 9;
            this.btnApply.TabStop = false;
            this.btnApply.Text = "APPLY";
            this.btnApply.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnApply.TextColor = System.Drawing.Color.White;
            this.btnApply.TextColorAlternate = System.Drawing.Color.White;
            // 
            // btnCancel
            // 
            this.btnCancel.AnchoredControl = null;
            this.btnCancel.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnCancel.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnCancel.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.btnCancel.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.btnCancel.BlockHeight = 3;
            this.btnCancel.BlockWidth = 12;
            this.btnCancel.Enabled = false;
            this.btnCancel.Font = new System.Drawing.Font("Classic Console", 28F);
            this.btnCancel.HasFocus = false;
            this.btnCancel.IsEnabled = true;
            this.btnCancel.Location = new System.Drawing.Point(720, 504);
            this.btnCancel.Margin = new System.Windows.Forms.Padding(0);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new System.Drawing.Size(180, 84);
            this.btnCancel.TabIndex = 10;
            this.btnCancel.TabStop = false;
            this.btnCancel.Text = "CANCEL";
            this.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnCancel.TextColor = System.Drawing.Color.White;
            this.btnCancel.TextColorAlternate = System.Drawing.Color.White;
            // 
            // btnNext
            // 
            this.btnNext.AnchoredControl = null;
            this.btnNext.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnNext.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnNext.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.btnNext.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.btnNext.BlockHeight = 1;
            this.btnNext.BlockWidth = 8;
            this.btnNext.Enabled = false;
            this.btnNext.Font = new System.Drawing.Font("Classic Console", 28F);
            this.btnNext.HasFocus = false;
            this.btnNext.IsEnabled = true;
            this.btnNext.Location = new System.Drawing.Point(975, 532);
            this.btnNext.Margin = new System.Windows.Forms.Padding(0);
            this.btnNext.Name = "btnNext";
            this.btnNext.Size = new System.Drawing.Size(120, 28);
            this.btnNext.TabIndex = 11;
            this.btnNext.TabStop = false;
            this.btnNext.Text = "< Next >";
            this.btnNext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnNext.TextColor = System.Drawing.Color.White;
            this.btnNext.TextColorAlternate = System.Drawing.Color.White;
            // 
            // tcLabel4
            // 
            this.tcLabel4.AnchoredControl = null;
            this.tcLabel4.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel4.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel4.BackgroundColorActive = System.Drawing.Color.MediumTurquoise;
            this.tcLabel4.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.tcLabel4.BlockHeight = 1;
            this.tcLabel4.BlockWidth = 21;
            this.tcLabel4.Enabled = false;
            this.tcLabel4.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel4.HasFocus = false;
            this.tcLabel4.IsEnabled = false;
            this.tcLabel4.Location = new System.Drawing.Point(315, 448);
            this.tcLabel4.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel4.Name = "tcLabel4";
            this.tcLabel4.Size = new System.Drawing.Size(315, 28);
            this.tcLabel4.TabIndex = 12;
            this.tcLabel4.TabStop = false;
            this.tcLabel4.Text = "Device Exposure     :";
            this.tcLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel4.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel4.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel5
            // 
            this.tcLabel5.AnchoredControl = null;
            this.tcLabel5.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel5.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel5.BackgroundColorActive = System.Drawing.Color.MediumTurquoise;
            this.tcLabel5.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.tcLabel5.BlockHeight = 1;
            this.tcLabel5.BlockWidth = 21;
            this.tcLabel5.Enabled = false;
            this.tcLabel5.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel5.HasFocus = false;
            this.tcLabel5.IsEnabled = false;
            this.tcLabel5.Location = new System.Drawing.Point(315, 392);
            this.tcLabel5.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel5.Name = "tcLabel5";
            this.tcLabel5.Size = new System.Drawing.Size(315, 28);
            this.tcLabel5.TabIndex = 13;
            this.tcLabel5.TabStop = false;
            this.tcLabel5.Text = "Spinup drive        :";
            this.tcLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel5.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel5.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel6
            // 
            this.tcLabel6.AnchoredControl = null;
            this.tcLabel6.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel6.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel6.BackgroundColorActive = System.Drawing.Color.MediumTurquoise;
            this.tcLabel6.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.tcLabel6.BlockHeight = 1;
            this.tcLabel6.BlockWidth = 21;
            this.tcLabel6.Enabled = false;
            this.tcLabel6.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel6.HasFocus = false;
            this.tcLabel6.IsEnabled = false;
            this.tcLabel6.Location = new System.Drawing.Point(315, 336);
            this.tcLabel6.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel6.Name = "tcLabel6";
            this.tcLabel6.Size = new System.Drawing.Size(315, 28);
            this.tcLabel6.TabIndex = 15;
            this.tcLabel6.TabStop = false;
            this.tcLabel6.Text = "Spinup delay        :";
            this.tcLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel6.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel6.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel7
            // 
            this.tcLabel7.AnchoredControl = null;
            this.tcLabel7.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel7.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel7.BackgroundColorActive = System.Drawing.Color.MediumTurquoise;
            this.tcLabel7.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.tcLabel7.BlockHeight = 1;
            this.tcLabel7.BlockWidth = 21;
            this.tcLabel7.Enabled = false;
            this.tcLabel7.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel7.HasFocus = false;
            this.tcLabel7.IsEnabled = false;
            this.tcLabel7.Location = new System.Drawing.Point(315, 280);
            this.tcLabel7.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel7.Name = "tcLabel7";
            this.tcLabel7.Size = new System.Drawing.Size(315, 28);
            this.tcLabel7.TabIndex = 14;
            this.tcLabel7.TabStop = false;
            this.tcLabel7.Text = "Cache flush Interval:";
            this.tcLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel7.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel7.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel8
            // 
            this.tcLabel8.AnchoredControl = null;
            this.tcLabel8.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel8.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel8.BackgroundColorActive = System.Drawing.Color.MediumTurquoise;
            this.tcLabel8.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.tcLabel8.BlockHeight = 1;
            this.tcLabel8.BlockWidth = 21;
            this.tcLabel8.Enabled = false;
            this.tcLabel8.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel8.HasFocus = false;
            this.tcLabel8.IsEnabled = false;
            this.tcLabel8.Location = new System.Drawing.Point(315, 224);
            this.tcLabel8.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel8.Name = "tcLabel8";
            this.tcLabel8.Size = new System.Drawing.Size(315, 28);
            this.tcLabel8.TabIndex = 16;
            this.tcLabel8.TabStop = false;
            this.tcLabel8.Text = "Patrol Rate         :";
            this.tcLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel8.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel8.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel9
            // 
            this.tcLabel9.AnchoredControl = null;
            this.tcLabel9.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel9.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel9.BackgroundColorActive = System.Drawing.Color.MediumTurquoise;
            this.tcLabel9.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.tcLabel9.BlockHeight = 1;
            this.tcLabel9.BlockWidth = 13;
            this.tcLabel9.Enabled = false;
            this.tcLabel9.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel9.HasFocus = false;
            this.tcLabel9.IsEnabled = false;
            this.tcLabel9.Location = new System.Drawing.Point(15, 224);
            this.tcLabel9.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel9.Name = "tcLabel9";
            this.tcLabel9.Size = new System.Drawing.Size(195, 28);
            this.tcLabel9.TabIndex = 20;
            this.tcLabel9.TabStop = false;
            this.tcLabel9.Text = "Rebuild Rate:";
            this.tcLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel9.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel9.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel10
            // 
            this.tcLabel10.AnchoredControl = null;
            this.tcLabel10.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel10.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel10.BackgroundColorActive = System.Drawing.Color.MediumTurquoise;
            this.tcLabel10.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.tcLabel10.BlockHeight = 1;
            this.tcLabel10.BlockWidth = 13;
            this.tcLabel10.Enabled = false;
            this.tcLabel10.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel10.HasFocus = false;
            this.tcLabel10.IsEnabled = false;
            this.tcLabel10.Location = new System.Drawing.Point(15, 336);
            this.tcLabel10.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel10.Name = "tcLabel10";
            this.tcLabel10.Size = new System.Drawing.Size(195, 28);
            this.tcLabel10.TabIndex = 19;
            this.tcLabel10.TabStop = false;
            this.tcLabel10.Text = "CC  Rate    :";
            this.tcLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel10.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel10.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel11
            // 
            this.tcLabel11.AnchoredControl = null;
            this.tcLabel11.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel11.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel11.BackgroundColorActive = System.Drawing.Color.MediumTurquoise;
            this.tcLabel11.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.tcLabel11.BlockHeight = 1;
            this.tcLabel11.BlockWidth = 13;
            this.tcLabel11.Enabled = false;
            this.tcLabel11.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel11.HasFocus = false;
            this.tcLabel11.IsEnabled = false;
            this.tcLabel11.Location = new System.Drawing.Point(15, 280);
            this.tcLabel11.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel11.Name = "tcLabel11";
            this.tcLabel11.Size = new System.Drawing.Size(195, 28);
            this.tcLabel11.TabIndex = 18;
            this.tcLabel11.TabStop = false;
            this.tcLabel11.Text = "BGI Rate    :";
            this.tcLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel11.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel11.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcLabel12
            // 
            this.tcLabel12.AnchoredControl = null;
            this.tcLabel12.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel12.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel12.BackgroundColorActive = System.Drawing.Color.MediumTurquoise;
            this.tcLabel12.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.tcLabel12.BlockHeight = 1;
            this.tcLabel12.BlockWidth = 13;
            this.tcLabel12.Enabled = false;
            this.tcLabel12.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel12.HasFocus = false;
            this.tcLabel12.IsEnabled = false;
            this.tcLabel12.Location = new System.Drawing.Point(15, 392);
            this.tcLabel12.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel12.Name = "tcLabel12";
            this.tcLabel12.Size = new System.Drawing.Size(195, 28);
            this.tcLabel12.TabIndex = 17;
            this.tcLabel12.TabStop = false;
            this.tcLabel12.Text = "Recon. Rate :";
            this.tcLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel12.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel12.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcTextBox1
            // 
            this.tcTextBox1.AnchoredControl = null;
            this.tcTextBox1.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox1.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox1.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcTextBox1.BackgroundColorInactive = System.Drawing.Color.DarkBlue;
            this.tcTextBox1.BlockHeight = 0;
            this.tcTextBox1.BlockWidth = 4;
            this.tcTextBox1.Enabled = false;
            this.tcTextBox1.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcTextBox1.HasFocus = false;
            this.tcTextBox1.IsEnabled = true;
            this.tcTextBox1.Location = new System.Drawing.Point(225, 224);
            this.tcTextBox1.Margin = new System.Windows.Forms.Padding(0);
            this.tcTextBox1.Name = "tcTextBox1";
            this.tcTextBox1.Size = new System.Drawing.Size(60, 28);
            this.tcTextBox1.TabIndex = 21;
            this.tcTextBox1.TabStop = false;
            this.tcTextBox1.Text = "100";
            this.tcTextBox1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox1.TextColor = System.Drawing.Color.White;
            this.tcTextBox1.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcTextBox2
            // 
            this.tcTextBox2.AnchoredControl = null;
            this.tcTextBox2.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox2.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox2.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcTextBox2.BackgroundColorInactive = System.Drawing.Color.DarkBlue;
            this.tcTextBox2.BlockHeight = 0;
            this.tcTextBox2.BlockWidth = 4;
            this.tcTextBox2.Enabled = false;
            this.tcTextBox2.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcTextBox2.HasFocus = false;
            this.tcTextBox2.IsEnabled = true;
            this.tcTextBox2.Location = new System.Drawing.Point(225, 280);
            this.tcTextBox2.Margin = new System.Windows.Forms.Padding(0);
            this.tcTextBox2.Name = "tcTextBox2";
            this.tcTextBox2.Size = new System.Drawing.Size(60, 28);
            this.tcTextBox2.TabIndex = 22;
            this.tcTextBox2.TabStop = false;
            this.tcTextBox2.Text = "0";
            this.tcTextBox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox2.TextColor = System.Drawing.Color.White;
            this.tcTextBox2.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcTextBox3
            // 
            this.tcTextBox3.AnchoredControl = null;
            this.tcTextBox3.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox3.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox3.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcTextBox3.BackgroundColorInactive = System.Drawing.Color.DarkBlue;
            this.tcTextBox3.BlockHeight = 0;
            this.tcTextBox3.BlockWidth = 4;
            this.tcTextBox3.Enabled = false;
            this.tcTextBox3.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcTextBox3.HasFocus = false;
            this.tcTextBox3.IsEnabled = true;
            this.tcTextBox3.Location = new System.Drawing.Point(225, 336);
            this.tcTextBox3.Margin = new System.Windows.Forms.Padding(0);
            this.tcTextBox3.Name = "tcTextBox3";
            this.tcTextBox3.Size = new System.Drawing.Size(60, 28);
            this.tcTextBox3.TabIndex = 23;
            this.tcTextBox3.TabStop = false;
            this.tcTextBox3.Text = "30";
            this.tcTextBox3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox3.TextColor = System.Drawing.Color.White;
            this.tcTextBox3.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcTextBox4
            // 
            this.tcTextBox4.AnchoredControl = null;
            this.tcTextBox4.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox4.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox4.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcTextBox4.BackgroundColorInactive = System.Drawing.Color.DarkBlue;
            this.tcTextBox4.BlockHeight = 0;
            this.tcTextBox4.BlockWidth = 4;
            this.tcTextBox4.Enabled = false;
            this.tcTextBox4.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcTextBox4.HasFocus = false;
            this.tcTextBox4.IsEnabled = true;
            this.tcTextBox4.Location = new System.Drawing.Point(225, 392);
            this.tcTextBox4.Margin = new System.Windows.Forms.Padding(0);
            this.tcTextBox4.Name = "tcTextBox4";
            this.tcTextBox4.Size = new System.Drawing.Size(60, 28);
            this.tcTextBox4.TabIndex = 24;
            this.tcTextBox4.TabStop = false;
            this.tcTextBox4.Text = "30";
            this.tcTextBox4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox4.TextColor = System.Drawing.Color.White;
            this.tcTextBox4.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcTextBox5
            // 
            this.tcTextBox5.AnchoredControl = null;
            this.tcTextBox5.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox5.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox5.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcTextBox5.BackgroundColorInactive = System.Drawing.Color.DarkBlue;
            this.tcTextBox5.BlockHeight = 0;
            this.tcTextBox5.BlockWidth = 4;
            this.tcTextBox5.Enabled = false;
            this.tcTextBox5.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcTextBox5.HasFocus = false;
            this.tcTextBox5.IsEnabled = true;
            this.tcTextBox5.Location = new System.Drawing.Point(645, 224);
            this.tcTextBox5.Margin = new System.Windows.Forms.Padding(0);
            this.tcTextBox5.Name = "tcTextBox5";
            this.tcTextBox5.Size = new System.Drawing.Size(60, 28);
            this.tcTextBox5.TabIndex = 25;
            this.tcTextBox5.TabStop = false;
            this.tcTextBox5.Text = "30";
            this.tcTextBox5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox5.TextColor = System.Drawing.Color.White;
            this.tcTextBox5.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcTextBox6
            // 
            this.tcTextBox6.AnchoredControl = null;
            this.tcTextBox6.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox6.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox6.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcTextBox6.BackgroundColorInactive = System.Drawing.Color.DarkBlue;
            this.tcTextBox6.BlockHeight = 0;
            this.tcTextBox6.BlockWidth = 4;
            this.tcTextBox6.Enabled = false;
            this.tcTextBox6.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcTextBox6.HasFocus = false;
            this.tcTextBox6.IsEnabled = true;
            this.tcTextBox6.Location = new System.Drawing.Point(645, 280);
            this.tcTextBox6.Margin = new System.Windows.Forms.Padding(0);
            this.tcTextBox6.Name = "tcTextBox6";
            this.tcTextBox6.Size = new System.Drawing.Size(60, 28);
            this.tcTextBox6.TabIndex = 26;
            this.tcTextBox6.TabStop = false;
            this.tcTextBox6.Text = "4";
            this.tcTextBox6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox6.TextColor = System.Drawing.Color.White;
            this.tcTextBox6.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcTextBox7
            // 
            this.tcTextBox7.AnchoredControl = null;
            this.tcTextBox7.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox7.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox7.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcTextBox7.BackgroundColorInactive = System.Drawing.Color.DarkBlue;
            this.tcTextBox7.BlockHeight = 0;
            this.tcTextBox7.BlockWidth = 4;
            this.tcTextBox7.Enabled = false;
            this.tcTextBox7.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcTextBox7.HasFocus = false;
            this.tcTextBox7.IsEnabled = true;
            this.tcTextBox7.Location = new System.Drawing.Point(645, 336);
            this.tcTextBox7.Margin = new System.Windows.Forms.Padding(0);
            this.tcTextBox7.Name = "tcTextBox7";
            this.tcTextBox7.Size = new System.Drawing.Size(60, 28);
            this.tcTextBox7.TabIndex = 27;
            this.tcTextBox7.TabStop = false;
            this.tcTextBox7.Text = "6";
            this.tcTextBox7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox7.TextColor = System.Drawing.Color.White;
            this.tcTextBox7.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcTextBox8
            // 
            this.tcTextBox8.AnchoredControl = null;
            this.tcTextBox8.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox8.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox8.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcTextBox8.BackgroundColorInactive = System.Drawing.Color.DarkBlue;
            this.tcTextBox8.BlockHeight = 0;
            this.tcTextBox8.BlockWidth = 4;
            this.tcTextBox8.Enabled = false;
            this.tcTextBox8.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcTextBox8.HasFocus = false;
            this.tcTextBox8.IsEnabled = true;
            this.tcTextBox8.Location = new System.Drawing.Point(645, 392);
            this.tcTextBox8.Margin = new System.Windows.Forms.Padding(0);
            this.tcTextBox8.Name = "tcTextBox8";
            this.tcTextBox8.Size = new System.Drawing.Size(60, 28);
            this.tcTextBox8.TabIndex = 28;
            this.tcTextBox8.TabStop = false;
            this.tcTextBox8.Text = "2";
            this.tcTextBox8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox8.TextColor = System.Drawing.Color.White;
            this.tcTextBox8.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcTextBox9
            // 
            this.tcTextBox9.AnchoredControl = null;
            this.tcTextBox9.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox9.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox9.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcTextBox9.BackgroundColorInactive = System.Drawing.Color.DarkBlue;
            this.tcTextBox9.BlockHeight = 0;
            this.tcTextBox9.BlockWidth = 4;
            this.tcTextBox9.Enabled = false;
            this.tcTextBox9.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcTextBox9.HasFocus = false;
            this.tcTextBox9.IsEnabled = true;
            this.tcTextBox9.Location = new System.Drawing.Point(645, 448);
            this.tcTextBox9.Margin = new System.Windows.Forms.Padding(0);
            this.tcTextBox9.Name = "tcTextBox9";
            this.tcTextBox9.Size = new System.Drawing.Size(60, 28);
            this.tcTextBox9.TabIndex = 29;
            this.tcTextBox9.TabStop = false;
            this.tcTextBox9.Text = "0";
            this.tcTextBox9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextBox9.TextColor = System.Drawing.Color.White;
            this.tcTextBox9.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcButton1
            // 
            this.tcButton1.AnchoredControl = null;
            this.tcButton1.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcButton1.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcButton1.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcButton1.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcButton1.BlockHeight = 3;
            this.tcButton1.BlockWidth = 10;
            this.tcButton1.Enabled = false;
            this.tcButton1.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcButton1.HasFocus = false;
            this.tcButton1.IsEnabled = false;
            this.tcButton1.Location = new System.Drawing.Point(225, 56);
            this.tcButton1.Margin = new System.Windows.Forms.Padding(0);
            this.tcButton1.Name = "tcButton1";
            this.tcButton1.Size = new System.Drawing.Size(150, 84);
            this.tcButton1.TabIndex = 30;
            this.tcButton1.TabStop = false;
            this.tcButton1.Text = "Silence";
            this.tcButton1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcButton1.TextColor = System.Drawing.Color.White;
            this.tcButton1.TextColorAlternate = System.Drawing.Color.White;
            this.tcButton1.Visible = false;
            // 
            // tcCheckBox1
            // 
            this.tcCheckBox1.AnchoredControl = null;
            this.tcCheckBox1.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcCheckBox1.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcCheckBox1.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcCheckBox1.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.tcCheckBox1.BlockHeight = 1;
            this.tcCheckBox1.BlockWidth = 24;
            this.tcCheckBox1.Enabled = false;
            this.tcCheckBox1.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcCheckBox1.HasFocus = false;
            this.tcCheckBox1.IsChecked = true;
            this.tcCheckBox1.IsEnabled = true;
            this.tcCheckBox1.Location = new System.Drawing.Point(750, 224);
            this.tcCheckBox1.Margin = new System.Windows.Forms.Padding(0);
            this.tcCheckBox1.Name = "tcCheckBox1";
            this.tcCheckBox1.Size = new System.Drawing.Size(420, 28);
            this.tcCheckBox1.TabIndex = 31;
            this.tcCheckBox1.TabStop = false;
            this.tcCheckBox1.Text = "Maintain PD Fail History";
            this.tcCheckBox1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcCheckBox1.TextColor = System.Drawing.Color.White;
            this.tcCheckBox1.TextColorAlternate = System.Drawing.Color.DimGray;
            // 
            // tcCheckBox2
            // 
            this.tcCheckBox2.AnchoredControl = null;
            this.tcCheckBox2.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcCheckBox2.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcCheckBox2.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcCheckBox2.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.tcCheckBox2.BlockHeight = 1;
            this.tcCheckBox2.BlockWidth = 22;
            this.tcCheckBox2.Enabled = false;
            this.tcCheckBox2.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcCheckBox2.HasFocus = false;
            this.tcCheckBox2.IsChecked = true;
            this.tcCheckBox2.IsEnabled = true;
            this.tcCheckBox2.Location = new System.Drawing.Point(750, 280);
            this.tcCheckBox2.Margin = new System.Windows.Forms.Padding(0);
            this.tcCheckBox2.Name = "tcCheckBox2";
            this.tcCheckBox2.Size = new System.Drawing.Size(390, 28);
            this.tcCheckBox2.TabIndex = 32;
            this.tcCheckBox2.TabStop = false;
            this.tcCheckBox2.Text = "Enable controller BIOS";
            this.tcCheckBox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcCheckBox2.TextColor = System.Drawing.Color.White;
            this.tcCheckBox2.TextColorAlternate = System.Drawing.Color.DimGray;
            // 
            // tcCheckBox3
            // 
            this.tcCheckBox3.AnchoredControl = null;
            this.tcCheckBox3.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcCheckBox3.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcCheckBox3.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcCheckBox3.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.tcCheckBox3.BlockHeight = 1;
            this.tcCheckBox3.BlockWidth = 23;
            this.tcCheckBox3.Enabled = false;
            this.tcCheckBox3.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcCheckBox3.HasFocus = false;
            this.tcCheckBox3.IsChecked = true;
            this.tcCheckBox3.IsEnabled = true;
            this.tcCheckBox3.Location = new System.Drawing.Point(750, 336);
            this.tcCheckBox3.Margin = new System.Windows.Forms.Padding(0);
            this.tcCheckBox3.Name = "tcCheckBox3";
            this.tcCheckBox3.Size = new System.Drawing.Size(405, 28);
            this.tcCheckBox3.TabIndex = 33;
            this.tcCheckBox3.TabStop = false;
            this.tcCheckBox3.Text = "Enable Stop CC on Error";
            this.tcCheckBox3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcCheckBox3.TextColor = System.Drawing.Color.White;
            this.tcCheckBox3.TextColorAlternate = System.Drawing.Color.DimGray;
            // 
            // tcCheckBox4
            // 
            this.tcCheckBox4.AnchoredControl = null;
            this.tcCheckBox4.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcCheckBox4.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcCheckBox4.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcCheckBox4.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.tcCheckBox4.BlockHeight = 1;
            this.tcCheckBox4.BlockWidth = 20;
            this.tcCheckBox4.Enabled = false;
            this.tcCheckBox4.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcCheckBox4.HasFocus = false;
            this.tcCheckBox4.IsChecked = false;
            this.tcCheckBox4.IsEnabled = true;
            this.tcCheckBox4.Location = new System.Drawing.Point(750, 392);
            this.tcCheckBox4.Margin = new System.Windows.Forms.Padding(0);
            this.tcCheckBox4.Name = "tcCheckBox4";
            this.tcCheckBox4.Size = new System.Drawing.Size(360, 28);
            this.tcCheckBox4.TabIndex = 34;
            this.tcCheckBox4.TabStop = false;
            this.tcCheckBox4.Text = "Auto Enhanced Import";
            this.tcCheckBox4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcCheckBox4.TextColor = System.Drawing.Color.White;
            this.tcCheckBox4.TextColorAlternate = System.Drawing.Color.DimGray;
            // 
            // tcCheckBox5
            // 
            this.tcCheckBox5.AnchoredControl = null;
            this.tcCheckBox5.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcCheckBox5.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcCheckBox5.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcCheckBox5.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.tcCheckBox5.BlockHeight = 1;
            this.tcCheckBox5.BlockWidth = 11;
            this.tcCheckBox5.Enabled = false;
            this.tcCheckBox5.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcCheckBox5.HasFocus = false;
            this.tcCheckBox5.IsChecked = false;
            this.tcCheckBox5.IsEnabled = true;
            this.tcCheckBox5.Location = new System.Drawing.Point(750, 448);
            this.tcCheckBox5.Margin = new System.Windows.Forms.Padding(0);
            this.tcCheckBox5.Name = "tcCheckBox5";
            this.tcCheckBox5.Size = new System.Drawing.Size(225, 28);
            this.tcCheckBox5.TabIndex = 35;
            this.tcCheckBox5.TabStop = false;
            this.tcCheckBox5.Text = "Enable JBOD";
            this.tcCheckBox5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcCheckBox5.TextColor = System.Drawing.Color.White;
            this.tcCheckBox5.TextColorAlternate = System.Drawing.Color.DimGray;
            // 
            // frmCtrl1
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1200, 644);
            this.Controls.Add(this.tcCheckBox5);
            this.Controls.Add(this.tcCheckBox4);
            this.Controls.Add(this.tcCheckBox3);
            this.Controls.Add(this.tcCheckBox2);
            this.Controls.Add(this.tcCheckBox1);
            this.Controls.Add(this.tcButton1);
            this.Controls.Add(this.tcTextBox9);
            this.Controls.Add(this.tcTextBox8);
            this.Controls.Add(this.tcTextBox7);
            this.Controls.Add(this.tcTextBox6);
            this.Controls.Add(this.tcTextBox5);
            this.Controls.Add(this.tcTextBox4);
            this.Controls.Add(this.tcTextBox3);
            this.Controls.Add(this.tcTextBox2);
            this.Controls.Add(this.tcTextBox1);
            this.Controls.Add(this.tcLabel9);
            this.Controls.Add(this.tcLabel10);
            this.Controls.Add(this.tcLabel11);
            this.Controls.Add(this.tcLabel12);
            this.Controls.Add(this.tcLabel8);
            this.Controls.Add(this.tcLabel6);
            this.Controls.Add(this.tcLabel7);
            this.Controls.Add(this.tcLabel5);
            this.Controls.Add(this.tcLabel4);
            this.Controls.Add(this.btnNext);
            this.Controls.Add(this.btnCancel);
            this.Controls.Add(this.btnApply);
            this.Controls.Add(this.btnRestoreDefaults);
            this.Controls.Add(this.cmbBootDevice);
            this.Controls.Add(this.cmbBiosMode);
            this.Controls.Add(this.cmbCoercionMode);
            this.Controls.Add(this.tcLabel2);
            this.Controls.Add(this.tcLabel1);
            this.Controls.Add(this.cmbAlarmControl);
            this.Controls.Add(this.tcPanel1);
            this.Controls.Add(this.ctrlPanel);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "frmCtrl1";
            this.Text = "frmCtrl1";
            this.Load += new System.EventHandler(this.frmCtrl1_Load);
            this.Shown += new System.EventHandler(this.frmCtrl1_Shown);
            this.ResumeLayout(false);

        }

        #endregion

        private TerminalControls.TCPanel ctrlPanel;
        private TerminalControls.TCPanel tcPanel1;
        private TerminalControls.TCComboBox cmbAlarmControl;
        private TerminalControls.TCLabel tcLabel1;
        private TerminalControls.TCLabel tcLabel2;
        private TerminalControls.TCComboBox cmbCoercionMode;
        private TerminalControls.TCComboBox cmbBiosMode;
        private TerminalControls.TCComboBox cmbBootDevice;
        private TerminalControls.TCButton btnRestoreDefaults;
        private TerminalControls.TCButton btnApply;
        private TerminalControls.TCButton btnCancel;
        private TerminalControls.TCLabel btnNext;
        private TerminalControls.TCLabel tcLabel4;
        private TerminalControls.TCLabel tcLabel5;
        private TerminalControls.TCLabel tcLabel6;
        private TerminalControls.TCLabel tcLabel7;
        private TerminalControls.TCLabel tcLabel8;
        private TerminalControls.TCLabel tcLabel9;
        private TerminalControls.TCLabel tcLabel10;
        private TerminalControls.TCLabel tcLabel11;
        private TerminalControls.TCLabel tcLabel12;
        private TerminalControls.TCTextBox tcTextBox1;
        private TerminalControls.TCTextBox tcTextBox2;
        private TerminalControls.TCTextBox tcTextBox3;
        private TerminalControls.TCTextBox tcTextBox4;
        private TerminalControls.TCTextBox tcTextBox5;
        private TerminalControls.TCTextBox tcTextBox6;
        private TerminalControls.TCTextBox tcTextBox7;
        private TerminalControls.TCTextBox tcTextBox8;
        private TerminalControls.TCTextBox tcTextBox9;
        private TerminalControls.TCButton tcButton1;
        private TerminalControls.TCCheckBox tcCheckBox1;
        private TerminalControls.TCCheckBox tcCheckBox2;
        private TerminalControls.TCCheckBox tcCheckBox3;
        private TerminalControls.TCCheckBox tcCheckBox4;
        private TerminalControls.TCCheckBox tcCheckBox5;
    }
}
