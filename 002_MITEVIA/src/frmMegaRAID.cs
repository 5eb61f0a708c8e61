/*
 * Shows a terminal-style screen that lists advanced software options and takes an activation key,
 * driven by keys passed to PerformKey rather than by mouse events. Load registers the four
 * focusable controls in tab order and builds an XML table in which the one row carrying
 * selected="true" is the highlighted option. Up and Down move that attribute between rows and
 * redraw the table. Shown then moves focus onto the first control. While any popup is on the
 * PopupControls stack, every key goes to the topmost popup instead, and Enter on the Activate
 * button pushes such a popup.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using System.Xml;
using TerminalControls;

namespace MITEVIA
{
    public partial class frmMegaRAID : HostedForm, ITerminalControl, IPopupControl
    {
        /// <summary>
        /// Table built by CreateOptions; it is also the document the table view redraws from after
        /// each selection change.
        /// </summary>
        XmlDocument m_OptionsXml = null;
        /// <summary>
        /// The row element that currently holds selected="true"; NavigateDown and NavigateUp
        /// dereference it, so it must be non-null once Load has run.
        /// </summary>
        XmlElement  m_SelectedElement = null;
        public frmMegaRAID()
        {
            InitializeComponent();
        }

        private void frmMegaRAID_Load(object sender, EventArgs e)
        {
            pnlMegaRaid.Text = " Manage MegaRAID Advanced Software Options ";

            // Both collections are created only if absent, so values assigned before Load are kept
            // and appended to.
            if (this.TCUserControls == null)
            {
                this.TCUserControls = new List<TCUserControl>();
            }
            if (this.PopupControls == null)
            {
                this.PopupControls = new Stack<TCUserControl>();
            }
            // The order of these adds is the Tab and arrow order used by NextChild and PrevChild;
            // tcButton2 is not listed, so it can never receive focus.
            this.TCUserControls.Add(this.tvOptions);
            this.TCUserControls.Add(this.txtKey);
            this.TCUserControls.Add(this.btnActivate);
            this.TCUserControls.Add(this.btnCancel);

            // Starts on the last control so that the NextChild call in Shown wraps around: index 3
            // + 1 = 4 equals Count, becomes 0, and tvOptions gets focus.
            this.ActiveTerminalControl = this.TCUserControls.Last();
            
            this.m_OptionsXml = this.CreateOptions();
            // Must follow CreateOptions, which marks the first row selected; without that mark
            // this lookup returns null.
            this.m_SelectedElement = this.m_OptionsXml.SelectSingleNode("//rows[@selected='true']") as XmlElement;
            this.tvOptions.SetTableContents(this.m_OptionsXml);
        }

        private void frmMegaRAID_Shown(object sender, EventArgs e)
        {
            this.NextChild();
        }

        /// <summary>
        /// Writes the XML with an XmlWriter into memory and reloads it as a DOM. The result is a
        /// columns root whose column0 and column1 attributes hold the header text, with three rows
        /// children, each holding an option name in column0 and its license in column1.
        /// </summary>
        private XmlDocument CreateOptions()
        {
            XmlDocument optionsXml = new XmlDocument();
            using (MemoryStream stream1 = new MemoryStream())
            {
                XmlWriterSettings settings = new XmlWriterSettings()
                {
                    Encoding = Encoding.UTF8,
                    Indent = true,
                    IndentChars = "\t"
                };
                String option = String.Empty;
                int itemCount = 0;
                using (XmlWriter writer = XmlWriter.Create(stream1, settings))
                {
                    writer.WriteStartDocument();
                    writer.WriteStartElement("columns");

                    itemCount = 0;
                    writer.WriteAttributeString(String.Format("column{0}", itemCount++), "Adv SW Option,-17");
                    writer.WriteAttributeString(String.Format("column{0}", itemCount++), "  License,9");

                    // Each row restarts itemCount at 0 so its attribute names line up with the
                    // header's column0 and column1.
                    for (int index = 0; index < 3; index++)
                    {
                        itemCount = 0;

                        if (index == 0) option = "Fast Path";
                        if (index == 1) option = RAID.GetLevelName(RAIDLevel.RAID5);
                        if (index == 2) option = RAID.GetLevelName(RAIDLevel.RAID6);
                        
                        writer.WriteStartElement("rows");
                        writer.WriteAttributeString(String.Format("column{0}", itemCount++), option);
                        writer.WriteAttributeString(String.Format("column{0}", itemCount++), "Unlimited");
                        writer.WriteEndElement();
                    }

                    writer.WriteEndElement();
                    writer.WriteEndDocument();
                }

                // Rewinding is required because Load reads from the current position, which is the
                // end of the stream after writing.
                stream1.Flush();
                stream1.Position = 0;

                optionsXml.Load(stream1);

                // The root has the three rows children, so the first rows element is marked as the
                // initial selection.
                if (optionsXml.SelectSingleNode("//columns").HasChildNodes)
                {
                    ((optionsXml.SelectSingleNode("//columns//rows")) as XmlElement).SetAttribute("selected", "true");
                }
            }
            return optionsXml;
        }

        #region ITerminalControl Members

        public List<TCUserControl> TCUserControls { get; set; }

        public TCUserControl ActiveTerminalControl { get; set; }

        /// <summary>
        /// Routes a key in this order: open popup, Escape, Tab, then by active control. The earlier
        /// branches return, so each key is handled only once.
        /// </summary>
        public void PerformKey(Keys key)
        {
            if (this.HasActivePopup() == true)
            {
                this.PerformOnPopupControl(key);
                return;
            }
            // ESCAPE ==> CANCEL
            if (key == Keys.Escape)
            {
                (this.ParentForm as frmVD).CloseMegaRaid();
                return;
            }
            // TAB / SHIFT + TAB
            if (key == Keys.Tab)
            {
                // The equality test means only Shift on its own reverses direction; Shift combined
                // with Ctrl or Alt moves forward.
                if (ModifierKeys == Keys.Shift)
                {
                    this.PrevChild();
                }
                else
                {
                    this.NextChild();
                }
                return;
            }

            if (this.ActiveTerminalControl == this.tvOptions)
            {
                if (key == Keys.Down)
                {
                    this.NavigateDown();
                }
                if (key == Keys.Up)
                {
                    this.NavigateUp();
                }
                // Re-read after navigation because NavigateDown and NavigateUp move the attribute
                // to a sibling row; when they leave the table instead, the old row stays selected.
                this.m_SelectedElement = this.m_OptionsXml.SelectSingleNode("//rows[@selected='true']") as XmlElement;
            }
            else if (this.ActiveTerminalControl == this.btnActivate)
            {
                // DOWN = NEXT
                if (key == Keys.Down)
                {
                    this.NextChild();
                }
                // UP = PREV
                if (key == Keys.Up)
                {
                    this.PrevChild();
                }
                // ENTER = CLICK
                if (key == Keys.Return)
                {
                    // A container placed on the form; the message box is hosted inside it as a
                    // non-top-level child so it draws within this screen.
                    TCUserControl popup = new TCUserControl()
                    {
                        Location = new Point(105, 168)
                    };
                    frmMessageBox frmMsgBox = new frmMessageBox()
                    {
                        TopLevel = false,
                        Parent = this,
                        FormBorderStyle = FormBorderStyle.None,
                        Text = "This feature is not supported by this simulator.",
                        BlockWidth = 56,
                        BlockHeight = 9,
                        ButtonOptions = MessageBoxButtons.OK
                    };
                    // When the box reports a result, its container is taken off the form and off
                    // the stack, so keys return to this screen.
                    frmMsgBox.MessageBoxResult += (dialogResult) =>
                    {
                        this.RemovePopup(popup);
                    };
                    frmMsgBox.SetBackgroundColorActive(Color.Yellow, false);
                    frmMsgBox.SetBackgroundColorInactive(Color.Magenta, true);
                    frmMsgBox.Show();

                    // Sized after Show so the container takes the box's size.
                    popup.Size = frmMsgBox.Size;
                    popup.Controls.Add(frmMsgBox);

                    // From here on HasActivePopup is true, and every key goes to the box until it
                    // closes.
                    this.AddPopup(popup);
                }
            }
            else if (this.ActiveTerminalControl == this.btnCancel)
            {
                // DOWN = NEXT
                if (key == Keys.Down)
                {
                    this.NextChild();
                }
                // UP = PREV
                if (key == Keys.Up)
                {
                    this.PrevChild();
                }
                // ENTER = CLICK
                if (key == Keys.Return)
                {
                    (this.ParentForm as frmVD).CloseMegaRaid();
                }
            }
            else if (this.ActiveTerminalControl == this.txtKey)
            {
                // DOWN = NEXT
                if (key == Keys.Down)
                {
                    this.NextChild();
                }
                // UP = PREV
                else if (key == Keys.Up)
                {
                    this.PrevChild();
                }
                // BACKSPACE
                else if (key == Keys.Back)
                {
                    String str = this.txtKey.Text;
                    // Drops the last character, and empty text stays empty. For example, "AB" has
                    // length 2, which gives Substring(0, 1) = "A".
                    int len = (str.Length == 0) ? 0 : str.Length - 1;
                    this.txtKey.Text = str.Substring(0, len);
                    this.txtKey.Refresh();
                }
                else
                {
                    char c;
                    // Keys with no character mapping are ignored.
                    if (StaticMethods.GetCharacter(key, out c) == false)
                    {
                        return;
                    }
                    // turn all into lowercase
                    c = char.ToLower(c);
                    // is capslock/shift on? convert lowercase into uppercase
                    if (Control.IsKeyLocked(Keys.Capital) == true || ModifierKeys == Keys.Shift)
                    {
                        c = char.ToUpper(c);
                    }
                    // SHIFT + '-' ==> '_'
                    if (c == '-' && ModifierKeys == Keys.Shift)
                    {
                        // This runs after case folding, which leaves '-' unchanged, so the test
                        // still matches.
                        c = '_';
                    }
                    this.txtKey.Text += c;
                    this.txtKey.Refresh();
                }
            }
        }

        /// <summary>
        /// Advances cyclically through TCUserControls, clearing focus on the old control and
        /// recursing past any control whose IsEnabled is false. With four controls, moving on from
        /// btnCancel (index 3) gives index 4, which wraps to 0.
        /// </summary>
        public void NextChild()
        {
            Int32 index = this.TCUserControls.IndexOf(this.ActiveTerminalControl) + 1;
            index = (index == this.TCUserControls.Count) ? 0 : index;
            this.ActiveTerminalControl.HasFocus = false;
            this.ActiveTerminalControl = this.TCUserControls[index];
            if (this.ActiveTerminalControl.IsEnabled == false)
            {
                this.NextChild();
            }
            else
            {
                this.ActiveTerminalControl.HasFocus = true;
            }
        }

        /// <summary>
        /// Mirrors NextChild: index -1 wraps to Count - 1, so from tvOptions focus goes to
        /// btnCancel.
        /// </summary>
        public void PrevChild()
        {
            Int32 index = this.TCUserControls.IndexOf(this.ActiveTerminalControl) - 1;
            index = (index < 0) ? this.TCUserControls.Count - 1 : index;
            this.ActiveTerminalControl.HasFocus = false;
            this.ActiveTerminalControl = this.TCUserControls[index];
            if (this.ActiveTerminalControl.IsEnabled == false)
            {
                this.PrevChild();
            }
            else
            {
                this.ActiveTerminalControl.HasFocus = true;
            }
        }

        /// <summary>
        /// Moves the selected mark to the next row and redraws; on the last row, Down leaves the
        /// table for the next control instead. The new row is marked before the old mark is
        /// removed.
        /// </summary>
        private void NavigateDown()
        {
            XmlNode node = this.m_SelectedElement.NextSibling;
            if (node == null)
            {
                this.NextChild();
            }
            else
            {
                (node as XmlElement).SetAttribute("selected", "true");
                this.m_SelectedElement.RemoveAttribute("selected");
                this.tvOptions.SetTableContents(this.m_OptionsXml);
            }
        }

        /// <summary>
        /// Works like NavigateDown but toward the previous row; on the first row, Up moves focus
        /// back to the previous control.
        /// </summary>
        private void NavigateUp()
        {
            XmlNode node = this.m_SelectedElement.PreviousSibling;
            if (node == null)
            {
                this.PrevChild();
            }
            else
            {
                (node as XmlElement).SetAttribute("selected", "true");
                this.m_SelectedElement.RemoveAttribute("selected");
                this.tvOptions.SetTableContents(this.m_OptionsXml);
            }
        }

        #endregion

        #region IPopupControl Members

        public Stack<TCUserControl> PopupControls { get; set; }

        /// <summary>
        /// A non-empty stack means keys belong to the popup.
        /// </summary>
        public Boolean HasActivePopup()
        {
            return this.PopupControls.Any();
        }

        /// <summary>
        /// The popup is added to Controls and brought to the front so it draws above this screen's
        /// controls, then pushed so that key routing switches to it.
        /// </summary>
        public void AddPopup(TCUserControl popupControl)
        {
            this.Controls.Add(popupControl);
            popupControl.Invalidate();
            popupControl.BringToFront();
            this.PopupControls.Push(popupControl);
        }

        /// <summary>
        /// Pops the top entry whatever the argument is, so callers pass the topmost popup, as the
        /// message-box handler does.
        /// </summary>
        public void RemovePopup(TCUserControl popupControl)
        {
            this.Controls.Remove(popupControl);
            this.PopupControls.Pop();
        }

        public void ClearAllPopup()
        {
            // Copies the stack first because RemovePopup pops it, and a stack may not be changed
            // while it is being enumerated; ToArray yields the top first, which matches pop order.
            TCUserControl[] controls = this.PopupControls.ToArray();
            foreach (TCUserControl control in controls)
            {
                this.RemovePopup(control);
            }
        }

        /// <summary>
        /// Peek throws on an empty stack, so this is called only after HasActivePopup. The popup's
        /// first child, the hosted form, receives the key.
        /// </summary>
        public void PerformOnPopupControl(Keys key)
        {
            TCUserControl popup = this.PopupControls.Peek();
            if (popup != null)
            {
                Control popupControl = popup.Controls[0];
                (popupControl as ITerminalControl).PerformKey(key);
            }
        }

        #endregion
    }
}
