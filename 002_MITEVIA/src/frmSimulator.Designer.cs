using TerminalControls;

namespace MITEVIA
{
    partial class frmSimulator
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
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmSimulator));
            this.lblTitle = new TerminalControls.TCLabel();
            this.lblFormVD = new TerminalControls.TCLabel();
            this.lblFormPD = new TerminalControls.TCLabel();
            this.lblFormCtrl = new TerminalControls.TCLabel();
            this.lblFormProp = new TerminalControls.TCLabel();
            this.pnlActiveForm = new System.Windows.Forms.Panel();
            this.SuspendLayout();
            // 
            // lblTitle
            // 
            this.lblTitle.AnchoredControl = this.lblFormVD;
            this.lblTitle.AnchoredFrom = System.Drawing.ContentAlignment.TopLeft;
            this.lblTitle.AnchoredTo = System.Drawing.ContentAlignment.BottomLeft;
            this.lblTitle.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.lblTitle.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.lblTitle.BlockHeight = 1;
            this.lblTitle.BlockWidth = 8;
            this.lblTitle.Enabled = false;
            this.lblTitle.Font = new System.Drawing.Font("Classic Console", 28F);
            this.lblTitle.HasFocus = true;
            this.lblTitle.Location = new System.Drawing.Point(0, 0);
            this.lblTitle.Margin = new System.Windows.Forms.Padding(0);
            this.lblTitle.Name = "lblTitle";
            this.lblTitle.Size = new System.Drawing.Size(120, 28);
            this.lblTitle.TabIndex = 0;
            this.lblTitle.TabStop = false;
            this.lblTitle.Text = "lblTitle";
            this.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblTitle.TextColor = System.Drawing.Color.Black;
            this.lblTitle.TextColorAlternate = System.Drawing.Color.White;
            // 
            // lblFormVD
            // 
            this.lblFormVD.AnchoredControl = this.lblFormPD;
            this.lblFormVD.AnchoredFrom = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblFormVD.AnchoredTo = System.Drawing.ContentAlignment.MiddleRight;
            this.lblFormVD.BackgroundColorActive = System.Drawing.Color.MediumTurquoise;
            this.lblFormVD.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.lblFormVD.BlockHeight = 1;
            this.lblFormVD.BlockWidth = 9;
            this.lblFormVD.Enabled = false;
            this.lblFormVD.Font = new System.Drawing.Font("Classic Console", 28F);
            this.lblFormVD.HasFocus = false;
            this.lblFormVD.Location = new System.Drawing.Point(0, 28);
            this.lblFormVD.Margin = new System.Windows.Forms.Padding(0);
            this.lblFormVD.Name = "lblFormVD";
            this.lblFormVD.Size = new System.Drawing.Size(135, 28);
            this.lblFormVD.TabIndex = 1;
            this.lblFormVD.TabStop = false;
            this.lblFormVD.Text = "lblFormVD";
            this.lblFormVD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblFormVD.TextColor = System.Drawing.Color.Black;
            this.lblFormVD.TextColorAlternate = System.Drawing.Color.White;
            // 
            // lblFormPD
            // 
            this.lblFormPD.AnchoredControl = this.lblFormCtrl;
            this.lblFormPD.AnchoredFrom = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblFormPD.AnchoredTo = System.Drawing.ContentAlignment.MiddleRight;
            this.lblFormPD.BackgroundColorActive = System.Drawing.Color.MediumTurquoise;
            this.lblFormPD.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.lblFormPD.BlockHeight = 1;
            this.lblFormPD.BlockWidth = 9;
            this.lblFormPD.Enabled = false;
            this.lblFormPD.Font = new System.Drawing.Font("Classic Console", 28F);
            this.lblFormPD.HasFocus = false;
            this.lblFormPD.Location = new System.Drawing.Point(135, 28);
            this.lblFormPD.Margin = new System.Windows.Forms.Padding(0);
            this.lblFormPD.Name = "lblFormPD";
            this.lblFormPD.Size = new System.Drawing.Size(135, 28);
            this.lblFormPD.TabIndex = 2;
            this.lblFormPD.TabStop = false;
            this.lblFormPD.Text = "lblFormPD";
            this.lblFormPD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblFormPD.TextColor = System.Drawing.Color.Black;
            this.lblFormPD.TextColorAlternate = System.Drawing.Color.White;
            // 
            // lblFormCtrl
            // 
            this.lblFormCtrl.AnchoredControl = this.lblFormProp;
            this.lblFormCtrl.AnchoredFrom = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblFormCtrl.AnchoredTo = System.Drawing.ContentAlignment.MiddleRight;
            this.lblFormCtrl.BackgroundColorActive = System.Drawing.Color.MediumTurquoise;
            this.lblFormCtrl.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.lblFormCtrl.BlockHeight = 1;
            this.lblFormCtrl.BlockWidth = 11;
            this.lblFormCtrl.Enabled = false;
            this.lblFormCtrl.Font = new System.Drawing.Font("Classic Console", 28F);
            this.lblFormCtrl.HasFocus = false;
            this.lblFormCtrl.Location = new System.Drawing.Point(270, 28);
            this.lblFormCtrl.Margin = new System.Windows.Forms.Padding(0);
            this.lblFormCtrl.Name = "lblFormCtrl";
            this.lblFormCtrl.Size = new System.Drawing.Size(165, 28);
            this.lblFormCtrl.TabIndex = 3;
            this.lblFormCtrl.TabStop = false;
            this.lblFormCtrl.Text = "lblFormCtrl";
            this.lblFormCtrl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblFormCtrl.TextColor = System.Drawing.Color.Black;
            this.lblFormCtrl.TextColorAlternate = System.Drawing.Color.White;
            // 
            // lblFormProp
            // 
            this.lblFormProp.AnchoredControl = null;
            this.lblFormProp.AnchoredFrom = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblFormProp.AnchoredTo = System.Drawing.ContentAlignment.MiddleRight;
            this.lblFormProp.BackgroundColorActive = System.Drawing.Color.MediumTurquoise;
            this.lblFormProp.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.lblFormProp.BlockHeight = 1;
            this.lblFormProp.BlockWidth = 11;
            this.lblFormProp.Enabled = false;
            this.lblFormProp.Font = new System.Drawing.Font("Classic Console", 28F);
            this.lblFormProp.HasFocus = false;
            this.lblFormProp.Location = new System.Drawing.Point(435, 28);
            this.lblFormProp.Margin = new System.Windows.Forms.Padding(0);
            this.lblFormProp.Name = "lblFormProp";
            this.lblFormProp.Size = new System.Drawing.Size(165, 28);
            this.lblFormProp.TabIndex = 4;
            this.lblFormProp.TabStop = false;
            this.lblFormProp.Text = "lblFormProp";
            this.lblFormProp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblFormProp.TextColor = System.Drawing.Color.Black;
            this.lblFormProp.TextColorAlternate = System.Drawing.Color.White;
            // 
            // pnlActiveForm
            // 
            this.pnlActiveForm.Location = new System.Drawing.Point(0, 56);
            this.pnlActiveForm.Margin = new System.Windows.Forms.Padding(0);
            this.pnlActiveForm.Name = "pnlActiveForm";
            this.pnlActiveForm.Size = new System.Drawing.Size(1200, 644);
            this.pnlActiveForm.TabIndex = 5;
            // 
            // frmSimulator
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.LightGray;
            this.ClientSize = new System.Drawing.Size(1200, 700);
            this.Controls.Add(this.pnlActiveForm);
            this.Controls.Add(this.lblFormProp);
            this.Controls.Add(this.lblFormCtrl);
            this.Controls.Add(this.lblFormPD);
            this.Controls.Add(this.lblFormVD);
            this.Controls.Add(this.lblTitle);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.KeyPreview = true;
            this.MaximizeBox = false;
            this.Name = "frmSimulator";
            this.Text = "frmSimulator";
            this.Activated += new System.EventHandler(this.frmSimulator_Activated);
            this.Load += new System.EventHandler(this.frmSimulator_Load);
            this.Shown += new System.EventHandler(this.frmSimulator_Shown);
            this.KeyDown += new System.Windows.Forms.KeyEventHandler(this.frmSimulator_KeyDown);
            this.PreviewKeyDown += new System.Windows.Forms.PreviewKeyDownEventHandler(this.frmSimulator_PreviewKeyDown);
            this.ResumeLayout(false);

        }

        #endregion

        private TerminalControls.TCLabel lblTitle;
        private TerminalControls.TCLabel lblFormVD;
        private TerminalControls.TCLabel lblFormPD;
        private TerminalControls.TCLabel lblFormCtrl;
        private TerminalControls.TCLabel lblFormProp;
        private System.Windows.Forms.Panel pnlActiveForm;
    }
}
