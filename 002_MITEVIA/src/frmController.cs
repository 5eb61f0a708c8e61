/*
 * Lays out a borderless form of terminal-style controls: an outer panel filling the form, an inner
 * panel inset within it and one label row inside that, then on Load hands the outer panel its
 * shortcut-key map.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

using TerminalControls;

namespace MITEVIA
{
    public class frmController : HostedForm
    {
        
        private IContainer components;
        private TCPanel tcPanel1;
        private TCPanel tcPanel2;
        private TCLabel tcLabel1;

        public frmController()
        {
            InitializeComponent();
        }

        private void frmController_Load(object sender, EventArgs e)
        {
            // Single entry: the Enter key paired with its caption text.
            tcPanel1.SetShortcutKeys(new Dictionary<string, string>() {{"Enter", "Select Controller" }});
        }

        protected override void Dispose(Boolean disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            this.tcPanel1 = new TCPanel();
            this.tcPanel2 = new TCPanel();
            this.tcLabel1 = new TCLabel();
            this.SuspendLayout();
            // 
            // tcPanel1
            // 
            this.tcPanel1.AnchoredControl = null;
            this.tcPanel1.AnchoredFrom = ContentAlignment.MiddleCenter;
            this.tcPanel1.AnchoredTo = ContentAlignment.MiddleCenter;
            this.tcPanel1.BackgroundColorActive = Color.DarkBlue;
            this.tcPanel1.BackgroundColorInactive = Color.MediumTurquoise;
            this.tcPanel1.BlockHeight = 25;
            this.tcPanel1.BlockWidth = 80;
            this.tcPanel1.DrawingType = TCPanel.BoxDrawingType.Single;
            this.tcPanel1.Enabled = false;
            this.tcPanel1.Font = new Font("Classic Console", 28F);
            this.tcPanel1.HasFocus = false;
            this.tcPanel1.IsEnabled = false;
            this.tcPanel1.Location = new Point(0, 0);
            this.tcPanel1.Margin = new Padding(0);
            this.tcPanel1.Name = "tcPanel1";
            this.tcPanel1.Size = new Size(1200, 700);
            this.tcPanel1.SplitIndex = 0;
            this.tcPanel1.TabIndex = 0;
            this.tcPanel1.TabStop = false;
            this.tcPanel1.Text = "tcPanel1";
            this.tcPanel1.TextAlign = ContentAlignment.MiddleCenter;
            this.tcPanel1.TextColor = Color.MediumTurquoise;
            this.tcPanel1.TextColorAlternate = Color.MediumTurquoise;
            // 
            // tcPanel2
            // 
            this.tcPanel2.AnchoredControl = null;
            this.tcPanel2.AnchoredFrom = ContentAlignment.MiddleCenter;
            this.tcPanel2.AnchoredTo = ContentAlignment.MiddleCenter;
            this.tcPanel2.BackgroundColorActive = Color.DarkBlue;
            this.tcPanel2.BackgroundColorInactive = Color.LightGray;
            this.tcPanel2.BlockHeight = 12;
            this.tcPanel2.BlockWidth = 70;
            this.tcPanel2.DrawingType = TCPanel.BoxDrawingType.Single;
            this.tcPanel2.Enabled = false;
            this.tcPanel2.Font = new Font("Classic Console", 28F);
            this.tcPanel2.HasFocus = false;
            this.tcPanel2.IsEnabled = false;
            this.tcPanel2.Location = new Point(75, 112);
            this.tcPanel2.Margin = new Padding(0);
            this.tcPanel2.Name = "tcPanel2";
            this.tcPanel2.Size = new Size(1050, 336);
            this.tcPanel2.SplitIndex = 0;
            this.tcPanel2.TabIndex = 1;
            this.tcPanel2.TabStop = false;
            this.tcPanel2.TextAlign = ContentAlignment.MiddleCenter;
            this.tcPanel2.TextColor = Color.White;
            this.tcPanel2.TextColorAlternate = Color.MediumTurquoise;
            // 
            // tcLabel1
            // 
            this.tcLabel1.AnchoredControl = null;
            this.tcLabel1.AnchoredFrom = ContentAlignment.MiddleCenter;
            this.tcLabel1.AnchoredTo = ContentAlignment.MiddleCenter;
            this.tcLabel1.BackgroundColorActive = Color.Navy;
            this.tcLabel1.BackgroundColorInactive = Color.DarkBlue;
            this.tcLabel1.BlockHeight = 1;
            this.tcLabel1.BlockWidth = 68;
            this.tcLabel1.Enabled = false;
            this.tcLabel1.Font = new Font("Classic Console", 28F);
            this.tcLabel1.HasFocus = false;
            this.tcLabel1.IsEnabled = false;
            this.tcLabel1.Location = new Point(90, 140);
            this.tcLabel1.Margin = new Padding(0);
            this.tcLabel1.Name = "tcLabel1";
            this.tcLabel1.Size = new Size(1020, 28);
            this.tcLabel1.TabIndex = 2;
            this.tcLabel1.TabStop = false;
            this.tcLabel1.Text = " Controller 0:Intel(R) RAID     Bus 0x02 Dev 0x00 Fn 0x00 Slot 0x11 ";
            this.tcLabel1.TextAlign = ContentAlignment.MiddleCenter;
            this.tcLabel1.TextColor = Color.White;
            this.tcLabel1.TextColorAlternate = Color.Black;
            // 
            // frmController
            // 
            this.AutoScaleDimensions = new SizeF(6F, 13F);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.ClientSize = new Size(1200, 672);
            this.Controls.Add(this.tcLabel1);
            this.Controls.Add(this.tcPanel2);
            this.Controls.Add(this.tcPanel1);
            this.FormBorderStyle = FormBorderStyle.None;
            this.Name = "frmController";
            this.Text = "frmController";
            this.Load += new System.EventHandler(this.frmController_Load);
            this.ResumeLayout(false);

        }
    }
}
