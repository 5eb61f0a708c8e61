/*
 * Shows a terminal-style dialog for picking dedicated hot spare drives for one drive group, whose
 * id is carried as an integer string in the form's Text. On load, ParseDrives turns the Drives
 * list into an XML table model kept in m_DrivesXml and handed to tvHotSpare, and each later change
 * edits that document and re-renders it. Key presses reach PerformKey, which moves focus between
 * the registered controls with NextChild and PrevChild, or acts on the focused one. A drive's mark
 * lives only in its row's "[X]" or "[ ]" prefix until MakeHotSpare reads the marks back into the
 * drives and closes the dialog through the parent frmVD.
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
    public partial class frmHotSpare : HostedForm, ITerminalControl, IHardDrive
    {
        /// <summary>
        /// Table model shared with tvHotSpare: a root "columns" element whose attributes name the
        /// columns, plus one "rows" child per drive with a hidden "slot" attribute.
        /// </summary>
        private XmlDocument m_DrivesXml;
        /// <summary>
        /// The row holding selected='true', or null when the table has no rows; NavigateDown and
        /// NavigateUp move the attribute, and PerformKey re-reads this field afterwards.
        /// </summary>
        private XmlElement m_SelectedElement;

        public frmHotSpare()
        {
            InitializeComponent();
        }

        // Event Handlers
        private void frmHotSpare_Load(object sender, EventArgs e)
        {
            // Text holds the drive group id, and ParseDrives and MakeHotSpare both parse it as an
            // integer.
            pnlHotSpare.Text = string.Format(" Dedicated Hotspare for Drive Group {0} ", this.Text);

            if (this.TCUserControls == null)
                this.TCUserControls = new List<TCUserControl>();

            // This order sets the Tab cycle, and NextChild and PrevChild walk it with wraparound.
            this.TCUserControls.Add(this.tvHotSpare);
            this.TCUserControls.Add(this.tcLabel1);
            this.TCUserControls.Add(this.btnOK);
            this.TCUserControls.Add(this.btnCancel);

            // Starting on the last control makes the NextChild call in the Shown handler wrap
            // around to index 0, so the table gets focus first when it is enabled.
            this.ActiveTerminalControl = this.TCUserControls.Last();

            // ParseDrives marks the first row selected when there is one, so this query finds
            // either that row or null.
            m_DrivesXml = ParseDrives(this.Drives);
            m_SelectedElement = m_DrivesXml.SelectSingleNode("//rows[@selected='true']") as XmlElement;
            this.tvHotSpare.SetTableContents(m_DrivesXml);

            // Unavailable Disks
            if (m_SelectedElement == null)
            {
                // With no rows, the table and OK are skipped by focus moves, leaving the label and
                // Cancel enabled, so NextChild always finds an enabled control.
                this.tvHotSpare.IsEnabled = false;
                this.btnOK.IsEnabled = false;
                this.btnOK.TextColor = Color.Black;
            }
            else
            {
                // With rows present, the label is hidden and left out of focus moves, so the cycle
                // is table, OK, Cancel.
                this.tcLabel1.Visible = false;
                this.tcLabel1.IsEnabled = false;
            }
        }

        void frmHotSpare_Shown(object sender, EventArgs e)
        {
            // Focus is given only after the form is shown, moving from btnCancel to the first
            // enabled control.
            this.NextChild();
        }

        public void ReloadForm()
        {
            
        }

        // Parse Drives
        private XmlDocument ParseDrives(List<HardDrive> drives)
        {
            // The rows are written to a memory stream and then loaded, so the table view and the
            // key handlers work on an XmlDocument they can query and edit in place.
            XmlDocument retVal = new XmlDocument();
            
            using (MemoryStream outputStream = new MemoryStream())
            {
                XmlWriterSettings writerSettings = new XmlWriterSettings() { Encoding = UTF8Encoding.UTF8, Indent = true, IndentChars = "\t" };
                string columnHeader = string.Empty;
                int columnIndex = 0;

                using (XmlWriter builder = XmlWriter.Create(outputStream, writerSettings))
                {
                    builder.WriteStartDocument();
                    builder.WriteStartElement("columns");

                    columnIndex = 0;
                    // Each header value is "title,width"; MakeHotSpare and MarkDrive find the Disk
                    // ID column by the text before the comma.
                    builder.WriteAttributeString("column" + columnIndex++, "Disk ID ,11");
                    builder.WriteAttributeString("column" + columnIndex++, "Size  ,10");

                    // First throws when no drive belongs to a group whose Id matches the parsed
                    // Text, so the caller must set Text to an existing group id.
                    DriveGroup dg = Drives.First(g => g.DriveGroup != null && g.DriveGroup.Id == Int32.Parse(this.Text)).DriveGroup;
                    List<HardDrive> hotspares = dg.Configuration.HotSpareDrives;
                    // Candidates are drives in no group and not already a hot spare of any group
                    // (HotspareGroup of -1).
                    List<HardDrive> allDrives = Drives.Where(g => g.DriveGroup == null && g.HotspareGroup == -1).ToList();
                    
                    // None of the Allocated Drives are marked
                    if (hotspares == null)
                    {
                        // With no hot spare list, only the free drives are shown, all unmarked and
                        // in the order of Drives.
                        foreach (HardDrive hd in allDrives)
                        {
                            int slotNumber = Int32.Parse(hd.SlotNumber);
                            columnIndex = 0;
                            builder.WriteStartElement("rows");
                            // The slot is padded to two digits, so slot 5 gives "[ ]--:--:05".
                            columnHeader = string.Format("[ ]--:--:{0:00}", slotNumber);
                            builder.WriteAttributeString("column" + columnIndex++, columnHeader);
                            columnHeader = StaticMethods.FormatBytes(ulong.Parse(hd.DriveCapacity), "{0:0.00} {1}");
                            builder.WriteAttributeString("column" + columnIndex++, columnHeader);
                            
                            builder.WriteAttributeString("slot", hd.SlotNumber);
                            builder.WriteEndElement();
                        }
                    }

                    // Some of the Allocated Drives are marked
                    else
                    {
                        // Drives already spare for this group are added back, so the user can see
                        // them and unmark them.
                        foreach (HardDrive p in Drives)
                        {
                            if (p.HotspareGroup == Int32.Parse(this.Text))
                            {
                                allDrives.Add(p);
                            }
                        }
                        // The combined list is sorted by numeric slot, so slots 10, 2 and 7 are
                        // listed as 2, 7, 10.
                        allDrives = allDrives.OrderBy(d => Int32.Parse(d.SlotNumber)).ToList();

                        foreach (HardDrive hd in allDrives)
                        {
                            int slotNumber = Int32.Parse(hd.SlotNumber);
                            columnIndex = 0; // ColumnHeader starts from the zeroth col
                            builder.WriteStartElement("rows"); // Table Name

                            // A row starts marked only when its drive object is found in the
                            // group's current HotSpareDrives list.
                            columnHeader = string.Format((dg.Configuration.HotSpareDrives.Contains(hd)) ? "[X]--:--:{0:00}" : "[ ]--:--:{0:00}", slotNumber);
                            builder.WriteAttributeString("column" + columnIndex++, columnHeader); // 'Drive Id' Column Value
                            columnHeader = StaticMethods.FormatBytes(ulong.Parse(hd.DriveCapacity), "{0:0.00} {1}");
                            builder.WriteAttributeString("column" + columnIndex++, columnHeader); // 'Size' Column Value
                            builder.WriteAttributeString("slot", hd.SlotNumber); // Hidden Attribute
                            builder.WriteEndElement(); // Table end
                        }
                    }

                    builder.WriteEndElement();
                    builder.WriteEndDocument();
                }

                // The stream is rewound so that Load reads from the start; by default XmlDocument
                // drops whitespace-only text, so each row's siblings are the other rows.
                outputStream.Flush();
                outputStream.Position = 0;
                retVal.Load(outputStream);

                // Selecting the first row gives the table a cursor; an empty table keeps no
                // selected row.
                if (retVal.SelectSingleNode("//columns").HasChildNodes)
                {
                    (retVal.SelectSingleNode("//columns//rows") as XmlElement).SetAttribute("selected", "true");
                }
            }

            return retVal;
        }

        #region Interface Members
        #region ITerminalControl
        /// <summary>
        /// List of user controls on the form.
        /// </summary>
        public List<TCUserControl> TCUserControls { get; set; }

        /// <summary>
        /// Active user control on the form that has focus
        /// </summary>
        public TCUserControl ActiveTerminalControl { get; set; }
        #endregion

        #region IHardDrive
        public List<HardDrive> Drives { get; set; }
        #endregion
        #endregion

        #region Methods
        /// <summary>
        /// Tab and Escape behave the same for every control, and all other keys depend on which
        /// control has focus.
        /// </summary>
        public void PerformKey(Keys key)
        {
            if (key == Keys.Tab)
            {
                if (Control.ModifierKeys == Keys.Shift)
                    this.PrevChild();
                else
                    this.NextChild();
            }

            else if (key == Keys.Escape)
            {
                (this.ParentForm as frmVD).CloseHotSpare(false);
            }

            else if (this.ActiveTerminalControl == this.btnOK)
            {
                if (key == Keys.Tab
                    || key == Keys.Down)
                {
                    this.NextChild();
                }

                else if (key == Keys.Up)
                {
                    this.PrevChild();
                }

                else if (key == Keys.Return
                    || key == Keys.Space)
                {
                    // Saving the marks also closes the dialog.
                    MakeHotSpare();
                }
            }

            else if (this.ActiveTerminalControl == this.tvHotSpare)
            {
                if (key == Keys.Down)
                {
                    NavigateDown();
                }

                else if (key == Keys.Up)
                {
                    NavigateUp();
                }

                else if (key == Keys.Return
                    || key == Keys.Space)
                {
                    MarkDrive();
                }
                // Navigation moves the selected attribute without updating the field, so it is
                // read again after each key on the table.
                m_SelectedElement = m_DrivesXml.SelectSingleNode("//rows[@selected='true']") as XmlElement;
            }

            else if (this.ActiveTerminalControl == this.btnCancel)
            {
                if (key == Keys.Tab
                    || key == Keys.Down)
                {
                    this.NextChild();
                }

                else if (key == Keys.Up)
                {
                    this.PrevChild();
                }

                else if (key == Keys.Return)
                {
                    (this.ParentForm as frmVD).CloseHotSpare(false);
                }
            }

            else if (this.ActiveTerminalControl == this.tcLabel1)
            {
                if (key == Keys.Tab || key == Keys.Down)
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
        /// Moves forward with wraparound, for example from index 3 of 4 to 0, and calls itself
        /// again to skip any control whose IsEnabled is false.
        /// </summary>
        public void NextChild()
        {
            int index = this.TCUserControls.IndexOf(this.ActiveTerminalControl) + 1;

            index = (index == this.TCUserControls.Count) ? 0 : index;

            this.ActiveTerminalControl.HasFocus = false;
            this.ActiveTerminalControl = this.TCUserControls[index];


            if (this.ActiveTerminalControl.IsEnabled == false)
            {
                this.NextChild();
                return;
            }

            this.ActiveTerminalControl.HasFocus = true;
        }

        /// <summary>
        /// The mirror of NextChild: index 0 wraps to the last control, and disabled controls are
        /// skipped by calling itself again.
        /// </summary>
        public void PrevChild()
        {
            int index = this.TCUserControls.IndexOf(this.ActiveTerminalControl) - 1;

            index = (index < 0) ? this.TCUserControls.Count - 1 : index;

            this.ActiveTerminalControl.HasFocus = false;
            this.ActiveTerminalControl = this.TCUserControls[index];

            if (this.ActiveTerminalControl.IsEnabled == false)
            {
                this.PrevChild();
                return;
            }

            this.ActiveTerminalControl.HasFocus = true;
        }

        /// <summary>
        /// At the last row the cursor stays put and focus passes to the next control, so Down
        /// leaves the table for OK.
        /// </summary>
        private void NavigateDown()
        {
            XmlNode nextRow = m_SelectedElement.NextSibling;

            if (nextRow == null)
            {
                this.NextChild();
                return;
            }

            (nextRow as XmlElement).SetAttribute("selected", "true");
            // The old row loses its flag after the new row gets it, so exactly one row stays
            // selected; m_SelectedElement still points at the old row until PerformKey reads it
            // again.
            m_SelectedElement.RemoveAttribute("selected");

            this.tvHotSpare.SetTableContents(m_DrivesXml);
        }

        /// <summary>
        /// At the first row, Up passes focus to the previous control, which wraps to Cancel.
        /// </summary>
        private void NavigateUp()
        {
            XmlNode previousRow = m_SelectedElement.PreviousSibling;

            if (previousRow == null)
            {
                this.PrevChild();
                return;
            }

           (previousRow as XmlElement).SetAttribute("selected", "true");
            m_SelectedElement.RemoveAttribute("selected");

            this.tvHotSpare.SetTableContents(m_DrivesXml);
        }

        /// <summary>
        /// Applies the marks for every listed slot, both new and removed, then gives the group the
        /// new hot spare list.
        /// </summary>
        private void MakeHotSpare()
        {
            int groupId = Int32.Parse(this.Text);
            // Finds the attribute name of the column whose header starts with "Disk ID", which is
            // column0 as written by ParseDrives.
            string textColumnName = m_DrivesXml.SelectSingleNode("//columns").Attributes.Cast<XmlAttribute>().First(n => n.Value.Split(',')[0].Trim() == "Disk ID").Name;
            List<HardDrive> hsds = new List<HardDrive>();

            List<int> listedSlots = m_DrivesXml.SelectNodes("//columns//rows").Cast<XmlElement>().Select(n => Int32.Parse(n.Attributes["slot"].Value)).ToList();
            // Marks are read from the row text alone, so a row counts as marked when its Disk ID
            // value contains "[X]".
            List<int> markedSlots = m_DrivesXml.SelectNodes("//columns//rows").Cast<XmlElement>().Where(n => n.Attributes[textColumnName].Value.Contains("[X]") == true).Select(n => Int32.Parse(n.Attributes["slot"].Value)).ToList();

            // Only drives whose slot appears in the table are changed, and unlisted drives keep
            // their HotspareGroup.
            List<HardDrive> drives = Drives.Where(d => listedSlots.Contains(Int32.Parse(d.SlotNumber))).ToList();
            foreach (HardDrive hd in drives)
            {
                if (markedSlots.Contains(Int32.Parse(hd.SlotNumber)))
                {
                    hd.HotspareGroup = groupId;
                    hsds.Add(hd);
                }
                else
                {
                    // An unmarked drive is freed from every group with -1, the value ParseDrives
                    // treats as available.
                    hd.HotspareGroup = -1;
                }
            }
            

            List <HardDrive> dgDrives = Drives.Where(d => d.DriveGroup != null && d.DriveGroup.Id == groupId).ToList();
            foreach (HardDrive hd in dgDrives)
            {
                // Every drive of the group gets the same list, or null when nothing is marked,
                // which ParseDrives reads as no hot spares.
                hd.DriveGroup.Configuration.HotSpareDrives = (hsds.Count != 0) ? hsds : null;
            }


            (this.ParentForm as frmVD).CloseHotSpare(true);
        }

        /// <summary>
        /// Toggles the mark on the selected row; marking also moves the cursor down when a next row
        /// exists, but unmarking leaves it in place.
        /// </summary>
        private void MarkDrive()
        {
            string textColumnName = m_DrivesXml.SelectSingleNode("//columns").Attributes.Cast<XmlAttribute>().First(n => n.Value.Split(',')[0].Trim() == "Disk ID").Name;

            string xmlData = m_SelectedElement.Attributes[textColumnName].Value;
            int slotNumber = Int32.Parse(m_SelectedElement.Attributes["slot"].Value);

            // If marked, unmark
            if (xmlData.Contains("[X]"))
            {
                // The row text is rebuilt from the slot attribute, so only the mark prefix
                // changes, for example "[X]--:--:07" becomes "[ ]--:--:07".
                string columnHeader = string.Format("[ ]--:--:{0:00}", slotNumber);
                m_SelectedElement.SetAttribute(textColumnName, columnHeader);                
            }
            else
            {
                string columnHeader = string.Format("[X]--:--:{0:00}", slotNumber);
                m_SelectedElement.SetAttribute(textColumnName, columnHeader);

                // Navigate to next row
                if(m_SelectedElement.NextSibling != null)
                    this.NavigateDown();
            }
            
            // Re-renders the table after a toggle, so the view shows the new mark even when the
            // cursor does not move.
            this.tvHotSpare.SetTableContents(m_DrivesXml);
        }
        #endregion
    }
}
