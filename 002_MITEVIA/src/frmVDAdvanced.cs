/*
 * A keyboard-driven form for the advanced virtual-drive settings, made of six combo boxes, three
 * checkboxes and OK/Cancel buttons. On Load it builds one XML choice list per combo box, picks and
 * marks a default entry in each, and copies saved checkbox states from Globals. Every key goes
 * through PerformKey: an open popup on the PopupControls stack takes it first, and otherwise the
 * focused control in TCUserControls handles it. On OK it writes the strip size and checkbox states
 * back to Globals, then asks the parent frmVDCreate to close the form. CreateChoices must run
 * before the default elements are used, and Load must run before Shown moves focus.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using System.Xml;

using TerminalControls;

namespace MITEVIA 
{
    public partial class frmVDAdvanced : HostedForm, ITerminalControl, IPopupControl
    {
        /// <summary>
        /// One choice document per combo box, built by CreateChoices during Load; the matching one
        /// is handed to a TCListView when Return is pressed on that combo box.
        /// </summary>
        private XmlDocument m_StripXml;
        private XmlDocument m_ReadXml;
        private XmlDocument m_WriteXml;
        private XmlDocument m_IOXml;
        private XmlDocument m_DiskCacheXml;
        private XmlDocument m_EmulationXml;

        /// <summary>
        /// The default entry in each choice document. These fields are filled as a side effect of
        /// CreateChoices, which is why Load reads them only after all six CreateChoices calls.
        /// </summary>
        private XmlElement m_SelectedStripXml;
        private XmlElement m_SelectedReadXml;
        private XmlElement m_SelectedWriteXml;
        private XmlElement m_SelectedIOXml;
        private XmlElement m_SelectedDiskCacheXml;
        private XmlElement m_SelectedEmulationXml;

        public frmVDAdvanced()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Read during Load: when it is RAID0, the HotSpare checkbox is disabled, so it must be set
        /// before the form loads.
        /// </summary>
        public RAIDLevel Level
        {
            get;
            set;
        }

        private void frmVDAdvanced_Load(object sender, EventArgs e)
        {
            pnlVDAdvanced.Text = " Create Virtual Drive-Advanced ";

            // The lists are created only when absent, so ones supplied from outside are kept and
            // appended to.
            if (TCUserControls == null)
            {
                TCUserControls = new List<TCUserControl>();
            }

            if (PopupControls == null)
            {
                PopupControls = new Stack<TCUserControl>();
            }

            // The order of this list is the focus cycle that NextChild and PrevChild walk through,
            // for Tab, Shift+Tab, Down and Up.
            TCUserControls.Add(cmbStrip);
            TCUserControls.Add(cmbRead);
            TCUserControls.Add(cmbWrite);
            TCUserControls.Add(cmbIO);
            TCUserControls.Add(cmbDiskCache);
            TCUserControls.Add(cmbEmulation);
            TCUserControls.Add(cbxInitialize);
            TCUserControls.Add(cbxConfigure);
            TCUserControls.Add(cbxBGI);
            TCUserControls.Add(btnOK);
            TCUserControls.Add(btnCancel);

            // Starting on the last control (btnCancel, index 10 of 11) lets the NextChild call in
            // Shown wrap around: 10 + 1 = 11 equals Count, so focus lands on index 0, cmbStrip.
            ActiveTerminalControl = TCUserControls.Last();

            #region selected default values

            m_StripXml = CreateChoices("strip");
            m_ReadXml = CreateChoices("read");
            m_WriteXml = CreateChoices("write");
            m_IOXml = CreateChoices("IO");
            m_DiskCacheXml = CreateChoices("diskCache");
            m_EmulationXml = CreateChoices("emulation");

            cbxInitialize.IsChecked = Globals.InitializeVD;
            // A disabled control is skipped by NextChild and PrevChild, so for RAID0 focus never
            // reaches the HotSpare checkbox.
            cbxConfigure.IsEnabled = !(Level == RAIDLevel.RAID0);
            cbxConfigure.IsChecked = Globals.ConfigureVD;
            cbxInitialize.IsChecked = Globals.InitializeVD;
            cbxBGI.IsChecked = Globals.BGIVD;

            // Marks each default entry inside the document that is later passed to TCListView.
            m_SelectedStripXml.SetAttribute("selected", "true");
            m_SelectedReadXml.SetAttribute("selected", "true");
            m_SelectedWriteXml.SetAttribute("selected", "true");
            m_SelectedIOXml.SetAttribute("selected", "true");
            m_SelectedDiskCacheXml.SetAttribute("selected", "true");
            m_SelectedEmulationXml.SetAttribute("selected", "true");

            // Each combo box starts out showing the text attribute of its default entry.
            cmbStrip.Text = m_SelectedStripXml.Attributes["text"].Value;
            cmbRead.Text = m_SelectedReadXml.Attributes["text"].Value;
            cmbWrite.Text = m_SelectedWriteXml.Attributes["text"].Value;
            cmbIO.Text = m_SelectedIOXml.Attributes["text"].Value;
            cmbDiskCache.Text = m_SelectedDiskCacheXml.Attributes["text"].Value;
            cmbEmulation.Text = m_SelectedEmulationXml.Attributes["text"].Value;

            #endregion
        }

        private void frmVDAdvanced_Shown(object sender, EventArgs e)
        {
            // Moves focus from the initial btnCancel to the first enabled control.
            NextChild();
        }

        #region Controls Operation

        #region Listview xml's

        /// <summary>
        /// Writes the choice strings for one key as &lt;root&gt;&lt;choices
        /// text="..."/&gt;...&lt;/root&gt; into a memory stream, loads that stream into an
        /// XmlDocument, and stores the default element in the matching m_Selected field.
        /// choiceContents must be one of the six keys handled here; otherwise array stays null.
        /// </summary>
        private XmlDocument CreateChoices(string choiceContents)
        {
            XmlDocument xml = new XmlDocument();
            using (MemoryStream stream = new MemoryStream())
            {
                XmlWriterSettings settings = new XmlWriterSettings();
                settings.Encoding = Encoding.UTF8;
                settings.Indent = true;
                settings.IndentChars = "\t";
                using (XmlWriter writer = XmlWriter.Create(stream, settings))
                {
                    writer.WriteStartDocument();
                    writer.WriteStartElement("root");
                    string[] array = null;

                    // This check stands apart from the else-if chain below, but the keys are
                    // distinct strings, so at most one branch assigns array.
                    if (choiceContents == "strip")
                    {
                        array = Constants.CHOICES_STRIP;
                    }

                    if (choiceContents == "read")
                    {
                        array = Constants.CHOICES_READ;
                    }
                    else if (choiceContents == "write")
                    {
                        array = Constants.CHOICES_WRITE;
                    }
                    else if (choiceContents == "IO")
                    {
                        array = Constants.CHOICES_IO;
                    }
                    else if (choiceContents == "diskCache")
                    {
                        array = Constants.CHOICES_DISK_CACHE;
                    }
                    else if (choiceContents == "emulation")
                    {
                        array = Constants.CHOICES_EMULATION;
                    }

                    foreach (string item in array)
                    {
                        writer.WriteStartElement("choices");
                        writer.WriteAttributeString("text", item);
                        writer.WriteEndElement();
                    }
                    writer.WriteEndElement();
                    writer.WriteEndDocument();
                }
                // The writer has already been disposed, so its output is in the stream. Rewinding
                // to 0 lets xml.Load read from the start.
                stream.Flush();
                stream.Position = 0;
                xml.Load(stream);

                if (choiceContents == "strip")
                {
                    // The strip default is the choice whose text equals Globals.StripSize. This
                    // value must match one of the CHOICES_STRIP strings for an element to be
                    // found.
                    string test = String.Format("//root//choices[@text='{0}']", Globals.StripSize);
                    m_SelectedStripXml = (XmlElement)xml.SelectSingleNode(test);
                }
                else if (choiceContents == "read")
                {
                    // SelectSingleNode returns the first match, so the first entry is the default
                    // read policy; IO, disk cache and emulation do the same.
                    m_SelectedReadXml = (XmlElement)xml.SelectSingleNode("//root//choices");
                }
                else if (choiceContents == "write")
                {
                    // The write policy default is the third entry (index 2), so CHOICES_WRITE
                    // needs at least three items.
                    m_SelectedWriteXml = (XmlElement)xml.SelectNodes("//root//choices")[2];
                }
                else if (choiceContents == "IO")
                {
                    m_SelectedIOXml = (XmlElement)xml.SelectSingleNode("//root//choices");
                }
                else if (choiceContents == "diskCache")
                {
                    m_SelectedDiskCacheXml = (XmlElement)xml.SelectSingleNode("//root//choices");
                }
                else if (choiceContents == "emulation")
                {
                    m_SelectedEmulationXml = (XmlElement)xml.SelectSingleNode("//root//choices");
                }
            }
            return xml;
        }

        #endregion

        #region Control operations

        public List<TCUserControl> TCUserControls
        {
            get;
            set;
        }

        /// <summary>
        /// The control that has focus. It must be an element of TCUserControls, because NextChild
        /// and PrevChild find their position with IndexOf.
        /// </summary>
        public TCUserControl ActiveTerminalControl
        {
            get;
            set;
        }

        /// <summary>
        /// Routes one key press. While any popup is open, every key goes to the topmost popup and
        /// the form's own controls receive nothing.
        /// </summary>
        public void PerformKey(Keys key)
        {
            if (HasActivePopup())
            {
                PerformOnPopupControl(key);
                return;
            }

            if (key == Keys.Escape)
            {
                (ParentForm as frmVDCreate).CloseVDAdvanced();
            }
            else if (key == Keys.Tab)
            {
                // The comparison is exact, so Shift alone moves back, while Shift held together
                // with another modifier moves forward.
                if (Control.ModifierKeys == Keys.Shift)
                {
                    PrevChild();
                }
                else
                {
                    NextChild();
                }
            }
            else
            {
                // Each combo box opens its choice list as a popup on Return. Up and Down move
                // focus for every control.
                if (ActiveTerminalControl == cmbStrip)
                {
                    if (key == Keys.Return)
                    {
                        TCListView tl = new TCListView(cmbStrip, m_StripXml);
                        AddPopup(tl);
                    }
                    else if (key == Keys.Down)
                    {
                        NextChild();
                    }
                    else if (key == Keys.Up)
                    {
                        PrevChild();
                    }
                }
                else if (ActiveTerminalControl == cmbRead)
                {
                    if (key == Keys.Return)
                    {
                        TCListView tl = new TCListView(cmbRead, m_ReadXml);
                        AddPopup(tl);
                    }
                    else if (key == Keys.Down)
                    {
                        NextChild();
                    }
                    else if (key == Keys.Up)
                    {
                        PrevChild();
                    }
                }
                else if (ActiveTerminalControl == cmbWrite)
                {
                    if (key == Keys.Return)
                    {
                        TCListView tl = new TCListView(cmbWrite, m_WriteXml);
                        AddPopup(tl);
                    }
                    else if (key == Keys.Down)
                    {
                        NextChild();
                    }
                    else if (key == Keys.Up)
                    {
                        PrevChild();
                    }
                }
                else if (ActiveTerminalControl == cmbIO)
                {
                    if (key == Keys.Return)
                    {
                        TCListView tl = new TCListView(cmbIO, m_IOXml);
                        AddPopup(tl);
                    }
                    else if (key == Keys.Down)
                    {
                        NextChild();
                    }
                    else if (key == Keys.Up)
                    {
                        PrevChild();
                    }
                }
                else if (ActiveTerminalControl == cmbDiskCache)
                {
                    if (key == Keys.Return)
                    {
                        TCListView tl = new TCListView(cmbDiskCache, m_DiskCacheXml);
                        AddPopup(tl);
                    }
                    else if (key == Keys.Down)
                    {
                        NextChild();
                    }
                    else if (key == Keys.Up)
                    {
                        PrevChild();
                    }
                }
                else if (ActiveTerminalControl == cmbEmulation)
                {
                    if (key == Keys.Return)
                    {
                        TCListView tl = new TCListView(cmbEmulation, m_EmulationXml);
                        AddPopup(tl);
                    }
                    else if (key == Keys.Down)
                    {
                        NextChild();
                    }
                    else if (key == Keys.Up)
                    {
                        PrevChild();
                    }
                }
                else if (ActiveTerminalControl == cbxInitialize)
                {
                    // The checkbox is flipped first, and the confirmation text is chosen from the
                    // new state: a warning about destroying data when checked, and a
                    // recommendation to initialize when unchecked.
                    if (key == Keys.Return || key == Keys.Space)
                    {
                        cbxInitialize.IsChecked = !cbxInitialize.IsChecked;
                        // A plain TCUserControl hosts the non-top-level message form, so the form
                        // can sit on the popup stack like a list view.
                        TCUserControl pnlMessageBox = new TCUserControl();
                        pnlMessageBox.Location = new Point()
                        {
                            X = 150,
                            Y = 84
                        };

                        frmMessageBox frmMb = new frmMessageBox()
                        {
                            TopLevel = false,
                            Parent = this,
                            FormBorderStyle = FormBorderStyle.None,
                            Text = cbxInitialize.IsChecked ? "Initialization will destroy data on the virtual drive.\\n Are you sure you want to continue?" : "It is recommended that all newly created logical drives be initialized unless you are attempting to recreate a previous configuration and recover data as initialization is a destructive process.\\nAre you sure you want to skip initialization?",
                            BlockWidth = 44,
                            BlockHeight = 14,
                            ButtonOptions = MessageBoxButtons.OKCancel,
                            NoEscape = true
                        };

                        // Cancel flips the checkbox back to its state before the key press. Either
                        // answer removes the message popup.
                        frmMb.MessageBoxResult += new frmMessageBox.MessageBoxResultHandler(delegate(DialogResult dialogResult)
                        {
                            if (dialogResult == DialogResult.Cancel)
                            {
                                cbxInitialize.IsChecked = !cbxInitialize.IsChecked;
                            }
                            RemovePopup(pnlMessageBox);
                        });
                        // The form is shown before its Size is read, and the host panel is then
                        // sized to match it.
                        frmMb.Show();
                        pnlMessageBox.Size = frmMb.Size;
                        pnlMessageBox.Controls.Add(frmMb);
                        AddPopup(pnlMessageBox);
                    }
                    else if (key == Keys.Down)
                    {
                        NextChild();
                    }
                    else if (key == Keys.Up)
                    {
                        PrevChild();
                    }
                }
                else if (ActiveTerminalControl == cbxConfigure)
                {
                    if (key == Keys.Return || key == Keys.Space)
                    {
                        cbxConfigure.IsChecked = !cbxConfigure.IsChecked;
                    }
                    else if (key == Keys.Down)
                    {
                        NextChild();
                    }
                    else if (key == Keys.Up)
                    {
                        PrevChild();
                    }
                }
                else if (ActiveTerminalControl == cbxBGI)
                {
                    if (key == Keys.Return || key == Keys.Space)
                    {
                        cbxBGI.IsChecked = !cbxBGI.IsChecked;
                    }
                    else if (key == Keys.Down)
                    {
                        NextChild();
                    }
                    else if (key == Keys.Up)
                    {
                        PrevChild();
                    }
                }
                else if (ActiveTerminalControl == btnOK)
                {
                    // Only the strip text and the three checkbox states are written to Globals
                    // here; the other combo box texts stay on this form.
                    if (key == Keys.Return)
                    {
                        Globals.StripSize = cmbStrip.Text;
                        Globals.InitializeVD = cbxInitialize.IsChecked;
                        Globals.ConfigureVD = cbxConfigure.IsChecked;
                        Globals.BGIVD = cbxBGI.IsChecked;

                        (ParentForm as frmVDCreate).CloseVDAdvanced();
                    }
                    else if (key == Keys.Down)
                    {
                        NextChild();
                    }
                    else if (key == Keys.Up)
                    {
                        PrevChild();
                    }
                }
                else if (ActiveTerminalControl == btnCancel)
                {
                    // Closes without writing anything to Globals, so the earlier values stay in
                    // effect.
                    if (key == Keys.Return)
                    {
                        (ParentForm as frmVDCreate).CloseVDAdvanced();
                    }
                    else if (key == Keys.Down)
                    {
                        NextChild();
                    }
                    else if (key == Keys.Up)
                    {
                        PrevChild();
                    }
                }
            }
        }

        /// <summary>
        /// Moves focus forward with wraparound, recursing past disabled controls. For example,
        /// under RAID0 from cbxInitialize (index 6), index 7 (cbxConfigure) is disabled, so the
        /// recursion lands on cbxBGI (index 8).
        /// </summary>
        public void NextChild()
        {
            int index = TCUserControls.IndexOf(ActiveTerminalControl) + 1;
            index = (index == TCUserControls.Count) ? 0 : index;

            // Focus is cleared on the old control before the switch, so at most one control shows
            // focus.
            ActiveTerminalControl.HasFocus = false;
            ActiveTerminalControl = TCUserControls[index];

            if (!ActiveTerminalControl.IsEnabled)
            {
                NextChild();
                return;
            }

            ActiveTerminalControl.HasFocus = true;
        }

        /// <summary>
        /// Mirror of NextChild: index −1 wraps to Count − 1, and disabled controls are skipped by
        /// recursion.
        /// </summary>
        public void PrevChild()
        {
            int index = TCUserControls.IndexOf(ActiveTerminalControl) - 1;
            index = (index < 0) ? TCUserControls.Count - 1 : index;

            ActiveTerminalControl.HasFocus = false;
            ActiveTerminalControl = TCUserControls[index];

            if (!ActiveTerminalControl.IsEnabled)
            {
                PrevChild();
                return;
            }

            ActiveTerminalControl.HasFocus = true;
        }

        #endregion

        #region Popup Operations

        /// <summary>
        /// Open popups, newest on top; only the top one receives keys.
        /// </summary>
        public Stack<TCUserControl> PopupControls
        {
            get;
            set;
        }

        public bool HasActivePopup()
        {
            return PopupControls.Any();
        }

        public void AddPopup(TCUserControl popupControl)
        {
            // The popup is added to this form's Controls and brought to the front so it draws over
            // the form controls, then pushed so it takes the keys.
            Controls.Add(popupControl);
            popupControl.Invalidate();
            popupControl.BringToFront();
            PopupControls.Push(popupControl);
        }

        /// <summary>
        /// Pops whatever is on top, whatever the argument, so callers must pass the topmost popup
        /// for Controls and the stack to stay in step.
        /// </summary>
        public void RemovePopup(TCUserControl popupControl)
        {
            Controls.Remove(popupControl);
            PopupControls.Pop();
        }

        public void ClearAllPopup()
        {
            // Iterates over an array copy, because RemovePopup changes the stack during the loop.
            foreach (TCUserControl popup in PopupControls.ToArray())
            {
                RemovePopup(popup);
            }
        }

        /// <summary>
        /// A TCListView popup is driven here directly. Any other popup forwards the key to its
        /// first child, which must implement ITerminalControl, as the hosted frmMessageBox does.
        /// </summary>
        public void PerformOnPopupControl(Keys key)
        {
            TCUserControl popup = PopupControls.Peek();

            if (popup is TCListView)
            {
                TCListView tl = (TCListView)popup;

                if (key == Keys.Down)
                {
                    tl.NavigateDown();
                }
                else if (key == Keys.Up)
                {
                    tl.NavigateUp();
                }
                else if (key == Keys.Return)
                {
                    // Return closes the list and copies its Selected text into the combo box that
                    // opened it.
                    RemovePopup(popup);
                    tl.ParentControl.Text = tl.Selected;
                }
                else if (key == Keys.Space || key == Keys.Escape || key == Keys.Tab)
                {
                    // These keys close the list and leave the combo box text unchanged.
                    RemovePopup(popup);
                }
            }
            else if (popup != null)
            {
                Control ppp = popup.Controls[0];
                (ppp as ITerminalControl).PerformKey(key);
            }
        }

        #endregion

        #endregion
    }
}
