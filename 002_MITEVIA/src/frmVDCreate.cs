/*
 * Runs a keyboard-only dialog that builds a new virtual drive from the free entries in Drives,
 * meaning those with no DriveGroup and HotspareGroup -1. The level choices, the drive table and
 * the size units are held in in-memory XmlDocuments that the terminal controls render, and marking
 * a drive means setting attributes on its table row. PerformKey sends each key to the top popup if
 * one is open, and otherwise to the focused control in the ring that Load registers. Shown must
 * run ResetFields before ReloadForm, because ResetFields sets m_RAIDLevel, which the table
 * columns, span count, validation and sizing all read. Pressing OK ends in CreateVirtualDrive,
 * which gives every marked drive a new DriveGroup.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using System.Xml;

using TerminalControls;

namespace MITEVIA
{
    /// <summary>
    /// Implements its own focus ring (ITerminalControl) and popup stack (IPopupControl); the parent
    /// frmVD hosts it and is told to close it through CloseCreateVD.
    /// </summary>
    public class frmVDCreate : HostedForm, ITerminalControl, IPopupControl, IHardDrive
    {
        /// <summary>
        /// Drive table: a columns element whose attributes are the headers, with one rows child per
        /// free drive. Navigation and MarkDrive add selected, raid ("drive" or "span") and
        /// textColor attributes to rows, so this document is the only record of which drives are
        /// chosen.
        /// </summary>
        private XmlDocument m_DrivesXml;
        /// <summary>
        /// One choices element per level available for the current number of free drives; the first
        /// one is marked selected when the document is built.
        /// </summary>
        private XmlDocument m_RaidXml;
        /// <summary>
        /// KB, MB, GB and TB choices; the chosen text is the unit in which size text is read and
        /// written.
        /// </summary>
        private XmlDocument m_PrefixXml;
        /// <summary>
        /// Row carrying selected="true"; navigation moves that attribute and this reference
        /// together, so both always name the same row.
        /// </summary>
        private XmlElement m_SelectedDrive;
        /// <summary>
        /// Read once in ResetFields to fill cmbLevel's text.
        /// </summary>
        private XmlElement m_SelectedRaid;
        /// <summary>
        /// Read once in ResetFields to fill cmbSuffix's text.
        /// </summary>
        private XmlElement m_SelectedSuffix;
        /// <summary>
        /// Level parsed from cmbLevel's text; ParseDrives, ReloadForm, ValidateSelection,
        /// CalculateSize and CreateVirtualDrive all branch on it, so it must be set before
        /// ReloadForm runs.
        /// </summary>
        private RAIDLevel m_RAIDLevel;

        public frmVDCreate()
        {
            InitializeComponent();
        }
        /// <summary>
        /// Shared list. A drive counts as free only while DriveGroup is null and HotspareGroup is
        /// -1. CreateVirtualDrive sets DriveGroup on the chosen drives, so they drop out of the
        /// next table.
        /// </summary>
        public List<HardDrive> Drives { get; set; }
        /// <summary>
        /// The order of the Add calls is the Tab order used by NextChild and PrevChild. Focus
        /// starts on the last control, btnCancel, so the first forward step in ResetFields wraps to
        /// cmbLevel.
        /// </summary>
        private void frmVDCreate_Load(object sender, EventArgs e)
        {
            createPanel.Text = " Create New VD ";
            if (this.TCUserControls == null)
            {
                this.TCUserControls = new List<TCUserControl>();
            }
            this.TCUserControls.Add(cmbLevel);
            this.TCUserControls.Add(tvDrives);
            this.TCUserControls.Add(txtSize);
            this.TCUserControls.Add(cmbSuffix);
            this.TCUserControls.Add(txtName);
            this.TCUserControls.Add(btnVDAdvanced);
            this.TCUserControls.Add(btnOK);
            this.TCUserControls.Add(btnCancel);
            this.ActiveTerminalControl = this.TCUserControls.Last();

            if (this.PopupControls == null)
            {
                this.PopupControls = new Stack<TCUserControl>();
            }

        }
        /// <summary>
        /// ResetFields goes first because it sets m_RAIDLevel, which ReloadForm needs to build the
        /// columns and the span count.
        /// </summary>
        private void frmVDCreate_Shown(object sender, EventArgs e)
        {
            ResetFields();
            ReloadForm();
        }

        /// <summary>
        /// Counts the free drives in Drives and asks RAID.IsLevelAvailable about each RAIDLevel in
        /// enum order. Each accepted level yields a choices element whose text is the returned type
        /// with a leading space. The XML is written to a memory stream and loaded back, and then
        /// the first choice is marked selected.
        /// </summary>
        private XmlDocument CheckAvailable(List<HardDrive> drives)
        {
            XmlDocument raidXml = new XmlDocument();
            using (MemoryStream memoryStream = new MemoryStream())
            {
                XmlWriterSettings settings = new XmlWriterSettings() { Encoding = Encoding.UTF8, Indent = true, IndentChars = "\t" };
                using (XmlWriter writer = XmlWriter.Create(memoryStream, settings))
                {
                    writer.WriteStartDocument();
                    writer.WriteStartElement("root");
                    {
                        var freeDrives = Drives.Count(d => d.DriveGroup == null && d.HotspareGroup == -1);

                        string type = string.Empty;
                        foreach (RAIDLevel level in Enum.GetValues(typeof(RAIDLevel)))
                        {
                            if (RAID.IsLevelAvailable(level, freeDrives, out type))
                            {
                                writer.WriteStartElement("choices");
                                writer.WriteAttributeString("text", " " + type);
                                writer.WriteEndElement();
                            }
                        }
                    }
                    writer.WriteEndElement();
                    writer.WriteEndDocument();
                }
                // The writer is disposed at the end of its using block, which flushes it.
                // Rewinding to position 0 lets Load read from the start of the stream instead of
                // its end.
                memoryStream.Flush();
                memoryStream.Position = 0;
                raidXml.Load(memoryStream);
                ((XmlElement)raidXml.SelectSingleNode("//root//choices")).SetAttribute("selected", "true");
            }

            return raidXml;
        }
        /// <summary>
        /// Column attributes hold "header,number". MarkDrive and CreateVirtualDrive find columns by
        /// the header text before the comma, so ID, # and SPN must keep those texts. Rows reuse the
        /// same columnN names, so cells line up with their headers.
        /// </summary>
        private XmlDocument ParseDrives(List<HardDrive> drives)
        {
            XmlDocument driveXml = new XmlDocument();
            using (MemoryStream memoryStream = new MemoryStream())
            {
                XmlWriterSettings settings = new XmlWriterSettings() { Encoding = Encoding.UTF8, Indent = true, IndentChars = "\t" };
                string att = string.Empty;
                int iter = 0;
                using (XmlWriter writer = XmlWriter.Create(memoryStream, settings))
                {
                    writer.WriteStartDocument();
                    writer.WriteStartElement("columns");
                    {
                        iter = 0;
                        // iter++ names the attributes column0 to column5; the row loop resets iter
                        // so each row's cells get the same names.
                        writer.WriteAttributeString("column" + iter++, " ID,-11");
                        writer.WriteAttributeString("column" + iter++, "Type,-9");
                        writer.WriteAttributeString("column" + iter++, "Size   ,10");
                        // The SPN header is written only for RAID10 and the levels after it.
                        // For other levels it is empty, and MarkDrive's span branch relies on
                        // txtSpan reading "N/A" for them.
                        writer.WriteAttributeString("column" + iter++, (m_RAIDLevel >= RAIDLevel.RAID10 ? "SPN" : "") + ",-3");
                        writer.WriteAttributeString("column" + iter++, "#,-3");
                        writer.WriteAttributeString("column" + iter++, "Capable,-7");

                        foreach (var drive in drives)
                        {
                            // Drives already in a group or used as hot spares get no row.
                            if (drive.DriveGroup == null && drive.HotspareGroup == -1)
                            {
                                writer.WriteStartElement("rows");
                                {
                                    var slot = int.Parse(drive.SlotNumber);
                                    iter = 0;
                                    // The "[ ]" prefix is the check box that MarkDrive swaps with
                                    // "[X]"; for example, slot 3 gives "[ ]--:--:03".
                                    att = string.Format("[ ]--:--:{0:00}", slot);
                                    writer.WriteAttributeString("column" + iter++, att);
                                    att = drive.DriveType;
                                    writer.WriteAttributeString("column" + iter++, att);
                                    // DriveCapacity is parsed as a byte count and shown in
                                    // formatted form.
                                    att = StaticMethods.FormatBytes(ulong.Parse(drive.DriveCapacity), "{0:0.00} {1}");
                                    writer.WriteAttributeString("column" + iter++, att);
                                    // SPN and # cells start as "--", meaning not in a span and not
                                    // numbered; for non-span levels the SPN cell is empty.
                                    att = m_RAIDLevel >= RAIDLevel.RAID10 ? "--" : "";
                                    writer.WriteAttributeString("column" + iter++, att);
                                    att = "--";
                                    writer.WriteAttributeString("column" + iter++, att);
                                    att = "--";
                                    writer.WriteAttributeString("column" + iter++, att);
                                    att = slot.ToString();
                                    // The slot attribute ties a row back to its HardDrive in
                                    // CalculateSize, TestSize and CreateVirtualDrive.
                                    writer.WriteAttributeString("slot", att);

                                }
                                writer.WriteEndElement();
                            }
                        }

                    }
                    writer.WriteEndElement();
                    writer.WriteEndDocument();
                }
                memoryStream.Flush();
                memoryStream.Position = 0;
                driveXml.Load(memoryStream);

                // With no free drives there are no rows and nothing is marked, so ReloadForm's
                // lookup of the selected row yields null.
                if (driveXml.SelectSingleNode("//columns").HasChildNodes)
                {
                    ((XmlElement)driveXml.SelectSingleNode("//columns//rows")).SetAttribute("selected", "true");
                }
            }

            return driveXml;
        }
        /// <summary>
        /// Builds the fixed unit list; index 2, GB, is the default.
        /// </summary>
        private XmlDocument MakePrefixes(List<HardDrive> drives)
        {
            XmlDocument prefixXml = new XmlDocument();
            using (MemoryStream memoryStream = new MemoryStream())
            {
                XmlWriterSettings settings = new XmlWriterSettings() { Encoding = Encoding.UTF8, Indent = true, IndentChars = "\t" };
                using (XmlWriter writer = XmlWriter.Create(memoryStream, settings))
                {
                    writer.WriteStartDocument();
                    writer.WriteStartElement("root");
                    foreach (var prefix in new[] { "KB", "MB", "GB", "TB" })
                    {
                        writer.WriteStartElement("choices");
                        writer.WriteAttributeString("text", prefix);
                        writer.WriteEndElement();
                    }
                    writer.WriteEndElement();
                    writer.WriteEndDocument();
                }
                memoryStream.Flush();
                memoryStream.Position = 0;
                prefixXml.Load(memoryStream);
                ((XmlElement)prefixXml.SelectNodes("//root//choices")[2]).SetAttribute("selected", "true");
            }
            return prefixXml;
        }

        /// <summary>
        /// Pops whatever popup is on top, which is the advanced-settings popup when that was the
        /// last one opened.
        /// </summary>
        public void CloseVDAdvanced()
        {
            TCUserControl popup = this.PopupControls.Peek();
            this.RemovePopup(popup);
        }

        /// <summary>
        /// When no drive is free it returns at once and leaves every field as it was. Otherwise it
        /// rebuilds the level and unit lists, shows their default choices, and disables cmbLevel if
        /// only one level is offered.
        /// </summary>
        public void ResetFields()
        {
            var freeDrives = Drives.Count(d => d.DriveGroup == null && d.HotspareGroup == -1);
            if (freeDrives == 0)
            {
                return;
            }

            m_RaidXml = CheckAvailable(Drives);
            m_PrefixXml = MakePrefixes(Drives);

            m_SelectedRaid = (XmlElement)m_RaidXml.SelectSingleNode("//choices[@selected='true']");
            cmbLevel.Text = m_SelectedRaid.Attributes["text"].Value;
            cmbLevel.IsEnabled = m_RaidXml.SelectNodes("//root//choices").Count != 1;

            m_SelectedSuffix = (XmlElement)m_PrefixXml.SelectSingleNode("//choices[@selected='true']");
            cmbSuffix.Text = m_SelectedSuffix.Attributes["text"].Value;

            // Steps focus forward until it wraps to cmbLevel or lands on tvDrives. From btnCancel
            // one step reaches cmbLevel, or tvDrives when cmbLevel is disabled, because NextChild
            // skips it. Leaving txtSize on the way runs TestSize.
            while (this.ActiveTerminalControl != this.TCUserControls.First())
            {
                this.NextChild();
                if (this.ActiveTerminalControl == tvDrives)
                {
                    break;
                }
            }

            // The choice text, trimmed and with hyphens removed, must equal a RAIDLevel name, or
            // Enum.Parse throws.
            m_RAIDLevel = (RAIDLevel)Enum.Parse(typeof(RAIDLevel), cmbLevel.Text.Trim().Replace("-", ""));
            // Strip size goes back to its default on each reset; CreateVirtualDrive copies
            // Globals.StripSize into every new DriveGroup.
            Globals.StripSize = "256KB";
        }

        /// <summary>
        /// Rebuilds the table from Drives, so all marks vanish; it runs when the form is shown and
        /// whenever a different level is chosen.
        /// </summary>
        public void ReloadForm()
        {
            m_DrivesXml = ParseDrives(Drives);
            m_SelectedDrive = (XmlElement)m_DrivesXml.SelectSingleNode("//rows[@selected='true']");
            tvDrives.SetTableContents(m_DrivesXml);

            // txtSpan holds the drives per span. MarkDrive parses it, so "N/A" selects plain
            // numbering while "2" or "3" selects span grouping.
            switch (m_RAIDLevel)
            {
                case RAIDLevel.RAID0:
                case RAIDLevel.RAID1:
                case RAIDLevel.RAID5:
                case RAIDLevel.RAID6:
                    txtSpan.Text = "N/A";
                    txtSpan.Refresh();
                    break;
                case RAIDLevel.RAID10:
                    txtSpan.Text = "2";
                    txtSpan.Refresh();
                    break;
                case RAIDLevel.RAID50:
                case RAIDLevel.RAID60:
                    txtSpan.Text = "3";
                    txtSpan.Refresh();
                    break;
            }

            // Size, unit, Advanced and OK stay disabled until ValidateSelection accepts the new
            // selection.
            txtSize.Text = string.Empty;
            txtName.Text = string.Empty;
            txtSize.IsEnabled = false;
            cmbSuffix.IsEnabled = false;
            cmbSuffix.Visible = false;
            btnVDAdvanced.IsEnabled = false;
            btnOK.IsEnabled = false;

            tcTextArea2.Visible = Globals.DataProtection;
            tcComboBox2.Visible = Globals.DataProtection;

            // These flags start false for each new VD; with InitializeVD false, OK asks for
            // confirmation before creating the drive.
            Globals.InitializeVD = false;
            Globals.ConfigureVD = false;
            Globals.BGIVD = false;
        }

        #region ITerminalControl
        public List<TCUserControl> TCUserControls { get; set; }
        public TCUserControl ActiveTerminalControl
        {
            get;
            set;
        }
        /// <summary>
        /// An open popup takes every key first. Escape and Tab act the same for every control.
        /// Other keys go to the focused control's branch, where Up and Down mostly move focus.
        /// </summary>
        public void PerformKey(Keys key)
        {
            if (this.HasActivePopup())
            {
                this.PerformOnPopupControl(key);
                return;
            }

            // Resets first so the next opening starts from the default choices, then asks the
            // parent to close without creating anything.
            if (key == Keys.Escape)
            {
                this.ResetFields();
                (this.ParentForm as frmVD).CloseCreateVD(false);
                return;
            }
            if (key == Keys.Tab)
            {
                // Exact comparison: only Shift alone moves backward, and Shift held with another
                // modifier moves forward.
                if (Control.ModifierKeys == Keys.Shift)
                {
                    this.PrevChild();
                }
                else
                {
                    this.NextChild();
                }
                return;
            }

            if (this.ActiveTerminalControl == cmbLevel)
            {
                if (key == Keys.Return)
                {
                    // The list edits m_RaidXml; the choice is applied in PerformOnPopupControl on
                    // Return.
                    TCListView listView = new TCListView(cmbLevel, m_RaidXml);
                    this.AddPopup(listView);
                }
                else if (key == Keys.Down)
                {
                    this.NextChild();
                }
                else if (key == Keys.Up)
                {
                    this.PrevChild();
                }
            }
            else if (this.ActiveTerminalControl == tvDrives)
            {
                if (key == Keys.Up)
                {
                    this.NavigateUp();
                }
                else if (key == Keys.Down)
                {
                    this.NavigateDown();
                }
                else if (key == Keys.Return || key == Keys.Space)
                {
                    // Toggling a drive can make the count valid or invalid, so validation runs
                    // after every toggle.
                    this.MarkDrive();
                    this.ValidateSelection();
                }
            }
            else if (this.ActiveTerminalControl == cmbSuffix)
            {
                if (key == Keys.Return)
                {
                    TCListView fv = new TCListView(cmbSuffix, m_PrefixXml);
                    fv.BackgroundColorActive = Color.DarkBlue;
                    fv.BackgroundColorInactive = Color.MediumTurquoise;
                    // Moves the list up 28 pixels, one text row in this layout, where each block
                    // row is 28 pixels tall.
                    fv.Location = new Point() { X = fv.Location.X, Y = fv.Location.Y - 28 };
                    this.AddPopup(fv);
                }
                else if (key == Keys.Down)
                {
                    this.NextChild();
                }
                else if (key == Keys.Up)
                {
                    this.PrevChild();
                }
            }
            else if (this.ActiveTerminalControl == txtSize)
            {
                if (key == Keys.Up)
                {
                    this.PrevChild();
                }
                else if (key == Keys.Down)
                {
                    this.NextChild();
                }
                else if (key == Keys.Back)
                {
                    // Backspace drops the last character; on empty text, Substring(0, 0) keeps it
                    // empty.
                    var text = txtSize.Text;
                    var index = text.Length == 0 ? 0 : text.Length - 1;
                    txtSize.Text = text.Substring(0, index);
                    txtSize.Refresh();
                }
                else
                {
                    char c;
                    // ParseKey decides which keys count as size characters; a second '.' is
                    // ignored, so the text has at most one decimal point.
                    if (StaticMethods.ParseKey(key, out c))
                    {
                        if (c == '.' && txtSize.Text.IndexOf('.') != -1)
                        {
                            return;
                        }
                        txtSize.Text += c;
                        txtSize.Refresh();
                    }
                }
            }
            else if (this.ActiveTerminalControl == txtName)
            {
                if (key == Keys.Up)
                {
                    this.PrevChild();
                }
                else if (key == Keys.Down)
                {
                    this.NextChild();
                }
                else if (key == Keys.Back)
                {
                    var text = txtName.Text;
                    var index = text.Length == 0 ? 0 : text.Length - 1;
                    txtName.Text = text.Substring(0, index);
                    txtName.Refresh();
                }
                else
                {
                    char c;
                    if (StaticMethods.GetCharacter(key, out c))
                    {
                        // Letters are lowered, then raised when Caps Lock is on or Shift alone is
                        // held; Shift with '-' gives '_'. Names stop growing at 15 characters.
                        c = char.ToLower(c);
                        if (Control.IsKeyLocked(Keys.Capital) || Control.ModifierKeys == Keys.Shift)
                        {
                            c = char.ToUpper(c);
                        }
                        if (c == '-' && Control.ModifierKeys == Keys.Shift)
                        {
                            c = '_';
                        }
                        if (txtName.Text.Length != 15)
                        {
                            txtName.Text += c;
                            txtName.Refresh();
                        }
                    }
                }
            }
            else if (this.ActiveTerminalControl == btnVDAdvanced)
            {
                if (key == Keys.Return)
                {
                    // Hosts the advanced form inside a plain TCUserControl popup at (165, 56) with
                    // the current level. Later keys reach it through PerformOnPopupControl, which
                    // forwards them to the popup's first child.
                    frmVDAdvanced advanced = new frmVDAdvanced() { TopLevel = false, Parent = this, FormBorderStyle = FormBorderStyle.None, Level = m_RAIDLevel };
                    advanced.Show();

                    TCUserControl popup = new TCUserControl() { Size = advanced.Size, Location = new Point(165, 56) };
                    popup.Controls.Add(advanced);

                    this.AddPopup(popup);
                }
                else if (key == Keys.Down)
                {
                    this.NextChild();
                }
                else if (key == Keys.Up)
                {
                    this.PrevChild();
                }
            }
            else if (this.ActiveTerminalControl == btnOK)
            {
                if (key == Keys.Return)
                {
                    // With InitializeVD set, the drive is created at once; otherwise a
                    // confirmation box opens, and only its OK creates the drive.
                    if (Globals.InitializeVD)
                    {
                        this.CreateVirtualDrive();
                        this.ResetFields();
                        (this.ParentForm as frmVD).CloseCreateVD(true);
                    }
                    else
                    {
                        TCUserControl pnlMessageBox = new TCUserControl() { Location = new Point() { X = 150, Y = 84 } };
                        frmMessageBox frmMessageBox = new frmMessageBox() { TopLevel = false, Parent = this, FormBorderStyle = FormBorderStyle.None, Text = "It is recommended that all newly created logical drives be initialized unless you are attempting to recreate a previous configuration and recover data as initialization is a destructive process.\\nAre you sure you want to skip initialization?", BlockWidth = 60, BlockHeight = 16, ButtonOptions = MessageBoxButtons.OKCancel, NoEscape = true };
                        // Runs when the box is answered; the popup is removed after either answer,
                        // so the stack stays in step with the child controls.
                        frmMessageBox.MessageBoxResult += dialogResult =>
                        {
                            if (dialogResult == DialogResult.OK)
                            {
                                this.CreateVirtualDrive();
                                this.ResetFields();
                                (this.ParentForm as frmVD).CloseCreateVD(true);
                            }
                            RemovePopup(pnlMessageBox);
                        };
                        frmMessageBox.Show();
                        pnlMessageBox.Size = frmMessageBox.Size;
                        pnlMessageBox.Controls.Add(frmMessageBox);

                        this.AddPopup(pnlMessageBox);
                    }
                }
                else if (key == Keys.Down)
                {
                    this.NextChild();
                }
                else if (key == Keys.Up)
                {
                    this.PrevChild();
                }
            }
            else if (this.ActiveTerminalControl == btnCancel)
            {
                if (key == Keys.Return)
                {
                    this.ResetFields();
                    (this.ParentForm as frmVD).CloseCreateVD(false);
                }
                else if (key == Keys.Down)
                {
                    this.NextChild();
                }
                else if (key == Keys.Up)
                {
                    this.PrevChild();
                }
            }
        }
        /// <summary>
        /// Wraps from the last control to the first. TestSize runs before focus leaves txtSize, so
        /// a bad or out-of-range entry is corrected. Disabled controls are skipped by recursion,
        /// which ends because btnCancel is never disabled in this code.
        /// </summary>
        public void NextChild()
        {
            var index = TCUserControls.IndexOf(ActiveTerminalControl) + 1;
            index = index == TCUserControls.Count ? 0 : index;
            if (ActiveTerminalControl == txtSize)
            {
                this.TestSize();
            }
            ActiveTerminalControl.HasFocus = false;
            ActiveTerminalControl = TCUserControls[index];
            if (!ActiveTerminalControl.IsEnabled)
            {
                this.NextChild();
            }
            else
            {
                ActiveTerminalControl.HasFocus = true;
            }
        }
        /// <summary>
        /// Mirrors NextChild; from cmbLevel, index -1 wraps to btnCancel.
        /// </summary>
        public void PrevChild()
        {
            var index = TCUserControls.IndexOf(ActiveTerminalControl) - 1;
            index = index < 0 ? TCUserControls.Count - 1 : index;
            if (ActiveTerminalControl == txtSize)
            {
                this.TestSize();
            }
            ActiveTerminalControl.HasFocus = false;
            ActiveTerminalControl = TCUserControls[index];
            if (!ActiveTerminalControl.IsEnabled)
            {
                this.PrevChild();
            }
            else
            {
                ActiveTerminalControl.HasFocus = true;
            }
        }

        #endregion

        /// <summary>
        /// At the last row, Down leaves the table for the next control; otherwise the selected
        /// attribute moves to the next row and the table is redrawn.
        /// </summary>
        private void NavigateDown()
        {
            XmlNode next = m_SelectedDrive.NextSibling;
            if (next == null)
            {
                this.NextChild();
                return;
            }
            (next as XmlElement).SetAttribute("selected", "true");
            m_SelectedDrive.RemoveAttribute("selected");
            m_SelectedDrive = (XmlElement)next;
            tvDrives.SetTableContents(m_DrivesXml);
        }
        /// <summary>
        /// At the first row, Up leaves the table for the previous control.
        /// </summary>
        private void NavigateUp()
        {
            XmlNode previous = m_SelectedDrive.PreviousSibling;
            if (previous == null)
            {
                this.PrevChild();
                return;
            }
            (previous as XmlElement).SetAttribute("selected", "true");
            m_SelectedDrive.RemoveAttribute("selected");
            m_SelectedDrive = (XmlElement)previous;
            tvDrives.SetTableContents(m_DrivesXml);
        }

        /// <summary>
        /// Toggles the highlighted row. Levels without spans number marked drives 00, 01, 02 in
        /// marking order. Span levels group drives by the per-span count, closing a full span once
        /// the next one is started and reopening it when that next span is cleared.
        /// </summary>
        private void MarkDrive()
        {
            XmlAttribute raidAttribute = m_SelectedDrive.Attributes["raid"];
            // The query starts with //, so it covers every row in the document, not just rows
            // under the selected one.
            IEnumerable<XmlElement> rows = m_SelectedDrive.SelectNodes("//columns//rows").Cast<XmlElement>();
            int drivesPerSpan = 0;
            // Marked rows are raid="drive" while in the open span and raid="span" once their span
            // is closed.
            int driveCount = rows.Where(n => n.Attributes["raid"] != null).Count(n => n.Attributes["raid"].Value == "drive");
            int spanDriveCount = rows.Where(n => n.Attributes["raid"] != null).Count(n => n.Attributes["raid"].Value == "span");

            var columnAttributes = m_DrivesXml.SelectSingleNode("//columns").Attributes.Cast<XmlAttribute>();
            string idColumnName = columnAttributes.First(n => n.Value.Split(',')[0].Trim() == "ID").Name;
            string numberColumnName = columnAttributes.First(n => n.Value.Split(',')[0].Trim() == "#").Name;

            // "N/A" fails to parse, so non-span levels take this branch; span levels read 2 or 3
            // here.
            if (!int.TryParse(txtSpan.Text, out drivesPerSpan))
            {
                if (raidAttribute == null)
                {
                    m_SelectedDrive.SetAttribute("raid", "drive");
                    // Numbers follow the count already marked; for example, with 00 and 01 marked,
                    // the new drive gets 02.
                    m_SelectedDrive.SetAttribute(numberColumnName, string.Format("{0:00}", driveCount));
                    var id = m_SelectedDrive.GetAttribute(idColumnName);
                    id = id.Substring(id.IndexOf(']') + 1);
                    id = "[X]" + id;
                    m_SelectedDrive.SetAttribute(idColumnName, id);
                    if (m_SelectedDrive.NextSibling != null)
                    {
                        this.NavigateDown();
                    }
                }
                else
                {
                    // Unmarking closes the gap: with 00, 01 and 02 marked, unmarking 01 turns 02
                    // into 01.
                    int numberColumnValue = int.Parse(m_SelectedDrive.GetAttribute(numberColumnName));
                    m_SelectedDrive.RemoveAttribute("raid");
                    m_SelectedDrive.SetAttribute(numberColumnName, "--");
                    var id = m_SelectedDrive.GetAttribute(idColumnName);
                    id = id.Substring(id.IndexOf(']') + 1);
                    id = "[ ]" + id;
                    m_SelectedDrive.SetAttribute(idColumnName, id);

                    XmlNode[] laterDrives = m_DrivesXml.SelectNodes("//columns//rows").Cast<XmlNode>()
                        .Where(n => n.Attributes[numberColumnName].Value != "--" && int.Parse(n.Attributes[numberColumnName].Value) > numberColumnValue)
                        .ToArray();
                    foreach (XmlNode node in laterDrives)
                    {
                        numberColumnValue = int.Parse(node.Attributes[numberColumnName].Value);
                        node.Attributes[numberColumnName].Value = string.Format("{0:00}", numberColumnValue - 1);
                    }
                }
            }
            else
            {
                // Rows of a closed span are painted Black and ignore toggling until the span after
                // them is cleared.
                XmlAttribute textColor = m_SelectedDrive.Attributes["textColor"];
                if (textColor != null && textColor.Value == "Black")
                {
                    return;
                }

                string spanColumnName = columnAttributes.First(n => n.Value.Split(',')[0].Trim() == "SPN").Name;
                // Built before this toggle, so the drive being marked is not in it; maps each span
                // number to the rows already in that span.
                Dictionary<int, XmlElement[]> spans = rows
                    .Where(n => n.Attributes[spanColumnName].Value != "--")
                    .GroupBy(n => int.Parse(n.Attributes[spanColumnName].Value))
                    .ToDictionary(g => g.Key, g => g.ToArray());

                if (raidAttribute == null)
                {
                    // Example with 2 per span: the first two drives get span 00 with # 00 and 01.
                    // A third drive sees driveCount 2, so span is 1 and # is 00; driveCount then
                    // becomes 3.
                    int span = (driveCount + spanDriveCount) / drivesPerSpan;
                    m_SelectedDrive.SetAttribute("raid", "drive");
                    m_SelectedDrive.SetAttribute(spanColumnName, string.Format("{0:00}", span));
                    m_SelectedDrive.SetAttribute(numberColumnName, string.Format("{0:00}", driveCount % drivesPerSpan));
                    driveCount++;
                    var id = m_SelectedDrive.GetAttribute(idColumnName);
                    id = id.Substring(id.IndexOf(']') + 1);
                    id = "[X]" + id;
                    m_SelectedDrive.SetAttribute(idColumnName, id);

                    // span now names the previous span. In the example, span 0 holds two rows and
                    // 3 > 2, so both rows turn Black with raid="span", which closes that span.
                    span--;
                    if (driveCount > drivesPerSpan && spans[span].Length == drivesPerSpan)
                    {
                        foreach (XmlElement element in spans[span])
                        {
                            element.SetAttribute("textColor", "Black");
                            element.SetAttribute("raid", "span");
                        }
                    }
                    if (m_SelectedDrive.NextSibling != null)
                    {
                        this.NavigateDown();
                    }
                }
                else
                {
                    // Toggling any marked row clears its whole span, not just that drive.
                    int span = int.Parse(m_SelectedDrive.GetAttribute(spanColumnName));
                    foreach (XmlElement element in spans[span])
                    {
                        element.RemoveAttribute("raid");
                        element.SetAttribute(spanColumnName, "--");
                        element.SetAttribute(numberColumnName, "--");
                        var id = element.GetAttribute(idColumnName);
                        id = id.Substring(id.IndexOf(']') + 1);
                        id = "[ ]" + id;
                        element.SetAttribute(idColumnName, id);
                    }
                    // The previous span, if there is one, becomes editable again: its rows lose
                    // the Black colour and count as open drives.
                    span--;
                    if (span >= 0)
                    {
                        foreach (XmlElement element in spans[span])
                        {
                            element.RemoveAttribute("textColor");
                            element.SetAttribute("raid", "drive");
                        }
                    }
                }
            }
            tvDrives.SetTableContents(m_DrivesXml);
        }

        /// <summary>
        /// Counts marked rows of either raid value and checks the count against the level: RAID0
        /// needs one or more, RAID1 an even count, RAID5 and RAID6 three or more, RAID10 four or
        /// more and even, RAID50 and RAID60 six or more and a multiple of 3. For example, 7 drives
        /// fail RAID50 while 9 pass.
        /// </summary>
        private void ValidateSelection()
        {
            XmlElement[] selected = m_DrivesXml.SelectNodes("//columns//rows").Cast<XmlElement>()
                .Where(d => d.Attributes["raid"] != null)
                .ToArray();

            bool valid;
            if (m_RAIDLevel == RAIDLevel.RAID0)
            {
                valid = selected.Length > 0;
            }
            else if (m_RAIDLevel == RAIDLevel.RAID1)
            {
                valid = selected.Length > 0 && selected.Length % 2 == 0;
            }
            else if (m_RAIDLevel == RAIDLevel.RAID5 || m_RAIDLevel == RAIDLevel.RAID6)
            {
                valid = selected.Length >= 3;
            }
            else if (m_RAIDLevel == RAIDLevel.RAID10)
            {
                valid = selected.Length >= 4 && selected.Length % 2 == 0;
            }
            else if (m_RAIDLevel == RAIDLevel.RAID50 || m_RAIDLevel == RAIDLevel.RAID60)
            {
                valid = selected.Length >= 6 && selected.Length % 3 == 0;
            }
            else
            {
                // Any other level leaves the controls and text unchanged.
                return;
            }

            if (valid)
            {
                this.CalculateSize();
                cmbSuffix.Visible = cmbSuffix.IsEnabled = txtSize.IsEnabled = btnVDAdvanced.IsEnabled = btnOK.IsEnabled = true;
            }
            else
            {
                // A failed check clears both entry fields as well as disabling them.
                txtSize.Text = txtName.Text = "";
                cmbSuffix.Visible = cmbSuffix.IsEnabled = txtSize.IsEnabled = btnVDAdvanced.IsEnabled = btnOK.IsEnabled = false;
            }
        }

        /// <summary>
        /// Adds the byte capacities of the marked drives, found by slot, and keeps the share left
        /// after redundancy. Division runs before multiplication, so each drive's share is rounded
        /// down first: three RAID5 drives totalling 3000 give 3000 / 3 * 2 = 2000, and six RAID60
        /// drives give total / 6 * 2.
        /// </summary>
        private void CalculateSize()
        {
            ulong size = 0;
            XmlElement[] selected = m_DrivesXml.SelectNodes("//columns//rows").Cast<XmlElement>()
                .Where(d => d.Attributes["raid"] != null)
                .ToArray();
            foreach (XmlElement element in selected)
            {
                int slot = int.Parse(element.Attributes["slot"].Value);
                HardDrive drive = Drives.First(d => int.Parse(d.SlotNumber) == slot);
                size += ulong.Parse(drive.DriveCapacity);
            }

            switch (m_RAIDLevel)
            {
                case RAIDLevel.RAID0:
                    break;
                case RAIDLevel.RAID1:
                case RAIDLevel.RAID10:
                    size /= 2;
                    break;
                case RAIDLevel.RAID5:
                    size = size / (ulong)selected.Length * (ulong)(selected.Length - 1);
                    break;
                case RAIDLevel.RAID6:
                    size = size / (ulong)selected.Length * (ulong)(selected.Length - 2);
                    break;
                case RAIDLevel.RAID50:
                    // One drive in three is lost; for example, 6 drives totalling 6000 give 6000 /
                    // 6 * 4 = 4000.
                    size = size / (ulong)selected.Length * (ulong)(selected.Length - selected.Length / 3);
                    break;
                case RAIDLevel.RAID60:
                    size = size / (ulong)selected.Length * (ulong)(selected.Length - selected.Length / 3 * 2);
                    break;
                default:
                    txtSize.Refresh();
                    return;
            }
            // Shows the result in the chosen unit with three decimals, overwriting any typed size.
            txtSize.Text = StaticMethods.FormatBytesSuffix(size, cmbSuffix.Text, "{0:0.000}");
            txtSize.Refresh();
        }

        /// <summary>
        /// Checks the typed size when focus leaves txtSize. The ceiling is the raw sum of marked
        /// capacities in the chosen unit, not the redundancy-adjusted figure CalculateSize shows.
        /// Empty, unparsable, zero or larger entries are replaced by CalculateSize's value.
        /// </summary>
        private void TestSize()
        {
            ulong size = 0;
            XmlElement[] selected = m_DrivesXml.SelectNodes("//columns//rows").Cast<XmlElement>()
                .Where(d => d.Attributes["raid"] != null)
                .ToArray();
            foreach (XmlElement element in selected)
            {
                int slot = int.Parse(element.Attributes["slot"].Value);
                HardDrive drive = Drives.First(d => int.Parse(d.SlotNumber) == slot);
                size += ulong.Parse(drive.DriveCapacity);
            }

            double maximum = double.Parse(StaticMethods.FormatBytesSuffix(size, cmbSuffix.Text, "{0:0.000}"));
            double entered;
            if (txtSize.Text.Length == 0 || !double.TryParse(txtSize.Text, out entered) || entered == 0d || entered > maximum)
            {
                this.CalculateSize();
                return;
            }
            // The floor is 524288 bytes, which is 512 × 1024; smaller entries are replaced by that
            // amount shown in the current unit.
            if (StaticMethods.ConvertToBytes(entered, cmbSuffix.Text) < 524288ul)
            {
                txtSize.Text = StaticMethods.FormatBytesSuffix(524288ul, cmbSuffix.Text, "{0:0.000}");
            }
        }

        /// <summary>
        /// Writes the result into Drives: each marked drive gets its own DriveGroup object, and all
        /// of them share one Id, name, strip size and RAID configuration.
        /// </summary>
        private void CreateVirtualDrive()
        {
            string suffix = cmbSuffix.Text;
            List<int> driveSlots = m_DrivesXml.SelectNodes("//columns//rows").Cast<XmlElement>()
                .Where(d => d.Attributes["raid"] != null)
                .Select(d => int.Parse(d.Attributes["slot"].Value))
                .ToList();

            // Picks the lowest Id that no existing group uses; with groups 0, 1 and 3 it picks 2.
            int groupId = 0;
            Dictionary<int, List<HardDrive>> groups = Drives
                .Where(d => d.DriveGroup != null)
                .GroupBy(d => d.DriveGroup.Id)
                .ToDictionary(g => g.Key, g => g.ToList());
            while (groups.Keys.Contains(groupId))
            {
                groupId++;
            }

            List<HardDrive> selectedDrives = Drives.Where(d => driveSlots.Contains(int.Parse(d.SlotNumber))).ToList();

            IEnumerable<XmlAttribute> spanColumns = m_DrivesXml.SelectSingleNode("//columns").Attributes.Cast<XmlAttribute>()
                .Where(n => n.Value.Split(',')[0].Trim() == "SPN");
            // Null when the table has no SPN header, which puts every drive in span 0.
            string spanColumnName = spanColumns.Count() != 0 ? spanColumns.First().Name : null;

            // Aggregate without a seed needs at least one drive; OK is only enabled after
            // ValidateSelection accepts a non-empty selection.
            ulong size = selectedDrives.Select(d => ulong.Parse(d.DriveCapacity)).Aggregate((prev, next) => prev + next);
            ulong count = (ulong)selectedDrives.Count;
            if (m_RAIDLevel == RAIDLevel.RAID1)
            {
                // Subtracts half of the drives' share: 4 drives totalling 4000 give 4000 - 1000 *
                // 2 = 2000. RAID0 skips every branch and keeps the full sum.
                size -= size / count * (ulong)(selectedDrives.Count / 2);
            }
            else if (m_RAIDLevel == RAIDLevel.RAID5)
            {
                size = size / count * (ulong)(selectedDrives.Count - 1);
            }
            else if (m_RAIDLevel == RAIDLevel.RAID6)
            {
                size = size / count * (ulong)(selectedDrives.Count - 2);
            }
            else if (m_RAIDLevel == RAIDLevel.RAID10)
            {
                size -= size / count * (ulong)(selectedDrives.Count / 2);
            }
            else if (m_RAIDLevel == RAIDLevel.RAID50)
            {
                size -= size / count * (ulong)(selectedDrives.Count / 3);
            }
            else if (m_RAIDLevel == RAIDLevel.RAID60)
            {
                // Two drives in three are lost: 6 drives totalling 6000 give 6000 - 1000 * 4 =
                // 2000.
                size -= size / count * ((ulong)(selectedDrives.Count / 3) * 2);
            }

            // The leftover space is the usable size in the chosen unit minus the typed size,
            // floored at zero. It is stored as unusedBytes and taken off size, so size ends up as
            // what the typed value asks for.
            double unused = double.Parse(StaticMethods.FormatBytesSuffix(size, suffix, "{0:0.000}")) - double.Parse(txtSize.Text);
            unused = unused < 0d ? 0d : unused;
            ulong unusedBytes = StaticMethods.ConvertToBytes(unused, suffix);
            size -= unusedBytes;

            RAID configuration = new RAID(m_RAIDLevel, selectedDrives, null, unusedBytes, size);
            foreach (HardDrive drive in selectedDrives)
            {
                DriveGroup driveGroup = null;
                if (spanColumnName == null)
                {
                    driveGroup = new DriveGroup() { Id = groupId, Span = 0, Name = txtName.Text, Configuration = configuration, StripSize = Globals.StripSize };
                }
                else
                {
                    // int.Parse drops leading zeros, so the query matches the slot attribute,
                    // which ParseDrives wrote from the parsed slot number.
                    string query = string.Format("//rows[@slot='{0}']", int.Parse(drive.SlotNumber));
                    string span = m_DrivesXml.SelectSingleNode(query).Attributes[spanColumnName].Value;
                    driveGroup = new DriveGroup() { Id = groupId, Span = int.Parse(span), Name = txtName.Text, Configuration = configuration, StripSize = Globals.StripSize };
                }
                drive.DriveGroup = driveGroup;
            }
            // Publishes the new group's Id in Globals.
            Globals.DriveGroupId = groupId;
        }

        #region IPopupControl
        /// <summary>
        /// Open popups, newest on top; only the top one receives keys.
        /// </summary>
        public Stack<TCUserControl> PopupControls { get; set; }
        public bool HasActivePopup()
        {
            return this.PopupControls.Any();
        }
        /// <summary>
        /// Adds the popup as a child, shows it over the form and pushes it, so it becomes the key
        /// target.
        /// </summary>
        public void AddPopup(TCUserControl popupControl)
        {
            this.Controls.Add(popupControl);
            popupControl.Show();
            popupControl.BringToFront();
            this.PopupControls.Push(popupControl);
        }
        /// <summary>
        /// Pop removes the top entry whatever control is passed, so callers pass the topmost popup.
        /// </summary>
        public void RemovePopup(TCUserControl popupControl)
        {
            this.Controls.Remove(popupControl);
            this.PopupControls.Pop();
        }
        /// <summary>
        /// Iterates over a copy because each RemovePopup call pops the stack.
        /// </summary>
        public void ClearAllPopup()
        {
            foreach (TCUserControl popup in this.PopupControls.ToArray())
            {
                this.RemovePopup(popup);
            }
        }
        /// <summary>
        /// A list popup handles Up, Down and Return itself and closes on Space, Escape, Tab or
        /// Return. Return copies the choice into whichever combo has focus; a new level rebuilds
        /// the table and clears the marks, while the same level keeps them, and a unit change
        /// recomputes the size. Other popups pass the key to their first child, which must
        /// implement ITerminalControl.
        /// </summary>
        public void PerformOnPopupControl(Keys key)
        {
            TCUserControl popup = this.PopupControls.Peek();
            if (popup is TCListView)
            {
                TCListView listView = (TCListView)popup;
                if (key == Keys.Down)
                {
                    listView.NavigateDown();
                }
                else if (key == Keys.Up)
                {
                    listView.NavigateUp();
                }
                else if (key == Keys.Return)
                {
                    if (this.ActiveTerminalControl == cmbLevel)
                    {
                        cmbLevel.Text = listView.Selected;
                        cmbLevel.Refresh();
                        string levelName = cmbLevel.Text.Trim().Replace("-", "");
                        RAIDLevel level = (RAIDLevel)Enum.Parse(typeof(RAIDLevel), levelName);
                        if (level != m_RAIDLevel)
                        {
                            m_RAIDLevel = level;
                            this.ReloadForm();
                        }
                    }
                    else if (this.ActiveTerminalControl == cmbSuffix)
                    {
                        cmbSuffix.Text = listView.Selected;
                        cmbSuffix.Refresh();
                        this.CalculateSize();
                    }
                }
                if (key == Keys.Space || key == Keys.Escape || key == Keys.Tab || key == Keys.Return)
                {
                    this.RemovePopup(popup);
                }
            }
            else if (popup != null)
            {
                Control child = popup.Controls[0];
                (child as ITerminalControl).PerformKey(key);
            }
        }
        #endregion

        /// <summary>
        /// Designer container, disposed along with the form.
        /// </summary>
        private IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Designer layout. Each block is 15 × 28 pixels, so BlockWidth 78 and BlockHeight 22 give
        /// the 1170 × 616 panel. IsEnabled starts true only on cmbLevel, tvDrives, txtName and
        /// btnCancel, the controls focus can reach before a selection is valid. The Load and Shown
        /// handlers are attached at the end.
        /// </summary>
        private void InitializeComponent()
        {
            this.createPanel = new TerminalControls.TCPanel();
            this.cmbLevel = new TerminalControls.TCComboBox();
            this.tcComboBox2 = new TerminalControls.TCComboBox();
            this.tcLabel5 = new TerminalControls.TCLabel();
            this.txtSpan = new TerminalControls.TCLabel();
            this.tcPanel1 = new TerminalControls.TCPanel();
            this.tcPanel2 = new TerminalControls.TCPanel();
            this.tcLabel7 = new TerminalControls.TCLabel();
            this.tcLabel8 = new TerminalControls.TCLabel();
            this.btnCancel = new TerminalControls.TCButton();
            this.btnOK = new TerminalControls.TCButton();
            this.btnVDAdvanced = new TerminalControls.TCButton();
            this.cmbSuffix = new TerminalControls.TCComboBox();
            this.tcLabel9 = new TerminalControls.TCLabel();
            this.tcLabel10 = new TerminalControls.TCLabel();
            this.txtSize = new TerminalControls.TCTextBox();
            this.txtName = new TerminalControls.TCTextBox();
            this.tvDrives = new TerminalControls.TCTableView();
            this.tcTextArea1 = new TerminalControls.TCTextArea();
            this.tcTextArea2 = new TerminalControls.TCTextArea();
            this.SuspendLayout();
            // 
            // createPanel
            // 
            this.createPanel.AnchoredControl = null;
            this.createPanel.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.createPanel.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.createPanel.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.createPanel.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.createPanel.BlockHeight = 22;
            this.createPanel.BlockWidth = 78;
            this.createPanel.DrawingType = TerminalControls.TCPanel.BoxDrawingType.Double;
            this.createPanel.Enabled = false;
            this.createPanel.Font = new System.Drawing.Font("Classic Console", 28F);
            this.createPanel.HasFocus = false;
            this.createPanel.IsEnabled = false;
            this.createPanel.Location = new System.Drawing.Point(0, 0);
            this.createPanel.Margin = new System.Windows.Forms.Padding(0);
            this.createPanel.Name = "createPanel";
            this.createPanel.Size = new System.Drawing.Size(1170, 616);
            this.createPanel.SplitIndex = 0;
            this.createPanel.TabIndex = 0;
            this.createPanel.TabStop = false;
            this.createPanel.Text = "createPanel";
            this.createPanel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.createPanel.TextColor = System.Drawing.Color.Yellow;
            this.createPanel.TextColorAlternate = System.Drawing.Color.MediumTurquoise;
            // 
            // cmbLevel
            // 
            this.cmbLevel.AnchoredControl = null;
            this.cmbLevel.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbLevel.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbLevel.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.cmbLevel.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.cmbLevel.BlockHeight = 3;
            this.cmbLevel.BlockWidth = 11;
            this.cmbLevel.Enabled = false;
            this.cmbLevel.Font = new System.Drawing.Font("Classic Console", 28F);
            this.cmbLevel.HasFocus = false;
            this.cmbLevel.IsEnabled = true;
            this.cmbLevel.Location = new System.Drawing.Point(120, 28);
            this.cmbLevel.Margin = new System.Windows.Forms.Padding(0);
            this.cmbLevel.Name = "cmbLevel";
            this.cmbLevel.Size = new System.Drawing.Size(165, 84);
            this.cmbLevel.TabIndex = 3;
            this.cmbLevel.TabStop = false;
            this.cmbLevel.Text = "cmbLevel";
            this.cmbLevel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbLevel.TextColor = System.Drawing.Color.White;
            this.cmbLevel.TextColorAlternate = System.Drawing.Color.White;
            // 
            // tcComboBox2
            // 
            this.tcComboBox2.AnchoredControl = null;
            this.tcComboBox2.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcComboBox2.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcComboBox2.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcComboBox2.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcComboBox2.BlockHeight = 3;
            this.tcComboBox2.BlockWidth = 10;
            this.tcComboBox2.Enabled = false;
            this.tcComboBox2.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcComboBox2.HasFocus = false;
            this.tcComboBox2.IsEnabled = false;
            this.tcComboBox2.Location = new System.Drawing.Point(465, 28);
            this.tcComboBox2.Margin = new System.Windows.Forms.Padding(0);
            this.tcComboBox2.Name = "tcComboBox2";
            this.tcComboBox2.Size = new System.Drawing.Size(150, 84);
            this.tcComboBox2.TabIndex = 6;
            this.tcComboBox2.TabStop = false;
            this.tcComboBox2.Text = "Disable";
            this.tcComboBox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcComboBox2.TextColor = System.Drawing.Color.DimGray;
            this.tcComboBox2.TextColorAlternate = System.Drawing.Color.DarkGray;
            // 
            // tcLabel5
            // 
            this.tcLabel5.AnchoredControl = null;
            this.tcLabel5.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel5.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel5.BackgroundColorActive = System.Drawing.Color.MediumTurquoise;
            this.tcLabel5.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel5.BlockHeight = 1;
            this.tcLabel5.BlockWidth = 13;
            this.tcLabel5.Enabled = false;
            this.tcLabel5.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel5.HasFocus = false;
            this.tcLabel5.IsEnabled = false;
            this.tcLabel5.Location = new System.Drawing.Point(45, 112);
            this.tcLabel5.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel5.Name = "tcLabel5";
            this.tcLabel5.Size = new System.Drawing.Size(195, 28);
            this.tcLabel5.TabIndex = 7;
            this.tcLabel5.TabStop = false;
            this.tcLabel5.Text = "PD per span :";
            this.tcLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel5.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel5.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // txtSpan
            // 
            this.txtSpan.AnchoredControl = null;
            this.txtSpan.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.txtSpan.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.txtSpan.BackgroundColorActive = System.Drawing.Color.MediumTurquoise;
            this.txtSpan.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.txtSpan.BlockHeight = 1;
            this.txtSpan.BlockWidth = 3;
            this.txtSpan.Enabled = false;
            this.txtSpan.Font = new System.Drawing.Font("Classic Console", 28F);
            this.txtSpan.HasFocus = false;
            this.txtSpan.IsEnabled = false;
            this.txtSpan.Location = new System.Drawing.Point(255, 112);
            this.txtSpan.Margin = new System.Windows.Forms.Padding(0);
            this.txtSpan.Name = "txtSpan";
            this.txtSpan.Size = new System.Drawing.Size(45, 28);
            this.txtSpan.TabIndex = 8;
            this.txtSpan.TabStop = false;
            this.txtSpan.Text = "N/A";
            this.txtSpan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.txtSpan.TextColor = System.Drawing.Color.White;
            this.txtSpan.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcPanel1
            // 
            this.tcPanel1.AnchoredControl = null;
            this.tcPanel1.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel1.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel1.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcPanel1.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcPanel1.BlockHeight = 11;
            this.tcPanel1.BlockWidth = 74;
            this.tcPanel1.DrawingType = TerminalControls.TCPanel.BoxDrawingType.Single;
            this.tcPanel1.Enabled = false;
            this.tcPanel1.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcPanel1.HasFocus = false;
            this.tcPanel1.IsEnabled = false;
            this.tcPanel1.Location = new System.Drawing.Point(30, 140);
            this.tcPanel1.Margin = new System.Windows.Forms.Padding(0);
            this.tcPanel1.Name = "tcPanel1";
            this.tcPanel1.Size = new System.Drawing.Size(1110, 308);
            this.tcPanel1.SplitIndex = 0;
            this.tcPanel1.TabIndex = 9;
            this.tcPanel1.TabStop = false;
            this.tcPanel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel1.TextColor = System.Drawing.Color.DarkBlue;
            this.tcPanel1.TextColorAlternate = System.Drawing.Color.MediumTurquoise;
            // 
            // tcPanel2
            // 
            this.tcPanel2.AnchoredControl = null;
            this.tcPanel2.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel2.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel2.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tcPanel2.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcPanel2.BlockHeight = 5;
            this.tcPanel2.BlockWidth = 33;
            this.tcPanel2.DrawingType = TerminalControls.TCPanel.BoxDrawingType.Single;
            this.tcPanel2.Enabled = false;
            this.tcPanel2.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcPanel2.HasFocus = false;
            this.tcPanel2.IsEnabled = false;
            this.tcPanel2.Location = new System.Drawing.Point(30, 448);
            this.tcPanel2.Margin = new System.Windows.Forms.Padding(0);
            this.tcPanel2.Name = "tcPanel2";
            this.tcPanel2.Size = new System.Drawing.Size(495, 140);
            this.tcPanel2.SplitIndex = 0;
            this.tcPanel2.TabIndex = 10;
            this.tcPanel2.TabStop = false;
            this.tcPanel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcPanel2.TextColor = System.Drawing.Color.DarkBlue;
            this.tcPanel2.TextColorAlternate = System.Drawing.Color.MediumTurquoise;
            // 
            // tcLabel7
            // 
            this.tcLabel7.AnchoredControl = null;
            this.tcLabel7.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel7.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel7.BackgroundColorActive = System.Drawing.Color.MediumTurquoise;
            this.tcLabel7.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel7.BlockHeight = 1;
            this.tcLabel7.BlockWidth = 5;
            this.tcLabel7.Enabled = false;
            this.tcLabel7.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel7.HasFocus = false;
            this.tcLabel7.IsEnabled = false;
            this.tcLabel7.Location = new System.Drawing.Point(45, 476);
            this.tcLabel7.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel7.Name = "tcLabel7";
            this.tcLabel7.Size = new System.Drawing.Size(75, 28);
            this.tcLabel7.TabIndex = 11;
            this.tcLabel7.TabStop = false;
            this.tcLabel7.Text = "Size:";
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
            this.tcLabel8.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel8.BlockHeight = 1;
            this.tcLabel8.BlockWidth = 5;
            this.tcLabel8.Enabled = false;
            this.tcLabel8.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel8.HasFocus = false;
            this.tcLabel8.IsEnabled = false;
            this.tcLabel8.Location = new System.Drawing.Point(45, 532);
            this.tcLabel8.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel8.Name = "tcLabel8";
            this.tcLabel8.Size = new System.Drawing.Size(75, 28);
            this.tcLabel8.TabIndex = 12;
            this.tcLabel8.TabStop = false;
            this.tcLabel8.Text = "Name:";
            this.tcLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel8.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel8.TextColorAlternate = System.Drawing.Color.Black;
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
            this.btnCancel.Location = new System.Drawing.Point(960, 476);
            this.btnCancel.Margin = new System.Windows.Forms.Padding(0);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new System.Drawing.Size(180, 84);
            this.btnCancel.TabIndex = 13;
            this.btnCancel.TabStop = false;
            this.btnCancel.Text = "CANCEL";
            this.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnCancel.TextColor = System.Drawing.Color.White;
            this.btnCancel.TextColorAlternate = System.Drawing.Color.White;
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
            this.btnOK.IsEnabled = false;
            this.btnOK.Location = new System.Drawing.Point(765, 476);
            this.btnOK.Margin = new System.Windows.Forms.Padding(0);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new System.Drawing.Size(180, 84);
            this.btnOK.TabIndex = 14;
            this.btnOK.TabStop = false;
            this.btnOK.Text = "OK";
            this.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnOK.TextColor = System.Drawing.Color.White;
            this.btnOK.TextColorAlternate = System.Drawing.Color.White;
            // 
            // btnVDAdvanced
            // 
            this.btnVDAdvanced.AnchoredControl = null;
            this.btnVDAdvanced.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnVDAdvanced.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnVDAdvanced.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.btnVDAdvanced.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.btnVDAdvanced.BlockHeight = 3;
            this.btnVDAdvanced.BlockWidth = 12;
            this.btnVDAdvanced.Enabled = false;
            this.btnVDAdvanced.Font = new System.Drawing.Font("Classic Console", 28F);
            this.btnVDAdvanced.HasFocus = false;
            this.btnVDAdvanced.IsEnabled = false;
            this.btnVDAdvanced.Location = new System.Drawing.Point(570, 476);
            this.btnVDAdvanced.Margin = new System.Windows.Forms.Padding(0);
            this.btnVDAdvanced.Name = "btnVDAdvanced";
            this.btnVDAdvanced.Size = new System.Drawing.Size(180, 84);
            this.btnVDAdvanced.TabIndex = 15;
            this.btnVDAdvanced.TabStop = false;
            this.btnVDAdvanced.Text = "Advanced";
            this.btnVDAdvanced.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnVDAdvanced.TextColor = System.Drawing.Color.White;
            this.btnVDAdvanced.TextColorAlternate = System.Drawing.Color.White;
            // 
            // cmbSuffix
            // 
            this.cmbSuffix.AnchoredControl = null;
            this.cmbSuffix.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbSuffix.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbSuffix.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.cmbSuffix.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.cmbSuffix.BlockHeight = 3;
            this.cmbSuffix.BlockWidth = 4;
            this.cmbSuffix.Enabled = false;
            this.cmbSuffix.Font = new System.Drawing.Font("Classic Console", 28F);
            this.cmbSuffix.HasFocus = false;
            this.cmbSuffix.IsEnabled = false;
            this.cmbSuffix.Location = new System.Drawing.Point(435, 476);
            this.cmbSuffix.Margin = new System.Windows.Forms.Padding(0);
            this.cmbSuffix.Name = "cmbSuffix";
            this.cmbSuffix.Size = new System.Drawing.Size(60, 84);
            this.cmbSuffix.TabIndex = 16;
            this.cmbSuffix.TabStop = false;
            this.cmbSuffix.Text = "cmbPrefix";
            this.cmbSuffix.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.cmbSuffix.TextColor = System.Drawing.Color.White;
            this.cmbSuffix.TextColorAlternate = System.Drawing.Color.White;
            // 
            // tcLabel9
            // 
            this.tcLabel9.AnchoredControl = null;
            this.tcLabel9.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel9.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel9.BackgroundColorActive = System.Drawing.Color.MediumTurquoise;
            this.tcLabel9.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel9.BlockHeight = 1;
            this.tcLabel9.BlockWidth = 8;
            this.tcLabel9.Enabled = false;
            this.tcLabel9.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel9.HasFocus = false;
            this.tcLabel9.IsEnabled = false;
            this.tcLabel9.Location = new System.Drawing.Point(60, 140);
            this.tcLabel9.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel9.Name = "tcLabel9";
            this.tcLabel9.Size = new System.Drawing.Size(120, 28);
            this.tcLabel9.TabIndex = 17;
            this.tcLabel9.TabStop = false;
            this.tcLabel9.Text = " Drives ";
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
            this.tcLabel10.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcLabel10.BlockHeight = 1;
            this.tcLabel10.BlockWidth = 16;
            this.tcLabel10.Enabled = false;
            this.tcLabel10.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcLabel10.HasFocus = false;
            this.tcLabel10.IsEnabled = false;
            this.tcLabel10.Location = new System.Drawing.Point(60, 448);
            this.tcLabel10.Margin = new System.Windows.Forms.Padding(0);
            this.tcLabel10.Name = "tcLabel10";
            this.tcLabel10.Size = new System.Drawing.Size(240, 28);
            this.tcLabel10.TabIndex = 18;
            this.tcLabel10.TabStop = false;
            this.tcLabel10.Text = " Basic Settings ";
            this.tcLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcLabel10.TextColor = System.Drawing.Color.DarkBlue;
            this.tcLabel10.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // txtSize
            // 
            this.txtSize.AnchoredControl = null;
            this.txtSize.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.txtSize.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.txtSize.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.txtSize.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.txtSize.BlockHeight = 1;
            this.txtSize.BlockWidth = 16;
            this.txtSize.Enabled = false;
            this.txtSize.Font = new System.Drawing.Font("Classic Console", 28F);
            this.txtSize.HasFocus = false;
            this.txtSize.IsEnabled = false;
            this.txtSize.Location = new System.Drawing.Point(180, 476);
            this.txtSize.Margin = new System.Windows.Forms.Padding(0);
            this.txtSize.Name = "txtSize";
            this.txtSize.Size = new System.Drawing.Size(240, 28);
            this.txtSize.TabIndex = 19;
            this.txtSize.TabStop = false;
            this.txtSize.Text = "txtSize";
            this.txtSize.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.txtSize.TextColor = System.Drawing.Color.White;
            this.txtSize.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // txtName
            // 
            this.txtName.AnchoredControl = null;
            this.txtName.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.txtName.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.txtName.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.txtName.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.txtName.BlockHeight = 1;
            this.txtName.BlockWidth = 16;
            this.txtName.Enabled = false;
            this.txtName.Font = new System.Drawing.Font("Classic Console", 28F);
            this.txtName.HasFocus = false;
            this.txtName.IsEnabled = true;
            this.txtName.Location = new System.Drawing.Point(180, 532);
            this.txtName.Margin = new System.Windows.Forms.Padding(0);
            this.txtName.Name = "txtName";
            this.txtName.Size = new System.Drawing.Size(240, 28);
            this.txtName.TabIndex = 20;
            this.txtName.TabStop = false;
            this.txtName.Text = "txtName";
            this.txtName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.txtName.TextColor = System.Drawing.Color.White;
            this.txtName.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tvDrives
            // 
            this.tvDrives.AnchoredControl = null;
            this.tvDrives.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tvDrives.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tvDrives.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.tvDrives.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tvDrives.BlockHeight = 9;
            this.tvDrives.BlockWidth = 48;
            this.tvDrives.Enabled = false;
            this.tvDrives.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tvDrives.HasFocus = false;
            this.tvDrives.IsEnabled = true;
            this.tvDrives.Location = new System.Drawing.Point(45, 168);
            this.tvDrives.Margin = new System.Windows.Forms.Padding(0);
            this.tvDrives.Name = "tvDrives";
            this.tvDrives.Size = new System.Drawing.Size(720, 252);
            this.tvDrives.TabIndex = 21;
            this.tvDrives.TabStop = false;
            this.tvDrives.Text = "tvDrives";
            this.tvDrives.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tvDrives.TextColor = System.Drawing.Color.White;
            this.tvDrives.TextColorAlternate = System.Drawing.Color.DarkBlue;
            // 
            // tcTextArea1
            // 
            this.tcTextArea1.AnchoredControl = null;
            this.tcTextArea1.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextArea1.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextArea1.BackgroundColorActive = System.Drawing.Color.Empty;
            this.tcTextArea1.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcTextArea1.BlockHeight = 2;
            this.tcTextArea1.BlockWidth = 6;
            this.tcTextArea1.Enabled = false;
            this.tcTextArea1.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcTextArea1.HasFocus = false;
            this.tcTextArea1.IsEnabled = false;
            this.tcTextArea1.Location = new System.Drawing.Point(30, 56);
            this.tcTextArea1.Margin = new System.Windows.Forms.Padding(0);
            this.tcTextArea1.Name = "tcTextArea1";
            this.tcTextArea1.Size = new System.Drawing.Size(90, 56);
            this.tcTextArea1.TabIndex = 22;
            this.tcTextArea1.TabStop = false;
            this.tcTextArea1.Text = "RAID Level:";
            this.tcTextArea1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextArea1.TextColor = System.Drawing.Color.DarkBlue;
            this.tcTextArea1.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // tcTextArea2
            // 
            this.tcTextArea2.AnchoredControl = null;
            this.tcTextArea2.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextArea2.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextArea2.BackgroundColorActive = System.Drawing.Color.Empty;
            this.tcTextArea2.BackgroundColorInactive = System.Drawing.Color.LightGray;
            this.tcTextArea2.BlockHeight = 2;
            this.tcTextArea2.BlockWidth = 11;
            this.tcTextArea2.Enabled = false;
            this.tcTextArea2.Font = new System.Drawing.Font("Classic Console", 28F);
            this.tcTextArea2.HasFocus = false;
            this.tcTextArea2.IsEnabled = false;
            this.tcTextArea2.Location = new System.Drawing.Point(300, 56);
            this.tcTextArea2.Margin = new System.Windows.Forms.Padding(0);
            this.tcTextArea2.Name = "tcTextArea2";
            this.tcTextArea2.Size = new System.Drawing.Size(165, 56);
            this.tcTextArea2.TabIndex = 23;
            this.tcTextArea2.TabStop = false;
            this.tcTextArea2.Text = "Data Protection:";
            this.tcTextArea2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.tcTextArea2.TextColor = System.Drawing.Color.DarkBlue;
            this.tcTextArea2.TextColorAlternate = System.Drawing.Color.Black;
            // 
            // frmVDCreate
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1170, 616);
            this.Controls.Add(this.tcTextArea2);
            this.Controls.Add(this.tcTextArea1);
            this.Controls.Add(this.tvDrives);
            this.Controls.Add(this.txtName);
            this.Controls.Add(this.txtSize);
            this.Controls.Add(this.tcLabel10);
            this.Controls.Add(this.tcLabel9);
            this.Controls.Add(this.cmbSuffix);
            this.Controls.Add(this.btnVDAdvanced);
            this.Controls.Add(this.btnOK);
            this.Controls.Add(this.btnCancel);
            this.Controls.Add(this.tcLabel8);
            this.Controls.Add(this.tcLabel7);
            this.Controls.Add(this.tcPanel2);
            this.Controls.Add(this.tcPanel1);
            this.Controls.Add(this.txtSpan);
            this.Controls.Add(this.tcLabel5);
            this.Controls.Add(this.tcComboBox2);
            this.Controls.Add(this.cmbLevel);
            this.Controls.Add(this.createPanel);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "frmVDCreate";
            this.Text = "frmVDCreate";
            this.Load += new System.EventHandler(this.frmVDCreate_Load);
            this.Shown += new System.EventHandler(this.frmVDCreate_Shown);
            this.ResumeLayout(false);
        }

        private TerminalControls.TCPanel createPanel;
        private TerminalControls.TCComboBox cmbLevel;
        /// <summary>
        /// Shown only when Globals.DataProtection is set; it is not in the focus ring, so it is
        /// never focused.
        /// </summary>
        private TerminalControls.TCComboBox tcComboBox2;
        private TerminalControls.TCLabel tcLabel5;
        /// <summary>
        /// A label, not a text box; its text is the drives-per-span value that MarkDrive parses.
        /// </summary>
        private TerminalControls.TCLabel txtSpan;
        private TerminalControls.TCPanel tcPanel1;
        private TerminalControls.TCPanel tcPanel2;
        private TerminalControls.TCLabel tcLabel7;
        private TerminalControls.TCLabel tcLabel8;
        private TerminalControls.TCButton btnCancel;
        private TerminalControls.TCButton btnOK;
        private TerminalControls.TCButton btnVDAdvanced;
        private TerminalControls.TCComboBox cmbSuffix;
        private TerminalControls.TCLabel tcLabel9;
        private TerminalControls.TCLabel tcLabel10;
        private TerminalControls.TCTextBox txtSize;
        private TerminalControls.TCTextBox txtName;
        private TerminalControls.TCTableView tvDrives;
        private TerminalControls.TCTextArea tcTextArea1;
        private TerminalControls.TCTextArea tcTextArea2;
    }
}
