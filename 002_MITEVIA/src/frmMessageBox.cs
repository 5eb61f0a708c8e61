/*
 * Shows a text message with one or two buttons and reports the choice through the MessageBoxResult
 * event rather than a return value. The Load handler reads the caller's Text, BlockWidth,
 * BlockHeight and ButtonOptions to size the frame and text area, place and label the buttons and
 * build the focus list. Shown then moves focus, and PerformKey either cycles focus through
 * TCUserControls or raises the event with a DialogResult.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

using TerminalControls;

namespace MITEVIA
{
    public class frmMessageBox : HostedForm, ITerminalControl
    {
        public delegate void MessageBoxResultHandler(DialogResult dialogResult);
        /// <summary>
        /// Backing field for MessageBoxResult; PerformKey invokes it directly.
        /// </summary>
        private MessageBoxResultHandler messageBoxResult;

        private IContainer components;
        private TCPanel tcPanel1;
        private TCTextArea tcTextArea1;
        private TCButton tcButton1;
        private TCButton tcButton2;

        public event MessageBoxResultHandler MessageBoxResult
        {
            // Lock-free subscribe: combine with the current value, and retry if CompareExchange
            // finds another thread replaced the field in between.
            add
            {
                MessageBoxResultHandler handler = messageBoxResult;
                MessageBoxResultHandler prevHandler;

                do
                {
                    prevHandler = handler;
                    MessageBoxResultHandler newHandler = (MessageBoxResultHandler)System.Delegate.Combine(prevHandler, value);

                    handler = System.Threading.Interlocked.CompareExchange
                    (ref messageBoxResult, newHandler, prevHandler);
                }
                while ((object)handler != (object)prevHandler);
            }
            // Same retry loop as add, using Delegate.Remove.
            remove
            {
                MessageBoxResultHandler handler = messageBoxResult;
                MessageBoxResultHandler prevHandler;

                do
                {
                    prevHandler = handler;
                    MessageBoxResultHandler newHandler = (MessageBoxResultHandler)System.Delegate.Remove(prevHandler, value);

                    handler = System.Threading.Interlocked.CompareExchange
                    (ref messageBoxResult, newHandler, prevHandler);
                }
                while ((object)handler != (object)prevHandler);
            }
        }

        /// <summary>
        /// Layout uses these only when Load runs, so set them before showing the form.
        /// </summary>
        public Boolean NoEscape { get; set; }
        public MessageBoxButtons ButtonOptions { get; set; }
        public int BlockWidth { get; set; }
        public int BlockHeight { get; set; }

        public frmMessageBox()
        {
            InitializeComponent();
        }

        private void frmMessageBox_Load(object sender, EventArgs e)
        {
            // A caller-supplied list is kept, so the buttons are appended after its entries and
            // First() may not be tcButton1.
            if (TCUserControls == null)
            {
                TCUserControls = new List<TCUserControl>();
            }

            TCUserControls.Add(tcButton1);
            TCUserControls.Add(tcButton2);
            ActiveTerminalControl = TCUserControls.First();

            tcPanel1.BlockWidth = BlockWidth;
            tcPanel1.BlockHeight = BlockHeight;
            tcPanel1.PerformLayout();

            tcTextArea1.BlockWidth = BlockWidth - 6;
            tcTextArea1.BlockHeight = BlockHeight - 8;

            tcTextArea1.Text = Text;

            // Block units centre both buttons with a 4-block gap: BlockWidth 40 gives 20 -
            // (12+4+12)/2 = 6 blocks, and BlockHeight 10 puts the row at 10 - (3+2) = 5.
            int buttonX = (BlockWidth / 2) - ((tcButton1.BlockWidth + 4 + tcButton2.BlockWidth) / 2);
            int buttonY = BlockHeight - (tcButton1.BlockHeight + 2);

            // Pixels per block match the designer sizes, 12 blocks = 180 px wide and 3 = 84 px
            // high, so 6 and 5 become 90 and 140 px; the 60 px gap below is the 4 blocks.
            buttonX = (buttonX * 15);
            buttonY = buttonY * 28;

            tcButton1.Location = new Point(buttonX, buttonY);
            tcButton2.Location = new Point(tcButton1.Location.X + tcButton1.Width + 60, buttonY);

            if (ButtonOptions == MessageBoxButtons.YesNo)
            {
                tcButton1.Text = "YES";
                tcButton2.Text = "NO";
            }
            else if (ButtonOptions == MessageBoxButtons.OKCancel)
            {
                tcButton1.Text = "OK";
                tcButton2.Text = "CANCEL";
            }
            else
            {
                // A single button is centred alone: 40/2 - 12/2 = 14 blocks, 210 px.
                buttonX = (BlockWidth / 2) - (tcButton1.BlockWidth / 2);
                buttonX = buttonX * 15;

                tcButton1.Text = "OK";
                tcButton1.Location = new Point()
                {
                    X = buttonX,
                    Y = buttonY
                };

                tcButton2.Visible = false;
                // Dropping tcButton2 from the list keeps focus cycling on tcButton1 only.
                TCUserControls.Remove(tcButton2);
            }

            // Copied after the panel's block size is set and its layout performed.
            Size = tcPanel1.Size;
        }

        private void frmMessageBox_Shown(object sender, EventArgs e)
        {
            // With the list built in Load, tcButton1 starts active; two buttons move focus to
            // tcButton2, one wraps back to tcButton1.
            NextChild();
        }

        /// <summary>
        /// Sets text colour, not background: the frame's, and the text area's when textAlso is
        /// true.
        /// </summary>
        public void SetBackgroundColorActive(Color color, bool textAlso = false)
        {
            tcPanel1.TextColor = color;

            if (textAlso)
            {
                tcTextArea1.TextColor = color;
            }
        }

        public void SetBackgroundColorInactive(Color color, bool textAlso = false)
        {
            tcPanel1.BackgroundColorInactive = color;

            if (textAlso)
            {
                tcTextArea1.BackgroundColorInactive = color;
            }
        }

        #region ITerminalControl Members

        public List<TCUserControl> TCUserControls { get; set; }

        public TCUserControl ActiveTerminalControl { get; set; }

        public void PerformKey(Keys key)
        {
            // With NoEscape set, Escape matches no branch and is ignored.
            if (key == Keys.Escape && !NoEscape)
            {
                messageBoxResult(DialogResult.Ignore);
            }

            else if ((key == Keys.Tab) || (key == Keys.Up) || (key == Keys.Down) || (key == Keys.Left) || (key == Keys.Right))
            {
                // Shift must be the only modifier held; Up and Left always step back, while Tab,
                // Down and Right step forward.
                if ((ModifierKeys == Keys.Shift) || (key == Keys.Up) || (key == Keys.Left))
                    PrevChild();
                else
                    NextChild();
            }

            else if ((key == Keys.Return) || (key == Keys.Space))
            {
                if (ActiveTerminalControl == tcButton1)
                {
                    // Every option other than YesNo reports OK/Cancel, including the single-OK
                    // layout.
                    messageBoxResult(ButtonOptions == MessageBoxButtons.YesNo ? DialogResult.Yes : DialogResult.OK);
                }

                if (ActiveTerminalControl == tcButton2)
                {
                    messageBoxResult(ButtonOptions == MessageBoxButtons.YesNo ? DialogResult.No : DialogResult.Cancel);
                }
            }
        }

        public void NextChild()
        {
            // Past the end wraps to 0; a control missing from the list (IndexOf -1) also restarts
            // at 0.
            int index = TCUserControls.IndexOf(ActiveTerminalControl) + 1;
            index = (index == TCUserControls.Count) ? 0 : index;

            ActiveTerminalControl.HasFocus = false;
            ActiveTerminalControl = TCUserControls[index];
            ActiveTerminalControl.HasFocus = true;
        }

        public void PrevChild()
        {
            int index = TCUserControls.IndexOf(ActiveTerminalControl) - 1;
            index = (index < 0) ? TCUserControls.Count - 1 : index;

            ActiveTerminalControl.HasFocus = false;
            ActiveTerminalControl = TCUserControls[index];
            ActiveTerminalControl.HasFocus = true;
        }

        #endregion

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
            this.tcTextArea1 = new TCTextArea();
            this.tcButton1 = new TCButton();
            this.tcButton2 = new TCButton();
            this.SuspendLayout();
            // 
            // tcPanel1
            // 
            this.tcPanel1.AnchoredControl = null;
            this.tcPanel1.AnchoredFrom = ContentAlignment.MiddleCenter;
            this.tcPanel1.AnchoredTo = ContentAlignment.MiddleCenter;
            this.tcPanel1.BackgroundColorActive = Color.DarkBlue;
            this.tcPanel1.BackgroundColorInactive = Color.LightGray;
            this.tcPanel1.BlockHeight = 10;
            this.tcPanel1.BlockWidth = 26;
            this.tcPanel1.DrawingType = TCPanel.BoxDrawingType.Double;
            this.tcPanel1.Enabled = false;
            this.tcPanel1.Font = new Font("Classic Console", 28F);
            this.tcPanel1.HasFocus = false;
            this.tcPanel1.IsEnabled = false;
            this.tcPanel1.Location = new Point(0, 0);
            this.tcPanel1.Margin = new Padding(0);
            this.tcPanel1.Name = "tcPanel1";
            this.tcPanel1.Size = new Size(390, 280);
            this.tcPanel1.SplitIndex = 0;
            this.tcPanel1.TabIndex = 0;
            this.tcPanel1.TabStop = false;
            this.tcPanel1.TextAlign = ContentAlignment.MiddleCenter;
            this.tcPanel1.TextColor = Color.DarkBlue;
            this.tcPanel1.TextColorAlternate = Color.MediumTurquoise;
            // 
            // tcTextArea1
            // 
            this.tcTextArea1.AnchoredControl = null;
            this.tcTextArea1.AnchoredFrom = ContentAlignment.MiddleCenter;
            this.tcTextArea1.AnchoredTo = ContentAlignment.MiddleCenter;
            this.tcTextArea1.BackgroundColorActive = Color.Empty;
            this.tcTextArea1.BackgroundColorInactive = Color.LightGray;
            this.tcTextArea1.BlockHeight = 3;
            this.tcTextArea1.BlockWidth = 20;
            this.tcTextArea1.Enabled = false;
            this.tcTextArea1.Font = new Font("Classic Console", 28F);
            this.tcTextArea1.HasFocus = false;
            this.tcTextArea1.IsEnabled = false;
            this.tcTextArea1.Location = new Point(45, 56);
            this.tcTextArea1.Margin = new Padding(0);
            this.tcTextArea1.Name = "tcTextArea1";
            this.tcTextArea1.Size = new Size(300, 84);
            this.tcTextArea1.TabIndex = 1;
            this.tcTextArea1.TabStop = false;
            this.tcTextArea1.Text = "tcTextArea1";
            this.tcTextArea1.TextAlign = ContentAlignment.MiddleCenter;
            this.tcTextArea1.TextColor = Color.White;
            this.tcTextArea1.TextColorAlternate = Color.Black;
            // 
            // tcButton1
            // 
            this.tcButton1.AnchoredControl = null;
            this.tcButton1.AnchoredFrom = ContentAlignment.MiddleCenter;
            this.tcButton1.AnchoredTo = ContentAlignment.MiddleCenter;
            this.tcButton1.BackgroundColorActive = Color.DarkBlue;
            this.tcButton1.BackgroundColorInactive = Color.MediumTurquoise;
            this.tcButton1.BlockHeight = 3;
            this.tcButton1.BlockWidth = 12;
            this.tcButton1.Enabled = false;
            this.tcButton1.Font = new Font("Classic Console", 28F);
            this.tcButton1.HasFocus = false;
            this.tcButton1.IsEnabled = true;
            this.tcButton1.Location = new Point(0, 196);
            this.tcButton1.Margin = new Padding(0);
            this.tcButton1.Name = "tcButton1";
            this.tcButton1.Size = new Size(180, 84);
            this.tcButton1.TabIndex = 2;
            this.tcButton1.TabStop = false;
            this.tcButton1.Text = "btn1";
            this.tcButton1.TextAlign = ContentAlignment.MiddleCenter;
            this.tcButton1.TextColor = Color.DimGray;
            this.tcButton1.TextColorAlternate = Color.White;
            // 
            // tcButton2
            // 
            this.tcButton2.AnchoredControl = null;
            this.tcButton2.AnchoredFrom = ContentAlignment.MiddleCenter;
            this.tcButton2.AnchoredTo = ContentAlignment.MiddleCenter;
            this.tcButton2.BackgroundColorActive = Color.DarkBlue;
            this.tcButton2.BackgroundColorInactive = Color.MediumTurquoise;
            this.tcButton2.BlockHeight = 3;
            this.tcButton2.BlockWidth = 12;
            this.tcButton2.Enabled = false;
            this.tcButton2.Font = new Font("Classic Console", 28F);
            this.tcButton2.HasFocus = false;
            this.tcButton2.IsEnabled = true;
            this.tcButton2.Location = new Point(210, 196);
            this.tcButton2.Margin = new Padding(0);
            this.tcButton2.Name = "tcButton2";
            this.tcButton2.Size = new Size(180, 84);
            this.tcButton2.TabIndex = 3;
            this.tcButton2.TabStop = false;
            this.tcButton2.Text = "btn2";
            this.tcButton2.TextAlign = ContentAlignment.MiddleCenter;
            this.tcButton2.TextColor = Color.DimGray;
            this.tcButton2.TextColorAlternate = Color.White;
            // 
            // frmMessageBox
            // 
            this.AutoScaleDimensions = new SizeF(6F, 13F);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.ClientSize = new Size(390, 280);
            this.Controls.Add(this.tcButton2);
            this.Controls.Add(this.tcButton1);
            this.Controls.Add(this.tcTextArea1);
            this.Controls.Add(this.tcPanel1);
            this.FormBorderStyle = FormBorderStyle.None;
            this.Name = "frmMessageBox";
            this.Text = "frmMessageBox";
            this.Load += new System.EventHandler(this.frmMessageBox_Load);
            this.Shown += new System.EventHandler(this.frmMessageBox_Shown);
            this.ResumeLayout(false);

        }
    }
}
