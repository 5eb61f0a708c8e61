/*
 * Shows a dialog for choosing a replacement drive for one drive and, on OK, moves the chosen drive
 * into that drive's group in its place. On load, the form's Text, which holds a slot number, is
 * reformatted, and the candidate drives are written as an XML table of columns and rows for the
 * table view. The host sends each key press to PerformKey, which moves focus, moves the row
 * cursor, toggles a mark on one row, or commits. The XML document is the shared state: a
 * selected="true" attribute marks the cursor row, and "[X]" in a row's Disk ID cell marks the
 * chosen replacement. Escape, Cancel, or OK with nothing marked close through the parent frmVD or
 * frmPD with false; a completed copyback closes it with true.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using System.Xml;

namespace MITEVIA {
    public partial class frmCopyback : HostedForm, TerminalControls.ITerminalControl, IHardDrive {
        /// <summary>
        /// Table built by ParseDrives: each row has column0 (mark and slot text), column1 (size)
        /// and slot attributes, and the cursor row also carries selected="true".
        /// </summary>
        private XmlDocument m_DrivesXml;
        /// <summary>
        /// Cursor row, or null when the table has no rows; PerformKey re-reads it after every key,
        /// so navigation and marking see the moved attribute.
        /// </summary>
        private XmlElement m_SelectedElement;

        public frmCopyback() {
            InitializeComponent();
        }
        
        /// <summary>
        /// Text must hold a plain integer when the form loads: "7" becomes "--:--:07" and the panel
        /// title " Copyback drive --:--:07 ". Later code strips the dashes and colons to get 7
        /// back.
        /// </summary>
        private void frmCopyback_Load(object sender, EventArgs e) {
            this.Text = string.Format("--:--:{0}", int.Parse(this.Text).ToString("D2"));
            this.pnlCopyback.Text = string.Format(" Copyback drive {0} ", this.Text);
            if (this.TCUserControls == null) this.TCUserControls = new List<TerminalControls.TCUserControl>();
            this.TCUserControls.Add(tvCopyback);
            this.TCUserControls.Add(tcLabel1);
            this.TCUserControls.Add(btnOK);
            this.TCUserControls.Add(btnCancel);
            // Starting on the last control (btnCancel) lets the NextChild call in Shown wrap
            // around to the first enabled control in the list.
            this.ActiveTerminalControl = this.TCUserControls.Last();
            
            // Fill the Xml
            this.m_DrivesXml = ParseDrives(this.Drives);
            // Finds the row ParseDrives preselected; it is null only when no candidate drives
            // exist.
            this.m_SelectedElement = (m_DrivesXml.SelectSingleNode("//rows[@selected='true']") as XmlElement);

            // Put the Xml document into the tableview control
            this.tvCopyback.SetTableContents(m_DrivesXml);

            // make certain controls visible or not
            if (m_SelectedElement == null) {
                // With no rows, the table and OK are skipped by focus moves and OK is drawn in
                // black, leaving the "No PD Available" label and Cancel.
                this.tvCopyback.IsEnabled = false;
                this.btnOK.IsEnabled = false;
                this.btnOK.TextColor = Color.Black;
            } else {
                // With rows present, the placeholder label is hidden and also skipped by focus
                // moves.
                this.tcLabel1.Visible = false;
                this.tcLabel1.IsEnabled = false;
            }
        }

        /// <summary>
        /// Moves focus from btnCancel to the table, or to the label when the table is disabled.
        /// </summary>
        private void frmCopyback_Shown(object sender, EventArgs e) {
            this.NextChild();
        }

        public void ReloadForm() { }
        #region ITerminalControl Members
        public List<TerminalControls.TCUserControl> TCUserControls { get; set; }
        public TerminalControls.TCUserControl ActiveTerminalControl { get; set; }

        /// <summary>
        /// Tab and Escape are handled before any per-control branch. The remaining branches depend
        /// on which control is active; keys that match no branch only refresh the cursor row.
        /// </summary>
        public void PerformKey(Keys key) {
            // top level tab handling
            if (key == Keys.Tab) {
                // Shift+Tab moves backwards through the same list.
                if (Form.ModifierKeys == Keys.Shift) this.PrevChild();
                else this.NextChild();
                return;
            } else if (key == Keys.Escape) {
                // Escape closes without a change, whichever kind of parent hosts this form.
                if (this.ParentForm is frmVD) (this.ParentForm as frmVD).CloseCopyback(false);
                else if (this.ParentForm is frmPD) (this.ParentForm as frmPD).CloseCopyback(false);
                return;
            }
            if (this.ActiveTerminalControl == this.btnOK && (key == Keys.Tab || key == Keys.Down)) this.NextChild();
            else if (this.ActiveTerminalControl == this.btnOK && key == Keys.Up) this.PrevChild();
            else if (this.ActiveTerminalControl == this.btnOK && (key == Keys.Return || key == Keys.Space)) this.MakeCopyback();
            else if (this.ActiveTerminalControl == this.tvCopyback && key == Keys.Down) this.NavigateDown();
            else if (this.ActiveTerminalControl == this.tvCopyback && key == Keys.Up) this.NavigateUp();
            else if (this.ActiveTerminalControl == this.tvCopyback && (key == Keys.Return || key == Keys.Space)) MarkDrive();
            else if (this.ActiveTerminalControl == this.btnCancel && (key == Keys.Tab || key == Keys.Down)) this.NextChild();
            else if (this.ActiveTerminalControl == this.btnCancel && key == Keys.Up) this.PrevChild();
            else if (this.ActiveTerminalControl == this.btnCancel && key == Keys.Return) {
                // Cancel reacts to Return only, while OK and the table also accept Space.
                if (this.ParentForm is frmVD) (this.ParentForm as frmVD).CloseCopyback(false);
                else if (this.ParentForm is frmPD) (this.ParentForm as frmPD).CloseCopyback(false);
            } else if (this.ActiveTerminalControl == this.tcLabel1 && (key == Keys.Tab || key == Keys.Down)) this.NextChild();
            else if (this.ActiveTerminalControl == this.tcLabel1 && key == Keys.Up) this.PrevChild();

            // Refresh the selected row
            m_SelectedElement = m_DrivesXml.SelectSingleNode("//rows[@selected='true']") as XmlElement;
        }

        /// <summary>
        /// Wraps at the end: with four controls and btnCancel active, the index becomes 3+1=4,
        /// equal to Count, so 0 (tvCopyback). Disabled controls are skipped by calling again, so at
        /// least one registered control must be enabled.
        /// </summary>
        public void NextChild() {
            var index = this.TCUserControls.IndexOf(this.ActiveTerminalControl) + 1;
            index = index == TCUserControls.Count ? 0 : index;
            this.ActiveTerminalControl.HasFocus = false;
            this.ActiveTerminalControl = TCUserControls[index];
            if (!this.ActiveTerminalControl.IsEnabled) { this.NextChild(); return; }
            this.ActiveTerminalControl.HasFocus = true;
        }

        /// <summary>
        /// Mirror of NextChild: index -1 wraps to Count-1, and disabled controls are skipped the
        /// same way.
        /// </summary>
        public void PrevChild() {
            var index = this.TCUserControls.IndexOf(this.ActiveTerminalControl) - 1;
            index = index < 0 ? TCUserControls.Count - 1 : index;
            this.ActiveTerminalControl.HasFocus = false;
            this.ActiveTerminalControl = TCUserControls[index];
            if (!this.ActiveTerminalControl.IsEnabled) { this.PrevChild(); return; }
            this.ActiveTerminalControl.HasFocus = true;
        }
        #endregion

        #region Private Functions

        /// <summary>
        /// Moves the selected attribute one row down; from the last row, focus leaves the table
        /// instead. Siblings are row elements because XmlDocument.Load drops the indentation
        /// whitespace by default. m_SelectedElement is updated afterwards by PerformKey.
        /// </summary>
        private void NavigateDown() {
            var nextNode = m_SelectedElement.NextSibling;
            if (nextNode == null) {
                this.NextChild();
                return;
            }
            (nextNode as XmlElement).SetAttribute("selected", "true");
            m_SelectedElement.RemoveAttribute("selected");
            this.tvCopyback.SetTableContents(m_DrivesXml);
        }

        /// <summary>
        /// Same as NavigateDown, moving up; from the first row, focus moves to the previous
        /// control.
        /// </summary>
        private void NavigateUp() {
            var prevNode = m_SelectedElement.PreviousSibling;
            if (prevNode == null) {
                this.PrevChild();
                return;
            }
            (prevNode as XmlElement).SetAttribute("selected", "true");
            m_SelectedElement.RemoveAttribute("selected");
            this.tvCopyback.SetTableContents(m_DrivesXml);
        }

        /// <summary>
        /// Finds the Disk ID column by the header text before the comma ("Disk ID ,11" gives "Disk
        /// ID", so column0). Only the first marked row is used; MarkDrive keeps at most one.
        /// </summary>
        private void MakeCopyback() {
            var diskIdColumnName = m_DrivesXml.SelectSingleNode("//columns").Attributes.Cast<XmlAttribute>().First(n => n.Value.Split(',')[0].Trim() == "Disk ID").Name;
            var driveSlot = int.Parse(this.Text.Replace("-", string.Empty).Replace(":", string.Empty));
            var markedRows = (m_DrivesXml.SelectNodes("//columns//rows") as XmlNodeList).Cast<XmlElement>().Where(r => r.Attributes[diskIdColumnName].Value.Contains("[X]"));
            if (!markedRows.Any()) {
                if (this.ParentForm is frmVD) (this.ParentForm as frmVD).CloseCopyback(false);
                else if (this.ParentForm is frmPD) (this.ParentForm as frmPD).CloseCopyback(false);
                return;
            }
            var copybackSlot = int.Parse(markedRows.First().Attributes["slot"].Value);

            // The drive whose slot is in Text is the one being replaced; its group and that
            // group's hot spares are captured before any links change.
            var degradedDrive = this.Drives.First(d => int.Parse(d.SlotNumber) == driveSlot);
            var VDGroup = degradedDrive.DriveGroup;
            var hotspares = VDGroup.Configuration.HotSpareDrives;

            var copybackDrive = this.Drives.First(d => int.Parse(d.SlotNumber) == copybackSlot);
            // Sets the same -1 value that ParseDrives, together with a null DriveGroup, treats as
            // a free drive.
            copybackDrive.HotspareGroup = -1;
            copybackDrive.DriveGroup = VDGroup;
            VDGroup.Configuration.PhysicalDrives.Add(copybackDrive);
            VDGroup.Configuration.PhysicalDrives.Remove(degradedDrive);
            if (hotspares != null && hotspares.Contains(copybackDrive)) {
                hotspares.Remove(copybackDrive);
                // An emptied list becomes null, matching the null check in ParseDrives.
                if (!hotspares.Any()) VDGroup.Configuration.HotSpareDrives = null;
            }
            
            // The replaced drive is left with no group; together with its HotspareGroup value,
            // this decides whether ParseDrives lists it next time.
            degradedDrive.DriveGroup = null;

            if (this.ParentForm is frmVD) (this.ParentForm as frmVD).CloseCopyback(true);
            else if (this.ParentForm is frmPD) (this.ParentForm as frmPD).CloseCopyback(true);
        }

        /// <summary>
        /// Clears any existing mark first, then toggles the cursor row based on its text read
        /// beforehand. If slot 3 is marked and the cursor is on slot 5, slot 3 becomes "[
        /// ]--:--:03" and slot 5 "[X]--:--:05". If the cursor row was the marked one, it ends up
        /// unmarked.
        /// </summary>
        private void MarkDrive() {
            var diskIdColumnName = m_DrivesXml.SelectSingleNode("//columns").Attributes.Cast<XmlAttribute>().First(n => n.Value.Split(',')[0].Trim() == "Disk ID").Name;
            var textMarked = m_SelectedElement.Attributes[diskIdColumnName].Value;
            var slot = int.Parse(m_SelectedElement.Attributes["slot"].Value);
            var markedRows = (m_DrivesXml.SelectNodes("//columns//rows") as XmlNodeList).Cast<XmlElement>().Where(r => r.Attributes[diskIdColumnName].Value.Contains("[X]"));
            if (markedRows.Any()) {
                var firstMarked = markedRows.First();
                var slotNumber = int.Parse(firstMarked.Attributes["slot"].Value);
                var text = string.Format("[ ]--:--:{0:00}", slotNumber);
                markedRows.First().SetAttribute(diskIdColumnName, text);
            }
            if (textMarked.Contains("[X]")) {
                var text = string.Format("[ ]--:--:{0:00}", slot);
                m_SelectedElement.SetAttribute(diskIdColumnName, text);
            } else {
                var text = string.Format("[X]--:--:{0:00}", slot);
                m_SelectedElement.SetAttribute(diskIdColumnName, text);
            }
            this.tvCopyback.SetTableContents(m_DrivesXml);
        }
        #endregion

        /// <summary>
        /// The table is written to a memory stream and then loaded; each column attribute holds
        /// "header,width". Candidates are drives with no group and HotspareGroup -1, drives with
        /// HotspareGroup -2, and the hot spares of the replaced drive's configuration. They are
        /// sorted by slot only when hot spares were added.
        /// </summary>
        private XmlDocument ParseDrives(List<HardDrive> drives) {
            var xmlDoc = new XmlDocument();
            using (var mStream = new MemoryStream()) {
                var settings = new XmlWriterSettings { Encoding = Encoding.UTF8, Indent = true, IndentChars = "\t" };
                var slot = 0;
                var text = string.Empty;
                var xmlWriter = XmlWriter.Create(mStream, settings);
                xmlWriter.WriteStartDocument();
                xmlWriter.WriteStartElement("columns");
                slot = 0;
                xmlWriter.WriteAttributeString("column" + (slot++).ToString(), "Disk ID ,11");
                xmlWriter.WriteAttributeString("column" + (slot++).ToString(), "Size  ,10");

                // Get the selected drive DriveGroup
                var thisSlot = int.Parse(this.Text.Replace("-", string.Empty).Replace(":", string.Empty));
                var dg = drives.First(d => int.Parse(d.SlotNumber) == thisSlot).DriveGroup;
                var hotspares = dg.Configuration.HotSpareDrives;

                var hddrives = Drives.Where(d => (d.DriveGroup == null && d.HotspareGroup == -1) || (d.HotspareGroup == -2)).ToList();
                if (hotspares != null) {
                    hddrives.AddRange(hotspares);
                    hddrives = hddrives.OrderBy(d => int.Parse(d.SlotNumber)).ToList();
                }

                foreach (var pd in hddrives) {
                    var driveSlot = int.Parse(pd.SlotNumber);
                    slot = 0;
                    xmlWriter.WriteStartElement("rows");
                    text = string.Format("[ ]--:--:{0:00}", driveSlot);
                    xmlWriter.WriteAttributeString("column" + (slot++).ToString(), text);
                    // DriveCapacity is parsed as an unsigned byte count and formatted with two
                    // decimals and a unit.
                    text = StaticMethods.FormatBytes(ulong.Parse(pd.DriveCapacity), "{0:0.00} {1}");
                    xmlWriter.WriteAttributeString("column" + (slot++).ToString(), text);
                    xmlWriter.WriteAttributeString("slot", pd.SlotNumber);
                    xmlWriter.WriteEndElement();
                }
                xmlWriter.WriteEndElement();
                xmlWriter.WriteEndDocument();
                // Closing the writer flushes it before the stream is rewound, so Load reads the
                // whole document.
                xmlWriter.Close();
                mStream.Flush();
                mStream.Position = 0;
                xmlDoc.Load(mStream);
                // add a selected record
                if (xmlDoc.SelectSingleNode("//columns").HasChildNodes) (xmlDoc.SelectSingleNode("//columns//rows") as XmlElement).SetAttribute("selected", "true");
            }
            return xmlDoc;
        }

        /// <summary>
        /// Must be set before the form loads, because Load, ParseDrives and MakeCopyback all look
        /// up drives by slot here.
        /// </summary>
        public List<HardDrive> Drives { get; set; }
    }
}
