/*
 * Presents a simulated drive-configuration screen. The left side is a tree of drive groups,
 * virtual drives, member drives, hot spares and unconfigured drives, the right side is a details
 * page, and popup menus and dialogs carry the operations for each entry. ParseDrives turns the
 * shared Drives list into an XML document whose node attributes hold display text, colour, expand
 * state, the selection mark and the action strings for selection, Enter and F2. Key presses go to
 * the topmost popup if one is open; otherwise they move the selection inside that XML, and the
 * selected node's onNodeSelected actions then refresh the page. Operations that change drives
 * write the list back to the parent form and ask it to reload every form, which rebuilds the tree.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using TerminalControls;
using System.Xml;
using System.IO;
using System.Drawing;

namespace MITEVIA
{
    /// <summary>
    /// Combines terminal key handling, a popup stack and a drive list shared with the parent form;
    /// popups are pushed by AddPopup, and whichever is on top of PopupControls receives every key
    /// until it is removed.
    /// </summary>
    public class frmVD : HostedForm, ITerminalControl, IPopupControl, IHardDrive
    {
        /// <summary>
        /// Tree model drawn by vdTreeView: each element is one row, and the row carrying
        /// selected="true" is the current selection, set by ParseDrives and moved by every
        /// navigation step.
        /// </summary>
        private System.Xml.XmlDocument m_DrivesXml;
        /// <summary>
        /// Cached selected row, re-read from m_DrivesXml after each tree key; DoEnterKey branches
        /// take the group id from its onNodeSelected value even when the action came from a popup
        /// menu entry.
        /// </summary>
        private System.Xml.XmlElement m_SelectedElement;
        /// <summary>
        /// Shortcut bar entries saved just before a full-form popup replaces them with Help and
        /// Ctlr only; the matching Close method puts them back.
        /// </summary>
        private Dictionary<string, string> m_LastShortcutKeys;

        public frmVD()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Drive list shared by reference with the parent form; it is taken from the parent at load
        /// only when still null, and ReloadForm always fetches it again.
        /// </summary>
        public List<HardDrive> Drives { get; set; }

        #region "Event Handlers"

        /// <summary>
        /// Order matters here: the control lists must exist before vdTreeView is registered, Drives
        /// must be set before ParseDrives runs, and the selection is read from the parsed XML
        /// before the tree is drawn.
        /// </summary>
        private void frmVD_Load(object sender, EventArgs e)
        {
            // Set up screen controls
            vdPanel.Text = " Virtual Drive Management ";
            // These are labels on the panel only; the keys themselves reach this form through
            // PerformKey.
            vdPanel.SetShortcutKeys(new Dictionary<string, string> { { "F1", "Help" }, { "F2", "Operations" }, { "F5", "Refresh" }, { "Ctrl-N", "Next Page" }, { "Ctrl-P", "Prev Page" }, { "F12", "Ctlr" } });

            // The lists may already have been assigned from outside, so they are created only when
            // missing and existing entries are kept.
            if (TCUserControls == null)
            {
                TCUserControls = new List<TCUserControl>();
            }

            if (PopupControls == null)
            {
                PopupControls = new Stack<TCUserControl>();
            }

            TCUserControls.Add(vdTreeView);
            // vdTreeView becomes the active control, but its focus flag is only switched on later
            // by NextChild in frmVD_Shown.
            ActiveTerminalControl = TCUserControls.Last();

            // When Drives was not assigned before loading, the parent form must implement
            // IHardDrive; otherwise the cast yields null and the property read throws.
            if (Drives == null)
                Drives = (ParentForm as IHardDrive).Drives;

            // Builds the tree model; this also marks the default row as selected.
            m_DrivesXml = ParseDrives(Drives);

            // ParseDrives always marks one row, so this query finds the initial selection.
            m_SelectedElement = (System.Xml.XmlElement)m_DrivesXml.SelectSingleNode("//node[@selected='true']");

            vdTreeView.SetTreeContents(m_DrivesXml);
        }

        private void frmVD_Shown(object sender, EventArgs e)
        {
            // vdTreeView is the last registered control, so NextChild clamps its index back to it
            // and only turns its focus on.
            NextChild();

            // Fills the page view for the default row before the user presses any key.
            DoNodeEvents();
        }

        #endregion

        #region "Exposed Methods"

        /// <summary>
        /// Rebuilds the tree from the parent's current list; expand states and the previous
        /// selection are lost, because ParseDrives produces a fresh document with its own default
        /// row.
        /// </summary>
        public void ReloadForm()
        {
            Drives = (ParentForm as IHardDrive).Drives;

            m_DrivesXml = ParseDrives(Drives);

            vdTreeView.SetTreeContents(m_DrivesXml);

            m_SelectedElement = (System.Xml.XmlElement)m_DrivesXml.SelectSingleNode("//node[@selected='true']");

            // Refreshes the page for the new default row so it matches the rebuilt tree.
            DoNodeEvents();
        }

        #endregion

        #region "Private Methods"

        /// <summary>
        /// Writes the tree as nested "node" elements: the controller root, then one subtree per
        /// drive group (or a placeholder when there are none), then an "Unconfigured Drives" row
        /// when such drives exist. The text is loaded back into an XmlDocument and one default row
        /// is marked selected.
        /// </summary>
        private System.Xml.XmlDocument ParseDrives(List<HardDrive> drives)
        {
            System.Xml.XmlDocument xmlDocument = new System.Xml.XmlDocument();

            using (System.IO.MemoryStream ms = new System.IO.MemoryStream())
            {
                // Indentation only affects the in-memory text; XmlDocument drops insignificant
                // whitespace when loading by default, so HasChildNodes later counts only child
                // rows.
                System.Xml.XmlWriterSettings settings = new System.Xml.XmlWriterSettings { Encoding = System.Text.Encoding.UTF8, Indent = true, IndentChars = "\t" };

                // Declared outside the writer block because it is also read after the document is
                // loaded, to choose the default selection path.
                var dGroups = new Dictionary<int, List<HardDrive>>();

                using (System.Xml.XmlWriter xmlWriter = System.Xml.XmlWriter.Create(ms, settings))
                {
                    xmlWriter.WriteStartDocument();

                    // Root row for the controller: expanded, shows the controller summary when
                    // selected, opens creation on Enter and the main menu on F2.
                    xmlWriter.WriteStartElement("node");

                    xmlWriter.WriteAttributeString("text", "Intel(R) RAID Controller R(Bus 0x02, Dev 0x00)");

                    xmlWriter.WriteAttributeString("collapsed", "false");

                    xmlWriter.WriteAttributeString("onNodeSelected", "showDrives");
                    xmlWriter.WriteAttributeString("onEnterKey", "createNew");
                    xmlWriter.WriteAttributeString("onF2Key", "showOperations@menu");

                    // Orders member drives by group id and groups them, so each list holds the
                    // members of one group and its First() entry supplies the group data used
                    // below.
                    dGroups = Drives.Where(d => d.DriveGroup != null).OrderBy(g => g.DriveGroup.Id).GroupBy(g => g.DriveGroup.Id).ToDictionary(p => p.Key, p => p.ToList());

                    // With no groups, a single placeholder row takes their place; unconfigured
                    // drives are still listed after it.
                    if (!dGroups.Any())
                    {
                        xmlWriter.WriteStartElement("node");

                        xmlWriter.WriteAttributeString("text", " No Configuration Present !");

                        xmlWriter.WriteAttributeString("onNodeSelected", "clearContents");
                        xmlWriter.WriteAttributeString("onEnterKey", "createNew");
                        xmlWriter.WriteAttributeString("onF2Key", "showOperations@menu");

                        xmlWriter.WriteEndElement(); // Node End
                    }
                    else
                    {
                        // Each group gets a subtree: the group row, then "Virtual Drives" with the
                        // virtual drive row, "Drives", "Available size" and "Hot spare drives".
                        foreach (int id in dGroups.Keys)
                        {
                            var level = dGroups[id].First().DriveGroup.Configuration.Level;
                            string vdText = string.Format("Drive Group: {0}, {1}", id, RAID.GetLevelName(level));
                            // Levels at or above RAID10 in RAIDLevel order count as spanned; group
                            // 2 at such a level reads "Spanned Drive Group: 2, " followed by the
                            // level name.
                            vdText = level >= RAIDLevel.RAID10 ? "Spanned " + vdText : vdText; // Check if its spanned

                            xmlWriter.WriteStartElement("node"); // Node start

                            xmlWriter.WriteAttributeString("text", vdText);

                            // string.Format writes the bool as "True", giving a value like
                            // "showGroup@2,True"; ShowGroup parses it back with Boolean.Parse and
                            // adds the protection line.
                            xmlWriter.WriteAttributeString("onNodeSelected", string.Format("showGroup@{0},{1}", id, true));

                            xmlWriter.WriteAttributeString("onF2Key", "showOperations@driveGroup");

                            xmlWriter.WriteAttributeString("collapsed", "false");

                            xmlWriter.WriteStartElement("node"); // Node start

                            xmlWriter.WriteAttributeString("text", "Virtual Drives");

                            // The "False" second parameter makes ShowGroup show only the group
                            // section for this row.
                            xmlWriter.WriteAttributeString("onNodeSelected", string.Format("showGroup@{0},{1}", id, false));

                            xmlWriter.WriteAttributeString("collapsed", "false");

                            xmlWriter.WriteAttributeString("textColor", "Cyan");


                            // Virtual Drives
                            var vdGroup = dGroups[id].First().DriveGroup;

                            // Total capacity with two decimals and a unit, formatted by
                            // FormatBytes.
                            var capacity = StaticMethods.FormatBytes(vdGroup.Configuration.Total, "{0:0.00} {1}");

                            // An empty name drops its segment: id 1 named "data" reads "ID: 1,
                            // data, " plus capacity, while an unnamed group reads "ID: 1, " plus
                            // capacity.
                            var vdName = string.IsNullOrEmpty(vdGroup.Name) ? string.Format("ID: {0}, {1}", id, capacity) : string.Format("ID: {0}, {1}, {2}", id, vdGroup.Name, capacity);

                            xmlWriter.WriteStartElement("node"); // Node start

                            xmlWriter.WriteAttributeString("text", vdName);

                            // With no second parameter, ShowGroup also adds the virtual drive
                            // section with its state.
                            xmlWriter.WriteAttributeString("onNodeSelected", string.Format("showGroup@{0}", id));

                            xmlWriter.WriteAttributeString("onF2Key", "showOperations@virtualDrive");

                            // Same rule as the state in ShowGroup: no colour when every member is
                            // online, DarkRed (Offline) for RAID0 or when no member is online,
                            // Yellow (Degraded) otherwise; for example RAID1 with one of two
                            // members offline gives Yellow.
                            if (vdGroup.Configuration.PhysicalDrives.Any(d => !d.Online))
                                xmlWriter.WriteAttributeString("textColor", (level == RAIDLevel.RAID0 || vdGroup.Configuration.PhysicalDrives.Count(d => d.Online) == 0) ? "DarkRed" : "Yellow");

                            xmlWriter.WriteEndElement(); // Node End

                            // Closes the "Virtual Drives" row.
                            xmlWriter.WriteEndElement(); // Node End


                            // Drives
                            xmlWriter.WriteStartElement("node"); // Node start

                            xmlWriter.WriteAttributeString("text", "Drives");

                            xmlWriter.WriteAttributeString("onNodeSelected", string.Format("showGroup@{0},{1}", id, false));

                            xmlWriter.WriteAttributeString("collapsed", "true");

                            xmlWriter.WriteAttributeString("textColor", "Cyan");

                            // Spanned groups get one intermediate row per span value, with that
                            // span's drives beneath it.
                            if (level >= RAIDLevel.RAID10) // Check if spanned
                            {
                                // Groups this group's members by DriveGroup.Span in ascending span
                                // order.
                                var spans = dGroups[id].OrderBy(s => s.DriveGroup.Span).GroupBy(s => s.DriveGroup.Span).ToDictionary(p => p.Key, p => p.ToList());
                                foreach (int span in spans.Keys)
                                {
                                    string spanName = "Span: " + span;

                                    xmlWriter.WriteStartElement("node");

                                    xmlWriter.WriteAttributeString("text", spanName);

                                    xmlWriter.WriteAttributeString("onNodeSelected", string.Format("showGroup@{0},{1}", id, false));

                                    xmlWriter.WriteAttributeString("collapsed", "false");

                                    foreach (var d in spans[span])
                                    {
                                        // The slot is zero-padded to two digits and the arguments
                                        // are placed out of order, so slot 3 online reads
                                        // "--:--:03: Online: " plus capacity. SlotNumber and
                                        // DriveCapacity must parse as numbers or int.Parse and
                                        // ulong.Parse throw.
                                        string driveName = string.Format("--:--:{0:00}: {2}: {1}", int.Parse(d.SlotNumber), StaticMethods.FormatBytes(ulong.Parse(d.DriveCapacity), "{0:0.00} {1}"), d.Online ? "Online" : "Offline");

                                        xmlWriter.WriteStartElement("node"); // Node start

                                        xmlWriter.WriteAttributeString("text", driveName);

                                        // Parsing drops leading zeros from the slot; ShowDrive and
                                        // the physical drive menu look drives up by the same
                                        // parsed value.
                                        xmlWriter.WriteAttributeString("onNodeSelected", "showDrive@" + int.Parse(d.SlotNumber));

                                        xmlWriter.WriteAttributeString("onF2Key", "showOperations@physicalDrive");

                                        // Only offline members get a colour; online ones use the
                                        // tree's default colour.
                                        if (!d.Online)
                                        {
                                            xmlWriter.WriteAttributeString("textColor", "DarkRed");
                                        }

                                        xmlWriter.WriteEndElement(); // Node End
                                    }

                                    xmlWriter.WriteEndElement(); // Node End
                                }
                            }
                            else
                            {
                                // Groups that are not spanned list their members directly under
                                // "Drives".
                                foreach (var d in dGroups[id])
                                {
                                    string driveName = string.Format("--:--:{0:00}: {2}: {1}", int.Parse(d.SlotNumber), StaticMethods.FormatBytes(ulong.Parse(d.DriveCapacity), "{0:0.00} {1}"), d.Online ? "Online" : "Offline");

                                    xmlWriter.WriteStartElement("node"); // Node start

                                    xmlWriter.WriteAttributeString("text", driveName);

                                    xmlWriter.WriteAttributeString("onNodeSelected", "showDrive@" + int.Parse(d.SlotNumber));

                                    xmlWriter.WriteAttributeString("onF2Key", "showOperations@physicalDrive");

                                    if (!d.Online)
                                    {
                                        xmlWriter.WriteAttributeString("textColor", "DarkRed");
                                    }

                                    xmlWriter.WriteEndElement(); // Node End
                                }
                            }

                            // Closes the "Drives" row.
                            xmlWriter.WriteEndElement(); // Node End


                            // Available space
                            var availableSpace = string.Format("Available size: {0}", StaticMethods.FormatBytes(vdGroup.Configuration.Available, "{0:0.00} {1}"));

                            xmlWriter.WriteStartElement("node"); // Node start

                            xmlWriter.WriteAttributeString("text", availableSpace);

                            xmlWriter.WriteAttributeString("onNodeSelected", string.Format("showGroup@{0},{1}", id, false));

                            xmlWriter.WriteAttributeString("collapsed", "true");

                            xmlWriter.WriteAttributeString("textColor", "Cyan");


                            // The virtual drive row is repeated under "Available size" with the
                            // same text, actions and colour rule.
                            xmlWriter.WriteStartElement("node"); // Node start

                            xmlWriter.WriteAttributeString("text", vdName);

                            xmlWriter.WriteAttributeString("onNodeSelected", string.Format("showGroup@{0}", id));

                            xmlWriter.WriteAttributeString("onF2Key", "showOperations@virtualDrive");

                            if (vdGroup.Configuration.PhysicalDrives.Any(d => !d.Online))
                                xmlWriter.WriteAttributeString("textColor", (level == RAIDLevel.RAID0 || vdGroup.Configuration.PhysicalDrives.Count(d => d.Online) == 0) ? "DarkRed" : "Yellow");

                            xmlWriter.WriteEndElement(); // Node End


                            // The free-space row appears only when the group has space left.
                            if (vdGroup.Configuration.Available != 0)
                            {
                                // Free Space available
                                xmlWriter.WriteStartElement("node"); // Node start

                                xmlWriter.WriteAttributeString("text", availableSpace);

                                xmlWriter.WriteAttributeString("onNodeSelected", string.Format("showGroup@{0},{1}", id, false));

                                xmlWriter.WriteEndElement(); // Node End
                            }

                            // Closes the "Available size" row.
                            xmlWriter.WriteEndElement(); // Node End


                            // Hot spare drives
                            var spares = dGroups[id].First().DriveGroup.Configuration.HotSpareDrives;
                            // Copying the dedicated list keeps the global spares added below out
                            // of the group's own HotSpareDrives; a null list counts as no
                            // dedicated spares.
                            List<HardDrive> hotSpares = spares != null ? new List<HardDrive>(spares) : new List<HardDrive>();

                            xmlWriter.WriteStartElement("node"); // Node start

                            xmlWriter.WriteAttributeString("text", "Hot spare drives");

                            xmlWriter.WriteAttributeString("onNodeSelected", string.Format("showGroup@{0},{1}", id, false));

                            xmlWriter.WriteAttributeString("textColor", "Cyan");

                            // HotspareGroup -2 is labelled Global below, so every group lists all
                            // global spares as well as its own dedicated ones.
                            hotSpares.AddRange(Drives.Where(d => d.HotspareGroup == -2)); // Add global spares

                            // collapsed is written only when the row has children, so every row
                            // with children carries the attribute that NavigateDown and NavigateUp
                            // read directly.
                            if (hotSpares.Count != 0)
                            {
                                xmlWriter.WriteAttributeString("collapsed", "true");

                                foreach (var d in hotSpares) // Add Spare drives
                                {
                                    int slot = int.Parse(d.SlotNumber);
                                    // The "{0}" argument leaves a placeholder for the second
                                    // Format call: slot 4, global, in a RAID0 group first becomes
                                    // "--:--:04: (Global,{0} Affinity)" and then "--:--:04:
                                    // (Global, Unusable, Affinity)"; in other groups the
                                    // placeholder becomes empty.
                                    string driveName = string.Format("--:--:{0:00}: ({1},{2} Affinity)", slot, (d.HotspareGroup == -2) ? "Global" : "Dedicated", "{0}");
                                    // Spares are shown as unusable for RAID0 groups, matching
                                    // ApplyHotspare, which returns without replacing a drive at
                                    // that level.
                                    bool unUseable = dGroups[id].First().DriveGroup.Configuration.Level == RAIDLevel.RAID0;
                                    driveName = string.Format(driveName, unUseable ? " Unusable," : string.Empty);

                                    xmlWriter.WriteStartElement("node"); // Node start

                                    xmlWriter.WriteAttributeString("text", driveName);

                                    xmlWriter.WriteAttributeString("onNodeSelected", "showDrive@" + int.Parse(d.SlotNumber));

                                    xmlWriter.WriteAttributeString("textColor", unUseable ? "DarkRed" : "Cyan");

                                    xmlWriter.WriteEndElement(); // Node End
                                }

                            }

                            // Closes the "Hot spare drives" row.
                            xmlWriter.WriteEndElement(); // Node End

                            // Closes the group row.
                            xmlWriter.WriteEndElement(); // Node End
                        }
                    }

                    // Unconfigured drives
                    drives = drives.Where(d => d.DriveGroup == null && d.HotspareGroup == -1).ToList();

                    if (drives.Count != 0)
                    {
                        xmlWriter.WriteStartElement("node"); // Node start

                        xmlWriter.WriteAttributeString("text", "Unconfigured Drives");

                        xmlWriter.WriteAttributeString("onNodeSelected", "clearContents");

                        xmlWriter.WriteAttributeString("collapsed", "false");

                        foreach (var d in drives)
                        {
                            // Unconfigured drives always read "Ready", e.g. slot 7 gives
                            // "--:--:07: Ready: " plus capacity.
                            string driveName = string.Format("--:--:{0:00}: Ready: {1}", int.Parse(d.SlotNumber), StaticMethods.FormatBytes(ulong.Parse(d.DriveCapacity), "{0:0.00} {1}"));

                            xmlWriter.WriteStartElement("node"); // Node start

                            xmlWriter.WriteAttributeString("text", driveName);

                            xmlWriter.WriteAttributeString("onNodeSelected", "showDrive@" + int.Parse(d.SlotNumber));

                            xmlWriter.WriteEndElement(); // Node End
                        }

                        xmlWriter.WriteEndElement(); // Node End
                    }

                    // Closes the root row.
                    xmlWriter.WriteEndElement(); // Node End

                    xmlWriter.WriteEndDocument();
                }

                // The writer was disposed at the end of its using block, which flushed its output
                // into ms; rewinding to 0 lets Load read from the start instead of the end.
                ms.Flush();

                ms.Position = 0;

                xmlDocument.Load(ms);

                // Default selection: with groups, the first row at least four levels deep, which
                // is the first group's virtual drive row; without groups, the first row three
                // levels deep, which is the first unconfigured drive.
                string path = "//node//node//node";

                if (dGroups.Count() != 0)
                {
                    path += "//node";
                }

                // With no groups and no unconfigured drives nothing lies three levels deep, so the
                // first second-level row, the "No Configuration Present !" placeholder, is
                // selected.
                if (xmlDocument.SelectSingleNode(path) == null)
                {
                    (xmlDocument.SelectSingleNode("//node//node") as XmlElement).SetAttribute("selected", "true");
                }
                else
                {
                    (xmlDocument.SelectSingleNode(path) as XmlElement).SetAttribute("selected", "true");
                }
            }

            return xmlDocument;
        }

        #endregion

        #region "ITerminalControl Members"

        /// <summary>
        /// Controls that can hold focus; this form registers only vdTreeView.
        /// </summary>
        public List<TCUserControl> TCUserControls { get; set; }

        public TCUserControl ActiveTerminalControl { get; set; }

        /// <summary>
        /// An open popup takes every key. Otherwise, when the tree is active, arrows move or fold
        /// the selection and Return runs the row's Enter action; the selection is then re-read and
        /// the page refreshed, even for keys that changed nothing.
        /// </summary>
        public void PerformKey(Keys key)
        {
            if (HasActivePopup())
            {
                PerformOnPopupControl(key);

                return;
            }

            if (ActiveTerminalControl == vdTreeView)
            {
                if (key == Keys.Down)
                {
                    NavigateDown();
                }
                else if (key == Keys.Up)
                {
                    NavigateUp();
                }
                else if (key == Keys.Left)
                {
                    CollapseNode();
                }
                else if (key == Keys.Right)
                {
                    ExpandNode();
                }
                else if (key == Keys.Return)
                {
                    // Runs before the selection is re-read, so the action sees the row that was
                    // selected when Enter was pressed.
                    DoEnterKey(m_SelectedElement);
                }

                // Navigation only moves the XML attribute, so the cached element is updated from
                // the document here.
                m_SelectedElement = (System.Xml.XmlElement)m_DrivesXml.SelectSingleNode("//node[@selected='true']");

                DoNodeEvents();
            }
        }

        #endregion

        #region "Nagigation Events"

        /// <summary>
        /// Moves focus to the next control and stays on the last one: with a single control IndexOf
        /// gives 0, index 1 equals Count and is clamped back to 0.
        /// </summary>
        public void NextChild()
        {
            int index = TCUserControls.IndexOf(ActiveTerminalControl) + 1;
            index = index == TCUserControls.Count ? index - 1 : index;

            ActiveTerminalControl.HasFocus = false;
            ActiveTerminalControl = TCUserControls[index];
            ActiveTerminalControl.HasFocus = true;
        }

        /// <summary>
        /// Counterpart of NextChild, clamped at the first control.
        /// </summary>
        public void PrevChild()
        {
            int index = TCUserControls.IndexOf(ActiveTerminalControl) - 1;
            index = index < 0 ? index + 1 : index;

            ActiveTerminalControl.HasFocus = false;
            ActiveTerminalControl = TCUserControls[index];
            ActiveTerminalControl.HasFocus = true;
        }

        /// <summary>
        /// Runs the actions in the selected row's onF2Key value, which uses the same
        /// "action@p1,p2;..." syntax as onNodeSelected; only showOperations is handled and other
        /// names are ignored.
        /// </summary>
        public void Operations()
        {
            XmlAttribute attr = m_SelectedElement.Attributes["onF2Key"];

            if (attr == null) return;

            string s = attr.Value;

            foreach (string a in s.Split(new char[] { ';' }))
            {
                string[] actions = a.Split(new char[] { '@' });
                string action = actions[0];

                // Parameters are null when there is no '@'; ShowOperations reads parameters[0], so
                // a showOperations value needs its menu name after the '@'.
                string[] parameters = actions.Length > 1 ? actions[1].Split(new char[] { ',' }) : null;

                if (action == "showOperations")
                {
                    ShowOperations(parameters);
                }
            }
        }

        /// <summary>
        /// Moves the selection down one visible row: into the first child of an expanded row, else
        /// to the next sibling, else to the next sibling of the parent or grandparent; with no such
        /// row nothing changes.
        /// </summary>
        private void NavigateDown()
        {
            XmlNode nextNode = m_SelectedElement.NextSibling;

            // Reading Value directly relies on every row with children having a collapsed
            // attribute, which ParseDrives guarantees.
            if (m_SelectedElement.HasChildNodes && m_SelectedElement.Attributes["collapsed"].Value == "false")
            {
                nextNode = m_SelectedElement.FirstChild;
            }
            else
            {
                if (nextNode == null)
                {
                    // At the root the parent is the document, whose NextSibling is null, and the
                    // grandparent check stops there.
                    nextNode = m_SelectedElement.ParentNode.NextSibling;

                    if (nextNode == null && m_SelectedElement.ParentNode.ParentNode != null)
                    {
                        nextNode = m_SelectedElement.ParentNode.ParentNode.NextSibling;
                    }
                }
            }

            // Stays on the last visible row.
            if (nextNode == null) return;

            (nextNode as System.Xml.XmlElement).SetAttribute("selected", "true");
            // The new row is marked before the old mark is removed; only the attribute moves, and
            // the tree is redrawn from the whole document.
            m_SelectedElement.RemoveAttribute("selected");

            vdTreeView.SetTreeContents(m_DrivesXml);
        }

        /// <summary>
        /// Moves the selection up one visible row: to the parent when there is no previous sibling,
        /// otherwise to that sibling, or into its last child when it is expanded, and one level
        /// deeper again if that child is expanded too.
        /// </summary>
        private void NavigateUp()
        {
            XmlNode prevNode = m_SelectedElement.PreviousSibling;

            if (prevNode == null)
            {
                prevNode = m_SelectedElement.ParentNode;
            }
            else if (prevNode.HasChildNodes && prevNode.Attributes["collapsed"].Value == "false")
            {
                prevNode = prevNode.LastChild;

                if (prevNode.HasChildNodes && prevNode.Attributes["collapsed"].Value == "false")
                {
                    prevNode = prevNode.LastChild;
                }

            }

            // This is the stop at the top: the root's previous sibling is the XML declaration
            // written by WriteStartDocument, which has no children, so it is reached here and
            // nothing changes.
            if (prevNode.NodeType == System.Xml.XmlNodeType.XmlDeclaration)
                return;

            (prevNode as System.Xml.XmlElement).SetAttribute("selected", "true");
            m_SelectedElement.RemoveAttribute("selected");

            vdTreeView.SetTreeContents(m_DrivesXml);
        }

        /// <summary>
        /// Left key: collapses an expanded row, otherwise moves the selection to its parent; at the
        /// root, whose parent is the document, nothing changes and the tree is not redrawn.
        /// </summary>
        private void CollapseNode()
        {
            XmlAttribute isCollapsed = m_SelectedElement.Attributes["collapsed"];

            XmlNode parent = m_SelectedElement.ParentNode;

            // Rows without the attribute, such as drive rows, take the parent branch.
            if (isCollapsed != null && isCollapsed.Value == "false")
            {
                m_SelectedElement.Attributes["collapsed"].Value = "true";
            }
            else if (!(parent.NodeType == System.Xml.XmlNodeType.Document))
            {
                (parent as System.Xml.XmlElement).SetAttribute("selected", "true");
                m_SelectedElement.RemoveAttribute("selected");
            }
            else
            {
                return;
            }

            vdTreeView.SetTreeContents(m_DrivesXml);
        }

        /// <summary>
        /// Right key: expands a collapsed row, otherwise selects its first child; a row with
        /// neither stays as it is.
        /// </summary>
        private void ExpandNode()
        {
            XmlAttribute isCollapsed = m_SelectedElement.Attributes["collapsed"];

            XmlNode child = m_SelectedElement.FirstChild;

            if (isCollapsed != null && isCollapsed.Value == "true")
            {
                m_SelectedElement.Attributes["collapsed"].Value = "false";
            }
            else if (child != null)
            {
                (child as System.Xml.XmlElement).SetAttribute("selected", "true");
                m_SelectedElement.RemoveAttribute("selected");
            }
            else return;

            vdTreeView.SetTreeContents(m_DrivesXml);
        }

        /// <summary>
        /// Opens a submenu when the top list's selected entry is a "root" element: its children
        /// become a new list placed to its right and pushed above it, so Left later closes just the
        /// submenu.
        /// </summary>
        private void NavigateNode()
        {
            TCUserControl popup = PopupControls.Peek();

            if (popup is TCListView)
            {
                TCListView listView = popup as TCListView;

                if (listView.SelectedNode.Name != "root")
                    return;

                System.Xml.XmlDocument xmlDocument = new System.Xml.XmlDocument();

                // Wrapping the entry's inner XML in a new root gives the submenu its own document
                // in the shape CreateChoices produces.
                xmlDocument.LoadXml("<root>" + listView.SelectedNode.InnerXml + "</root>");

                // Selects the first child that is neither a separator nor disabled; First throws
                // if there is none.
                xmlDocument.SelectSingleNode("//root").ChildNodes.Cast<XmlElement>().First(n => n.Name != "separator" && n.Attributes["disabled"] == null).SetAttribute("selected", "true");

                // X starts at the parent list's right edge; Y uses 28 pixels per row (the
                // 672-pixel panel holds 24 rows), so SelectedIndex 3 puts the submenu 56 pixels
                // below the list's top.
                Point point = new Point() { X = listView.Location.X + listView.Width, Y = listView.Location.Y + ((listView.SelectedIndex - 1) * 28) };

                TCListView listView1 = new TCListView(xmlDocument, point);

                AddPopup(listView1);
            }
        }
        #endregion

        #region "Enter Key and Event Methods"

        /// <summary>
        /// Fills the page view from the selected row's onNodeSelected value. It is split on ';'
        /// into actions and each at '@' into a name and ','-separated parameters:
        /// "showGroup@2,True" runs ShowGroup with ["2","True"]. Unknown names are ignored.
        /// </summary>
        private void DoNodeEvents()
        {
            XmlAttribute attr = m_SelectedElement.Attributes["onNodeSelected"];

            if (attr == null) return;

            string s = attr.Value;

            foreach (string a in s.Split(new char[] { ';' }))
            {
                string[] actions = a.Split(new char[] { '@' });
                string action = actions[0];
                string[] parameters = actions.Length > 1 ? actions[1].Split(new char[] { ',' }) : null;

                if (action == "showDrive")
                {
                    ShowDrive(parameters);
                }
                if (action == "showDrives")
                {
                    ShowDrives();
                }
                if (action == "showGroup")
                {
                    ShowGroup(parameters);
                }
                if (action == "clearContents")
                {
                    ClearContents();
                }
            }
        }

        /// <summary>
        /// Performs the operation named by a node's onEnterKey value, "name" or "name@argument";
        /// the node is a tree row or a popup menu entry. Branches needing a group id take it from
        /// m_SelectedElement, the tree row, not from this node.
        /// </summary>
        private void DoEnterKey(System.Xml.XmlElement node)
        {
            XmlAttribute attr = node.Attributes["onEnterKey"];

            if (attr == null) return;

            string s = attr.Value;

            string[] actions = s.Split(new char[] { '@' });
            string action = actions[0];

            // Only the text after the first '@' is kept; it is a group id for initVD and hideVD
            // and a slot number for setState and copyback.
            string argument = actions.Length > 1 ? actions[1] : null;

            if (action == "createNew")
            {
                // Creation needs at least one unconfigured drive; with none, Enter does nothing,
                // matching the disabled menu entry built in CreateChoices.
                var unconfiguredDrives = Drives.Count(d => d.DriveGroup == null && d.HotspareGroup == -1);

                if (unconfiguredDrives == 0)
                    return;

                // Child forms are shown non-top-level inside a TCUserControl sized to them, so
                // they join the popup stack and get keys through PerformOnPopupControl.
                frmVDCreate vdCreate = new frmVDCreate { Drives = Drives, TopLevel = false, Parent = this, FormBorderStyle = FormBorderStyle.None };

                vdCreate.Show();

                // 15 pixels is one character column, so the form starts one column in from the
                // left edge.
                var popup = new TCUserControl { Size = vdCreate.Size, Location = new Point(15, 0) };

                popup.Controls.Add(vdCreate);

                // Saved so CloseCreateVD can restore the bar.
                m_LastShortcutKeys = vdPanel.GetShortcutKeys();

                vdPanel.SetShortcutKeys(new Dictionary<string, string> { { "F1", "Help" }, { "F12", "Ctlr" } });

                vdPanel.Refresh();

                AddPopup(popup);
            }
            else if (action == "clearConfig")
            {
                // (150, 84) is column 10, row 3 at 15 by 28 pixels per cell.
                TCUserControl pnlMessageBox = new TCUserControl { Location = new Point(150, 84) };

                frmMessageBox frmMessage = new frmMessageBox { TopLevel = false, Parent = this, FormBorderStyle = FormBorderStyle.None, Text = "Selecting this option will delete all virtual\\ndrives.\\n\\nAre you sure you want to clear the configuration?", BlockWidth = 60, BlockHeight = 17, ButtonOptions = MessageBoxButtons.YesNo };
                // Yes replaces the parent's drive list with a freshly loaded one and reloads every
                // form; any result closes the box.
                frmMessage.MessageBoxResult += new frmMessageBox.MessageBoxResultHandler((DialogResult dialogResult) =>
                {
                    if (dialogResult == DialogResult.Yes)
                    {
                        //Clear configurations
                        (ParentForm as frmSimulator).Drives = HardDrive.LoadHardDrives();

                        (ParentForm as frmSimulator).ReloadForms();
                    }

                    RemovePopup(pnlMessageBox);
                });
                frmMessage.Show();

                pnlMessageBox.Size = frmMessage.Size;
                pnlMessageBox.Controls.Add(frmMessage);

                AddPopup(pnlMessageBox);
            }
            else if (action == "changeDataProtection")
            {
                // Placement follows the current state: with protection on the box sits at column
                // 10, row 4 (150, 112); with it off, at column 15, row 3 (225, 84).
                TCUserControl pnlMessageBox = new TCUserControl { Location = new Point { X = (Globals.DataProtection ? 10 : 15) * 15, Y = (Globals.DataProtection ? 4 : 3) * 28 } };

                frmMessageBox frmMessage = new frmMessageBox { TopLevel = false, Parent = this, FormBorderStyle = FormBorderStyle.None, Text = Globals.DataProtection ? "If You disable data protection on the controller, you cannot enable it again. Protection can only be enabled at the time of virtual drive creation.\\n\\nAre you sure you want to disable Data protection?" : "Data protection has been enabled. you can now protect new virtual drives using drives that are capable of protection.", BlockWidth = Globals.DataProtection ? 60 : 50, BlockHeight = Globals.DataProtection ? 14 : 16, ButtonOptions = Globals.DataProtection ? MessageBoxButtons.YesNo : MessageBoxButtons.OK };

                frmMessage.MessageBoxResult += new frmMessageBox.MessageBoxResultHandler((DialogResult dialogResult) =>
                {
                    // With protection on the box offers Yes/No and only Yes switches it off; with
                    // it off the box offers only OK, so closing it always switches protection on.
                    if (dialogResult == DialogResult.Yes || dialogResult == DialogResult.OK)
                    {
                        Globals.DataProtection = !Globals.DataProtection;

                        (ParentForm as frmSimulator).ReloadForms();
                    }

                    RemovePopup(pnlMessageBox);
                });
                frmMessage.Show();

                pnlMessageBox.Size = frmMessage.Size;
                pnlMessageBox.Controls.Add(frmMessage);

                AddPopup(pnlMessageBox);
            }
            else if (action == "showMegaRaid")
            {
                // Opens the advanced software options form as a popup at column 5, row 1 (75, 28).
                frmMegaRAID frmMegaRaid = new frmMegaRAID { TopLevel = false, Parent = this, FormBorderStyle = FormBorderStyle.None };

                frmMegaRaid.Show();

                var popup = new TCUserControl { Size = frmMegaRaid.Size, Location = new Point(75, 28) };

                popup.Controls.Add(frmMegaRaid);

                // Saved so CloseMegaRaid can restore the bar.
                m_LastShortcutKeys = vdPanel.GetShortcutKeys();

                vdPanel.SetShortcutKeys(new Dictionary<string, string> { { "F1", "Help" }, { "F12", "Ctlr" } });

                vdPanel.Refresh();

                AddPopup(popup);
            }
            else if (action == "deleteVD")
            {
                // Confirmation box at column 10, row 3.
                TCUserControl pnlMessageBox = new TCUserControl { Location = new Point { X = 150, Y = 84 } };

                frmMessageBox frmMessage = new frmMessageBox { TopLevel = false, Parent = this, FormBorderStyle = FormBorderStyle.None, Text = "Selecting this option will delete all the virtual drives within this Drive Group!\\n           Are you sure?", BlockWidth = 60, BlockHeight = 17, ButtonOptions = MessageBoxButtons.YesNo };

                frmMessage.MessageBoxResult += new frmMessageBox.MessageBoxResultHandler((DialogResult dialogResult) =>
                {
                    if (dialogResult == DialogResult.Yes)
                    {
                        // Delete
                        var vdGroup = m_SelectedElement.Attributes["onNodeSelected"].Value;
                        // The id comes from the tree row: "showGroup@2,True" or "showGroup@2"
                        // becomes "showGroup@2" after the ',' split and "2" after the '@' split.
                        vdGroup = vdGroup.Split(new char[] { ',' })[0];
                        vdGroup = vdGroup.Split(new char[] { '@' })[1];
                        int dGroup = int.Parse(vdGroup);

                        foreach (HardDrive drive in Drives)
                        {
                            // Members of the group and its dedicated spares (HotspareGroup equal
                            // to the id) become unconfigured; global spares (-2) are left alone.
                            if ((drive.DriveGroup != null && drive.DriveGroup.Id == dGroup) || drive.HotspareGroup == dGroup)
                            {
                                drive.DriveGroup = null;
                                drive.HotspareGroup = -1;
                            }
                        }

                        // If no drive belongs to any group afterwards, the whole list is replaced
                        // by a fresh load, as Clear Configuration does.
                        if (Drives.Count(d => d.DriveGroup != null) == 0)
                        {
                            Drives = HardDrive.LoadHardDrives();
                        }

                        (ParentForm as frmSimulator).Drives = Drives;

                        (ParentForm as frmSimulator).ReloadForms();
                    }

                    // The box is removed after the reload, whatever the answer.
                    RemovePopup(pnlMessageBox);
                });
                frmMessage.Show();

                pnlMessageBox.Size = frmMessage.Size;
                pnlMessageBox.Controls.Add(frmMessage);

                AddPopup(pnlMessageBox);
            }
            else if (action == "addHotSpare")
            {
                // Same id extraction as deleteVD; the id reaches the hot spare form through its
                // Text property.
                string vdGroup = m_SelectedElement.Attributes["onNodeSelected"].Value;
                vdGroup = vdGroup.Split(new char[] { ',' })[0];
                vdGroup = vdGroup.Split(new char[] { '@' })[1];

                frmHotSpare frmHotSpares = new frmHotSpare { Drives = Drives, Text = vdGroup, TopLevel = false, Parent = this, FormBorderStyle = FormBorderStyle.None };

                frmHotSpares.Show();

                // Placed at column 12, row 2 (180, 56).
                var popup = new TCUserControl { Size = frmHotSpares.Size, Location = new Point(180, 2 * 28) };

                popup.Controls.Add(frmHotSpares);

                m_LastShortcutKeys = vdPanel.GetShortcutKeys();

                vdPanel.SetShortcutKeys(new Dictionary<string, string> { { "F1", "Help" }, { "F12", "Ctlr" } });

                vdPanel.Refresh();

                AddPopup(popup);
            }
            else if (action == "vdProperty")
            {
                // Same id extraction; the properties form receives it through Text.
                var vdGroup = m_SelectedElement.Attributes["onNodeSelected"].Value;
                vdGroup = vdGroup.Split(new char[] { ',' })[0];
                vdGroup = vdGroup.Split(new char[] { '@' })[1];

                frmVDProp frmVdProperty = new frmVDProp { Drives = Drives, Text = vdGroup, TopLevel = false, Parent = this, FormBorderStyle = FormBorderStyle.None };

                frmVdProperty.Show();

                // ReloadForm runs after Drives and Text are set and the form is shown.
                frmVdProperty.ReloadForm();

                var popup = new TCUserControl { Size = frmVdProperty.Size, Location = new Point(15, 28) };

                popup.Controls.Add(frmVdProperty);

                m_LastShortcutKeys = vdPanel.GetShortcutKeys();

                vdPanel.SetShortcutKeys(new Dictionary<string, string> { { "F1", "Help" }, { "F12", "Ctlr" } });

                vdPanel.Refresh();

                AddPopup(popup);
            }
            else if (action == "hideVDGroup")
            {
                // Hide Drive Group
                TCUserControl pnlMessageBox = new TCUserControl { Location = new Point { X = 150, Y = 112 } };

                // Box at column 10, row 4 (150, 112).
                frmMessageBox frmMessage = new frmMessageBox { TopLevel = false, Parent = this, FormBorderStyle = FormBorderStyle.None, Text = "This will set the access policy as hidden for all the VD's in this Drive Group.\\n\\nAre you sure you want to hide the Drive Group?", BlockWidth = 60, BlockHeight = 14, ButtonOptions = MessageBoxButtons.YesNo };

                frmMessage.MessageBoxResult += new frmMessageBox.MessageBoxResultHandler((DialogResult dialogResult) =>
                {
                    // The confirmation is removed first, so a success box pushed afterwards
                    // becomes the top popup.
                    RemovePopup(pnlMessageBox);

                    if (dialogResult == DialogResult.Yes)
                    {
                        // Hide Drive Group
                        var vdGroup = m_SelectedElement.Attributes["onNodeSelected"].Value;
                        vdGroup = vdGroup.Split(new char[] { ',' })[0];
                        vdGroup = vdGroup.Split(new char[] { '@' })[1];

                        // Sets Hidden on the group object of the first member with this id; no
                        // reload happens, and the next driveGroup menu reads the same flag to
                        // enable the other choice.
                        Drives.First(d => d.DriveGroup != null && d.DriveGroup.Id == int.Parse(vdGroup)).DriveGroup.Hidden = true;

                        var pnlMessageBox2 = new TCUserControl { Location = new Point { X = 225, Y = 140 } };

                        var frmMessage2 = new frmMessageBox { TopLevel = false, Parent = this, FormBorderStyle = FormBorderStyle.None, Text = "DG Hide Success.", BlockWidth = 50, BlockHeight = 12, ButtonOptions = MessageBoxButtons.OK };
                        frmMessage2.MessageBoxResult += new frmMessageBox.MessageBoxResultHandler((DialogResult dialogResult2) =>
                        {
                            RemovePopup(pnlMessageBox2);
                        });
                        frmMessage2.Show();

                        pnlMessageBox2.Size = frmMessage2.Size;
                        pnlMessageBox2.Controls.Add(frmMessage2);

                        AddPopup(pnlMessageBox2);
                    }
                });
                frmMessage.Show();

                pnlMessageBox.Size = frmMessage.Size;
                pnlMessageBox.Controls.Add(frmMessage);

                AddPopup(pnlMessageBox);
            }
            else if (action == "unhideVDGroup")
            {
                // Unhide Drive Group
                TCUserControl pnlMessageBox = new TCUserControl { Location = new Point { X = 150, Y = 112 } };

                frmMessageBox frmMessage = new frmMessageBox { TopLevel = false, Parent = this, FormBorderStyle = FormBorderStyle.None, Text = "This will clear the access policy as hidden for all the VD's in this Drive Group.\\n\\nAre you sure you want to unhide the Drive Group?", BlockWidth = 60, BlockHeight = 14, ButtonOptions = MessageBoxButtons.YesNo };

                frmMessage.MessageBoxResult += new frmMessageBox.MessageBoxResultHandler((DialogResult dialogResult) =>
                {
                    RemovePopup(pnlMessageBox);

                    if (dialogResult == DialogResult.Yes)
                    {
                        // Unhide Drive Group
                        var vdGroup = m_SelectedElement.Attributes["onNodeSelected"].Value;
                        vdGroup = vdGroup.Split(new char[] { ',' })[0];
                        vdGroup = vdGroup.Split(new char[] { '@' })[1];

                        Drives.First(d => d.DriveGroup != null && d.DriveGroup.Id == int.Parse(vdGroup)).DriveGroup.Hidden = false;

                        var pnlMessageBox2 = new TCUserControl { Location = new Point { X = 225, Y = 140 } };

                        var frmMessage2 = new frmMessageBox { TopLevel = false, Parent = this, FormBorderStyle = FormBorderStyle.None, Text = "DG Unhide Success.", BlockWidth = 50, BlockHeight = 12, ButtonOptions = MessageBoxButtons.OK };
                        frmMessage2.MessageBoxResult += new frmMessageBox.MessageBoxResultHandler((DialogResult dialogResult2) =>
                        {
                            RemovePopup(pnlMessageBox2);
                        });
                        frmMessage2.Show();

                        pnlMessageBox2.Size = frmMessage2.Size;
                        pnlMessageBox2.Controls.Add(frmMessage2);

                        AddPopup(pnlMessageBox2);
                    }
                });
                frmMessage.Show();

                pnlMessageBox.Size = frmMessage.Size;
                pnlMessageBox.Controls.Add(frmMessage);

                AddPopup(pnlMessageBox);
            }
            else if (action == "setState")
            {
                // Looks the drive up by parsed slot, so "03" and "3" find the same drive.
                HardDrive drive = Drives.First(d => int.Parse(d.SlotNumber) == int.Parse(argument));

                // The offline warning sits one row lower (Y 112) than the online warning (Y 84)
                // and is three rows shorter.
                TCUserControl pnlMessageBox = new TCUserControl { Location = new Point { X = 150, Y = (drive.Online ? 4 : 3) * 28 } };

                frmMessageBox frmMessage = new frmMessageBox { TopLevel = false, Parent = this, FormBorderStyle = FormBorderStyle.None, Text = drive.Online ? "Forcing a drive offline will cause the virtual drive to become degraded or failed.\\n\\n  Are you sure you want to continue?" : "Forcing a drive online will change the virtual drive state. The drive will be immediately available for all virtual drive operations and may lead to data corruption.\\n  Are you sure you want to continue?", BlockWidth = 60, BlockHeight = drive.Online ? 14 : 17, ButtonOptions = MessageBoxButtons.YesNo };

                frmMessage.MessageBoxResult += new frmMessageBox.MessageBoxResultHandler((DialogResult dialogResult) =>
                {
                    RemovePopup(pnlMessageBox);

                    if (dialogResult == DialogResult.Yes)
                    {
                        // Toggles the state; a drive just forced offline goes to ApplyHotspare,
                        // which may swap a spare in and release the drive, before the list is
                        // written back and every form reloaded.
                        drive.Online = !drive.Online;

                        if (!drive.Online)
                            ApplyHotspare(drive);

                        (ParentForm as IHardDrive).Drives = Drives;

                        (ParentForm as frmSimulator).ReloadForms();
                    }
                });
                frmMessage.Show();

                pnlMessageBox.Size = frmMessage.Size;
                pnlMessageBox.Controls.Add(frmMessage);

                AddPopup(pnlMessageBox);
            }
            else if (action == "initVD")
            {
                // Start FGI and Fast Init sit in the Initialization submenu, where Return removed
                // only the submenu; ClearAllPopup also removes the parent menu before the
                // confirmation opens.
                ClearAllPopup();

                TCUserControl pnlMessageBox = new TCUserControl { Location = new Point { X = 150, Y = 84 } };

                frmMessageBox frmMessage = new frmMessageBox { TopLevel = false, Parent = this, FormBorderStyle = FormBorderStyle.None, Text = "Initialization will destroy data on the virtual drive.\\n Are you sure you want to continue?", BlockWidth = 60, BlockHeight = 17, ButtonOptions = MessageBoxButtons.YesNo };

                frmMessage.MessageBoxResult += new frmMessageBox.MessageBoxResultHandler((DialogResult dialogResult) =>
                {
                    RemovePopup(pnlMessageBox);

                    if (dialogResult == DialogResult.Yes)
                    {
                        // A Yes only shows a completion message; no drive data changes.
                        TCUserControl pnlMessageBox2 = new TCUserControl { Location = new Point { X = 270, Y = 140 } };

                        frmMessageBox frmMessage2 = new frmMessageBox { TopLevel = false, Parent = this, FormBorderStyle = FormBorderStyle.None, Text = string.Format("Initialization complete on VD {0}", argument), BlockWidth = 44, BlockHeight = 11, ButtonOptions = MessageBoxButtons.OK };
                        frmMessage2.MessageBoxResult += new frmMessageBox.MessageBoxResultHandler((DialogResult dialogResult2) =>
                        {
                            RemovePopup(pnlMessageBox2);
                        });
                        frmMessage2.Show();

                        pnlMessageBox2.Size = frmMessage2.Size;
                        pnlMessageBox2.Controls.Add(frmMessage2);

                        AddPopup(pnlMessageBox2);
                    }
                });
                frmMessage.Show();

                pnlMessageBox.Size = frmMessage.Size;
                pnlMessageBox.Controls.Add(frmMessage);

                AddPopup(pnlMessageBox);
            }
            else if (action == "copyback")
            {
                // Copyback Start is also chosen from a submenu, so the parent menu is cleared as
                // well; the slot reaches the form through Text.
                ClearAllPopup();

                // The key bar is not swapped here, which is why CloseCopyback does not restore it.
                frmCopyback copyBack = new frmCopyback { Drives = Drives, Text = argument, TopLevel = false, Parent = this, FormBorderStyle = FormBorderStyle.None };

                copyBack.Show();

                var popup = new TCUserControl { Size = copyBack.Size, Location = new Point(180, 2 * 28) };

                popup.Controls.Add(copyBack);

                AddPopup(popup);
            }
            else if (action == "hideVD")
            {
                // The argument is the group id; the group of its first member decides whether the
                // message offers hiding or unhiding.
                var vdGroup = Drives.First(d => d.DriveGroup != null && d.DriveGroup.Id == int.Parse(argument));

                TCUserControl pnlMessageBox = new TCUserControl { Location = new Point { X = 150, Y = 112 } };

                frmMessageBox frmMessage = new frmMessageBox { TopLevel = false, Parent = this, FormBorderStyle = FormBorderStyle.None, Text = vdGroup.DriveGroup.Hidden ? "This will clear the access policy from hidden.\\n\\nAre you sure you want to unhide the VD?" : "This will set the access policy as hidden.\\n\\nAre you sure you want to hide the VD?", BlockWidth = 60, BlockHeight = 14, ButtonOptions = MessageBoxButtons.YesNo };

                frmMessage.MessageBoxResult += new frmMessageBox.MessageBoxResultHandler((DialogResult dialogResult) =>
                {
                    RemovePopup(pnlMessageBox);

                    if (dialogResult == DialogResult.Yes)
                    {
                        // Hide VD
                        vdGroup.DriveGroup.Hidden = !vdGroup.DriveGroup.Hidden;

                        var pnlMessageBox2 = new TCUserControl { Location = new Point { X = 225, Y = 140 } };

                        // Read after the toggle, so the message reports the new state.
                        var frmMessage2 = new frmMessageBox { TopLevel = false, Parent = this, FormBorderStyle = FormBorderStyle.None, Text = vdGroup.DriveGroup.Hidden ? "VD Hide Success." : "VD Unhide Success.", BlockWidth = 50, BlockHeight = 12, ButtonOptions = MessageBoxButtons.OK };
                        frmMessage2.MessageBoxResult += new frmMessageBox.MessageBoxResultHandler((DialogResult dialogResult2) =>
                        {
                            RemovePopup(pnlMessageBox2);
                        });
                        frmMessage2.Show();

                        pnlMessageBox2.Size = frmMessage2.Size;
                        pnlMessageBox2.Controls.Add(frmMessage2);

                        AddPopup(pnlMessageBox2);
                    }
                });
                frmMessage.Show();

                pnlMessageBox.Size = frmMessage.Size;
                pnlMessageBox.Controls.Add(frmMessage);

                AddPopup(pnlMessageBox);
            }
        }

        /// <summary>
        /// Closes the top popup, which must wrap the hot spare form as its first control, and
        /// restores the key bar saved when it opened. With toReload, that form's drive list becomes
        /// the parent's and every form reloads.
        /// </summary>
        public void CloseHotSpare(bool toReload)
        {
            TCUserControl popup = PopupControls.Peek();

            vdPanel.SetShortcutKeys(m_LastShortcutKeys);

            vdPanel.Refresh();

            RemovePopup(popup);

            // The popup is still referenced after removal, so its form's Drives can be read.
            if (toReload)
            {
                (ParentForm as IHardDrive).Drives = (popup.Controls[0] as IHardDrive).Drives;

                // Refresh all objects
                (ParentForm as frmSimulator).ReloadForms();
            }
        }

        /// <summary>
        /// Same as CloseHotSpare but leaves the key bar alone, since the copyback branch never
        /// replaced it.
        /// </summary>
        public void CloseCopyback(bool toReload)
        {
            TCUserControl popup = PopupControls.Peek();

            RemovePopup(popup);

            if (toReload)
            {
                (ParentForm as IHardDrive).Drives = (popup.Controls[0] as IHardDrive).Drives;

                // Refresh all objects
                (ParentForm as frmSimulator).ReloadForms();
            }
        }

        /// <summary>
        /// Restores the bar, drops the create form, and optionally reloads. After a drive was
        /// created, it then shows an initialisation message and/or opens hot spare management for
        /// the new group, as the globals request.
        /// </summary>
        public void CloseCreateVD(bool toReload)
        {
            // Peeked before removal, so this is the creation popup whose form supplies the new
            // drive list.
            TCUserControl popup = PopupControls.Peek();

            vdPanel.SetShortcutKeys(m_LastShortcutKeys);

            vdPanel.Refresh();

            RemovePopup(popup);

            if (toReload)
            {
                (ParentForm as IHardDrive).Drives = (popup.Controls[0] as IHardDrive).Drives;

                // Refresh all objects
                (ParentForm as frmSimulator).ReloadForms();
            }

            // Both follow-ups require a reload; Globals.DriveGroupId names the group they refer
            // to.
            if (toReload && Globals.InitializeVD)
            {
                TCUserControl pnlMessageBox = new TCUserControl { Location = new Point { X = 270, Y = 140 } };

                frmMessageBox frmMessage = new frmMessageBox { TopLevel = false, Parent = this, FormBorderStyle = FormBorderStyle.None, Text = string.Format("Initialization complete on VD {0}", Globals.DriveGroupId), BlockWidth = 44, BlockHeight = 11, ButtonOptions = MessageBoxButtons.OK };
                frmMessage.MessageBoxResult += new frmMessageBox.MessageBoxResultHandler((DialogResult dialogResult) =>
                {
                    RemovePopup(pnlMessageBox);
                });
                frmMessage.Show();

                pnlMessageBox.Size = frmMessage.Size;
                pnlMessageBox.Controls.Add(frmMessage);

                AddPopup(pnlMessageBox);
            }

            if (toReload && Globals.ConfigureVD)
            {
                // A detached element whose onNodeSelected is "vd@id" lets the addHotSpare branch's
                // split on ',' then '@' yield the new group's id.
                XmlDocument doc = new XmlDocument();

                XmlElement configure = (XmlElement)doc.CreateElement("configure");

                configure.SetAttribute("onNodeSelected", string.Format("vd@{0}", Globals.DriveGroupId));

                configure.SetAttribute("onEnterKey", "addHotSpare");

                // Temporarily make current selected node to configure
                var selected = m_SelectedElement;
                // The addHotSpare branch reads the id from m_SelectedElement, so this element is
                // swapped in for the call and the real selection restored afterwards; the hot
                // spare popup lands above any initialisation message.
                m_SelectedElement = configure;

                DoEnterKey(configure);

                // Re-asign the selection
                m_SelectedElement = selected;
            }
        }

        /// <summary>
        /// Same pattern as CloseHotSpare for the properties form.
        /// </summary>
        public void CloseVDProp(bool toReload)
        {
            TCUserControl popup = PopupControls.Peek();

            vdPanel.SetShortcutKeys(m_LastShortcutKeys);

            vdPanel.Refresh();

            RemovePopup(popup);

            if (toReload)
            {
                (ParentForm as IHardDrive).Drives = (popup.Controls[0] as IHardDrive).Drives;

                // Refresh all objects
                (ParentForm as frmSimulator).ReloadForms();
            }
        }

        /// <summary>
        /// Closes the advanced options popup and restores the bar; nothing is reloaded.
        /// </summary>
        public void CloseMegaRaid()
        {
            TCUserControl popup = PopupControls.Peek();

            vdPanel.SetShortcutKeys(m_LastShortcutKeys);

            vdPanel.Refresh();

            RemovePopup(popup);
        }

        private void ClearContents()
        {
            // A null content set empties the page.
            vdPageView.SetContents(null);
        }

        /// <summary>
        /// Page for one drive found by parsed slot; drives without a group show as Ready, hot
        /// spares included.
        /// </summary>
        private void ShowDrive(string[] parameters)
        {
            string slot = parameters[0];

            HardDrive drive = Drives.First(d => int.Parse(d.SlotNumber) == int.Parse(slot));

            string status = drive.DriveGroup == null ? "Ready" : drive.Online ? "Online" : "Offline";

            // Enclosure position is always 0, and "{3,-14}" pads "Slot" left-aligned to 14
            // characters, giving "Slot          : 3" for slot 3.
            string driveLabel = string.Format("State: {0}\nVendor: {1}\nEncl. Position: {2}\n{3,-14}: {4}", status, drive.DriveVendor, 0, "Slot", int.Parse(drive.SlotNumber));

            var pageContents = new Dictionary<string, string> { { "Drive:", driveLabel } };

            vdPageView.SetContents(pageContents);
        }

        private void ShowDrives()
        {
            // Virtual drives are counted as equal to drive groups, one per group.
            int drivesGroups = Drives.Where(d => d.DriveGroup != null).GroupBy(i => i.DriveGroup.Id).Count();
            string drvGroups = string.Format("Drive Groups: {0}\n", drivesGroups);

            int virtualDrives = drivesGroups;
            string vDrives = string.Format("Virtual Drives: {0}\n", virtualDrives);

            int drvs = Drives.Count;
            string drv = string.Format("Drives: {0}\n", drvs);


            // Dedicated spares have a non-negative HotspareGroup and global ones -2; each of these
            // two lines appears only when its count is non-zero.
            int dedHotSpare = Drives.Count(d => d.HotspareGroup >= 0);
            string ded = string.Format("Dedicated HS: {0}\n", dedHotSpare);

            int globalHotSpare = Drives.Count(d => d.HotspareGroup == -2);
            string gloHS = string.Format("Global HS: {0}\n", globalHotSpare);


            string storageName = string.Format("{0}{1}{2}{3}{4}", drvGroups, vDrives, drv, dedHotSpare != 0 ? ded : string.Empty, globalHotSpare != 0 ? gloHS: string.Empty);

            var pageContents = new Dictionary<string, string> { { "Controller:", storageName } };

            vdPageView.SetContents(pageContents);
        }

        /// <summary>
        /// Page for a group-related row. "showGroup@id" shows the virtual drive section and the
        /// group section; "showGroup@id,True" or "...,False" shows only the group section, with a
        /// protection line added for True.
        /// </summary>
        private void ShowGroup(string[] parameters)
        {
            string groupId = parameters.Length > 0 ? parameters[0] : null;
            string showProtection = parameters.Length > 1 ? parameters[1] : null;
            int group = int.Parse(groupId);

            // Virtual Drives
            HardDrive vDrive = Drives.First(d => d.DriveGroup != null && d.DriveGroup.Id == group);

            string state = string.Empty;

            var drvGroup = vDrive.DriveGroup;

            RAID vGroup = drvGroup.Configuration;

            var pageContent = new Dictionary<string, string> { };

            // Populate virtualDrives page information
            if (showProtection == null)
            {
                // Takes the second space-separated word of the level name, so the name must
                // contain a space.
                string level = RAID.GetLevelName(vGroup.Level).Split(new char[] { ' ' })[1];

                string vd = string.Format("Virtual Drive {0}:", group);

                // {0} is the level, {1} a 20-character horizontal line from Block.Horizontal, {2}
                // the state: Optimal with every member online, Degraded when some are offline but
                // the level is not RAID0 and at least one is online, Offline otherwise.
                string vdInfo = string.Format("State: {2}\nRAID Level: {0}\n{1}", level, Block.Horizontal(20), vGroup.PhysicalDrives.Any(d => !d.Online) ? (vGroup.Level != RAIDLevel.RAID0 && vGroup.PhysicalDrives.Count(d => d.Online) != 0) ? "Degraded" : "Offline" : "Optimal");

                pageContent.Add(vd, vdInfo);
            }

            // Populate drive page information
            state = string.Format("Drive Group {0}:", group);

            // Virtual Drives is fixed at 1, Free Areas is 1 when any space is free and 0
            // otherwise, and the dedicated spare line is omitted when HotSpareDrives is null; 3
            // drives, nothing free and no spares give "Drives: 3" and "Free Areas: 0".
            string stateInfo = string.Format("Virtual Drives: 1\nDrives: {0}\n{3}Free Cap.: {1}\nFree Areas: {2}", vGroup.PhysicalDrives.Count, StaticMethods.FormatBytes(vGroup.Available, "{0:0.00} {1}"), vGroup.Available > 0 ? 1 : 0, vGroup.HotSpareDrives == null ? "" : string.Format("Dedicated HS: {0}\n", vGroup.HotSpareDrives.Count));

            stateInfo = (showProtection != null && Boolean.Parse(showProtection)) ? stateInfo + "\nProtection : N/A" : stateInfo;

            pageContent.Add(state, stateInfo);

            vdPageView.SetContents(pageContent);
        }

        /// <summary>
        /// Opens the F2 menu of the given type next to the selected tree row.
        /// </summary>
        private void ShowOperations(string[] parameters)
        {
            string optype = parameters[0];

            string nodeText = vdTreeView.DrawNodeText(m_SelectedElement);

            System.Xml.XmlDocument xmlDocument = CreateChoices(optype);

            // X follows the row's drawn text at 15 pixels per character; Y is the row index times
            // 28 below the tree's top.
            Point point = new Point() { X = vdTreeView.Location.X + nodeText.Length * 15, Y = vdTreeView.Location.Y + ((vdTreeView.SelectedRowIndex) * 28) };

            TCListView listView = new TCListView(xmlDocument, point);

            int yOffset = point.Y + listView.Height;

            // 28*22 = 616 is the tree's bottom edge (Y 28 plus height 588); a list reaching past
            // it moves up by the overflow, so a top of 560 with height 112 ends at 672 and moves
            // up 56 to 504.
            if (yOffset >= 28*22)
            {
                listView.Location = new Point() { X = listView.Location.X, Y = listView.Location.Y - (yOffset - 28*22) };
            }

            AddPopup(listView);
        }

        /// <summary>
        /// Builds menu XML: "choices" entries whose onEnterKey runs through DoEnterKey, "separator"
        /// lines, and nested "root" elements that open as submenus with Right; "disabled" marks
        /// entries that cannot be selected. The operation is "menu", "driveGroup", "virtualDrive"
        /// or "physicalDrive".
        /// </summary>
        private XmlDocument CreateChoices(string operation)
        {
            System.Xml.XmlDocument xmlDocument = new System.Xml.XmlDocument();

            using (System.IO.MemoryStream ms = new System.IO.MemoryStream())
            {
                XmlWriterSettings settings = new System.Xml.XmlWriterSettings { Encoding = System.Text.Encoding.UTF8, Indent = true, IndentChars = "\t" };

                using (XmlWriter xmlWriter = System.Xml.XmlWriter.Create(ms, settings))
                {
                    xmlWriter.WriteStartDocument();   // Xml Head

                    xmlWriter.WriteStartElement("root");    // Node start

                    if (operation == "menu")
                    {
                        int unconfiguredDrives = Drives.Count(d => d.DriveGroup == null && d.HotspareGroup == -1);

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Create Virtual Drive");

                        // Disabled when no drive is unconfigured, matching the check in
                        // DoEnterKey's createNew branch.
                        if (unconfiguredDrives == 0)
                            xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteAttributeString("onEnterKey", "createNew");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("separator");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Clear Configuration");

                        xmlWriter.WriteAttributeString("onEnterKey", "clearConfig");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("separator");

                        xmlWriter.WriteEndElement(); // Node End

                        // A nested "root" makes this a submenu entry, disabled here and with no
                        // children.
                        xmlWriter.WriteStartElement("root");

                        xmlWriter.WriteAttributeString("text", "Foreign Config");

                        xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("separator");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Manage Preserved Cache");

                        xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("separator");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("root");

                        xmlWriter.WriteAttributeString("text", "Drive Security");

                        xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("separator");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        // The label names what Enter will do given the current
                        // Globals.DataProtection.
                        xmlWriter.WriteAttributeString("text", string.Format("{0}", Globals.DataProtection ? "Disable Data Protection" : "Enable Protection"));

                        xmlWriter.WriteAttributeString("onEnterKey", "changeDataProtection");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("separator");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Advanced Software Options");

                        xmlWriter.WriteAttributeString("onEnterKey", "showMegaRaid");

                        xmlWriter.WriteEndElement(); // Node End
                    }

                    if (operation == "driveGroup")
                    {
                        // The group id comes from the selected tree row, as in DoEnterKey.
                        var vdGroup = m_SelectedElement.Attributes["onNodeSelected"].Value;
                        vdGroup = vdGroup.Split(new char[] { ',' })[0];
                        vdGroup = vdGroup.Split(new char[] { '@' })[1];

                        var level = Drives.First(d => d.DriveGroup != null && d.DriveGroup.Id == int.Parse(vdGroup)).DriveGroup.Configuration.Level;

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Add New VD");

                        xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("separator");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Manage Ded. HS");
                        // Dedicated spares cannot be managed for RAID0 groups, matching the
                        // "Unusable" label in the tree.
                        if (level == RAIDLevel.RAID0) xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteAttributeString("onEnterKey", "addHotSpare");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("separator");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Delete Drive Group   ");

                        xmlWriter.WriteAttributeString("onEnterKey", "deleteVD");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("separator");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Secure Drive Group");

                        xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("separator");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Disable Protection");

                        xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("separator");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Break Mirror");

                        xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Join Mirror");

                        xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("separator");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Expand Size");

                        xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Hide Drive Group");

                        xmlWriter.WriteAttributeString("onEnterKey", "hideVDGroup");

                        // Only one of Hide and Unhide is enabled, decided by the group's Hidden
                        // flag.
                        if (Drives.First(d => d.DriveGroup != null && d.DriveGroup.Id == int.Parse(vdGroup)).DriveGroup.Hidden)
                            xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Unhide Drive Group");

                        xmlWriter.WriteAttributeString("onEnterKey", "unhideVDGroup");

                        if (!Drives.First(d => d.DriveGroup != null && d.DriveGroup.Id == int.Parse(vdGroup)).DriveGroup.Hidden)
                            xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteEndElement(); // Node End
                    }

                    if (operation == "virtualDrive")
                    {
                        // Same group id extraction in one expression.
                        var vdGroup = m_SelectedElement.Attributes["onNodeSelected"].Value.Split(new char[] { ',' })[0].Split(new char[] { '@' })[1];

                        xmlWriter.WriteStartElement("root");        // Initialization

                        xmlWriter.WriteAttributeString("text", "Initialization");

                        // Actions
                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Start FGI");

                        // The group id is appended so DoEnterKey's initVD branch receives it as
                        // its argument.
                        xmlWriter.WriteAttributeString("onEnterKey", "initVD@" + vdGroup);

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Stop Init");

                        xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Fast Init");

                        xmlWriter.WriteAttributeString("onEnterKey", "initVD@" + vdGroup);

                        xmlWriter.WriteEndElement(); // Node End


                        xmlWriter.WriteStartElement("separator");

                        xmlWriter.WriteEndElement(); // Node End


                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Suspend BGI   ");

                        xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Resume  BGI");

                        xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Stop  BGI");

                        xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("root");        // Consistency Check

                        xmlWriter.WriteAttributeString("text", "Consistency Check");

                        xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteEndElement(); // Node End


                        xmlWriter.WriteStartElement("separator");

                        xmlWriter.WriteEndElement(); // Node End


                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Delete VD");

                        // Uses the same deleteVD action as Delete Drive Group, since each group
                        // holds one virtual drive on this screen.
                        xmlWriter.WriteAttributeString("onEnterKey", "deleteVD");

                        xmlWriter.WriteEndElement(); // Node End


                        xmlWriter.WriteStartElement("separator");

                        xmlWriter.WriteEndElement(); // Node End


                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Properties");

                        xmlWriter.WriteAttributeString("onEnterKey", "vdProperty");

                        xmlWriter.WriteEndElement(); // Node End


                        xmlWriter.WriteStartElement("separator");

                        xmlWriter.WriteEndElement(); // Node End


                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Expand VD Size");

                        xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("separator");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("root");        // Erase VD

                        xmlWriter.WriteAttributeString("text", "Erase VD");

                        // Actions
                        xmlWriter.WriteStartElement("choices");

                        // The erase entries have no onEnterKey, so Return on them only closes the
                        // submenu.
                        xmlWriter.WriteAttributeString("text", "Simple");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Normal");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Thorough");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Stop Erase   ");

                        xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteEndElement(); // Node End


                        bool isHidden = Drives.First(d => d.DriveGroup != null && d.DriveGroup.Id == int.Parse(vdGroup)).DriveGroup.Hidden;

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", isHidden ? "Unhide VD" : "Hide VD");

                        // Hide and unhide share one action, which toggles the flag.
                        xmlWriter.WriteAttributeString("onEnterKey", "hideVD@" + vdGroup);

                        xmlWriter.WriteEndElement(); // Node End
                    }

                    if (operation == "physicalDrive")
                    {
                        // Physical drive rows carry "showDrive@slot", so the slot is the text
                        // after '@'.
                        HardDrive drive = Drives.First(d => int.Parse(d.SlotNumber) == int.Parse(m_SelectedElement.Attributes["onNodeSelected"].Value.Split(new char[] { '@' })[1]));

                        xmlWriter.WriteStartElement("root");        // Rebuild

                        xmlWriter.WriteAttributeString("text", "Rebuild");

                        xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("separator");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("root");        // Copyback

                        xmlWriter.WriteAttributeString("text", "Copyback");

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Start");

                        // The raw SlotNumber is passed here, while setState gets the parsed value;
                        // both handlers compare after int.Parse.
                        xmlWriter.WriteAttributeString("onEnterKey", "copyback@" + drive.SlotNumber);

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Suspend  ");

                        xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Resume");

                        xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Stop");

                        xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteEndElement(); // Node End


                        xmlWriter.WriteStartElement("separator");

                        xmlWriter.WriteEndElement(); // Node End


                        xmlWriter.WriteStartElement("root");

                        xmlWriter.WriteAttributeString("text", "Locate");

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Start   ");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Stop");

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteEndElement(); // Node End


                        xmlWriter.WriteStartElement("separator");

                        xmlWriter.WriteEndElement(); // Node End


                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Place Drive Online");

                        // Only one of Online and Offline is enabled; both send the same setState
                        // action, which toggles the drive.
                        if (drive.Online)
                            xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteAttributeString("onEnterKey", "setState@" + int.Parse(drive.SlotNumber));

                        xmlWriter.WriteEndElement(); // Node End

                        xmlWriter.WriteStartElement("choices");

                        xmlWriter.WriteAttributeString("text", "Place Drive Offline  ");

                        if (!drive.Online)
                            xmlWriter.WriteAttributeString("disabled", "true");

                        xmlWriter.WriteAttributeString("onEnterKey", "setState@" + int.Parse(drive.SlotNumber));

                        xmlWriter.WriteEndElement(); // Node End
                    }

                    // Closes the outer root.
                    xmlWriter.WriteEndElement(); // Document End

                    xmlWriter.WriteEndDocument();
                }

                ms.Flush();

                ms.Position = 0;

                xmlDocument.Load(ms);

                // Preselects the first enabled, non-separator entry of the outer root, which is
                // the first "root" in document order; each of the four menus has at least one such
                // entry.
                xmlDocument.SelectSingleNode("//root").ChildNodes.Cast<XmlElement>().First(n => n.Name != "separator" && n.Attributes["disabled"] == null).SetAttribute("selected", "true");
            }

            return xmlDocument;
        }

        /// <summary>
        /// Runs after a member was forced offline: a dedicated spare of its group is used first,
        /// otherwise the first global spare. The spare joins the group in the drive's place, and
        /// the drive is marked online and released as unconfigured. RAID0 groups get no spare.
        /// </summary>
        private void ApplyHotspare(HardDrive drive)
        {
            var vdGroup = drive.DriveGroup;

            var hotSpares = vdGroup.Configuration.HotSpareDrives; // Dedicated Hot Spare  

            var gHotSpares = Drives.Where(d => d.HotspareGroup == -2); // Global Hot Spare


            if (vdGroup.Configuration.Level == RAIDLevel.RAID0) return;

            // This method sets the list to null when it takes the last spare, and First() relies
            // on a non-null list holding at least one.
            if (hotSpares != null)
            {
                HardDrive shs = hotSpares.First();
                shs.DriveGroup = vdGroup;
                shs.HotspareGroup = -1;
                hotSpares.Remove(shs);

                // The failed member is swapped out for the spare; after the reset below it appears
                // under Unconfigured Drives.
                vdGroup.Configuration.PhysicalDrives.Remove(drive);
                vdGroup.Configuration.PhysicalDrives.Add(shs);

                if (!hotSpares.Any())
                {
                    vdGroup.Configuration.HotSpareDrives = null;
                }

                drive.Online = true;
                drive.HotspareGroup = -1;
                drive.DriveGroup = null;
            }
            else if (gHotSpares.Any())
            {
                // gHotSpares is evaluated over Drives only here; setting HotspareGroup to -1 takes
                // the spare out of the global pool.
                HardDrive hs = gHotSpares.First();
                hs.DriveGroup = vdGroup;

                hs.HotspareGroup = -1;

                vdGroup.Configuration.PhysicalDrives.Remove(drive);
                vdGroup.Configuration.PhysicalDrives.Add(hs);

                drive.Online = true;
                drive.HotspareGroup = -1;
                drive.DriveGroup = null;
            }
        }

        #endregion

        #region "IPopupControl Members"

        /// <summary>
        /// Open popups; the top one receives every key.
        /// </summary>
        public Stack<TCUserControl> PopupControls { get; set; }

        public bool HasActivePopup()
        {
            return PopupControls.Any();
        }

        /// <summary>
        /// Adds the popup to the form, repaints it, brings it above the other controls and pushes
        /// it.
        /// </summary>
        public void AddPopup(TCUserControl popupControl)
        {
            Controls.Add(popupControl);
            popupControl.Invalidate();
            popupControl.BringToFront();
            PopupControls.Push(popupControl);
        }

        /// <summary>
        /// Removes the given control from the form but pops the stack's top, so callers pass the
        /// top popup.
        /// </summary>
        public void RemovePopup(TCUserControl popupControl)
        {
            Controls.Remove(popupControl);
            PopupControls.Pop();       
        }

        public void ClearAllPopup()
        {
            // ToArray takes a snapshot because RemovePopup pops during the loop; popups are
            // removed from top to bottom.
            foreach(TCUserControl p in PopupControls.ToArray())
                RemovePopup(p);
        }

        /// <summary>
        /// List popups handle keys here: Up and Down move, Right opens a submenu, Left, Space,
        /// Escape and Tab close the top list, Return closes it and runs the chosen entry. Other
        /// popups pass the key to their hosted form, which must implement ITerminalControl.
        /// </summary>
        public void PerformOnPopupControl(Keys key)
        {
            TCUserControl popup = PopupControls.Peek();

            if (popup is TCListView)
            {
                TCListView listView = popup as TCListView;

                if (key == Keys.Down)
                {
                    listView.NavigateDown();
                }
                else if (key == Keys.Up)
                {
                    listView.NavigateUp();
                }
                else if (key == Keys.Right)
                {
                    NavigateNode();
                }
                else if (key == Keys.Left)
                {
                    RemovePopup(popup);
                }
                else if (key == Keys.Return)
                {
                    // Removing first means popups pushed by the action go on top, and
                    // m_SelectedElement still points at the tree row the action works on.
                    RemovePopup(popup);
                    DoEnterKey(listView.SelectedNode);
                }
                else if (key == Keys.Space || key == Keys.Escape || key == Keys.Tab)
                {
                    RemovePopup(popup);
                }
            }
            else if (popup != null)
            {
                // The hosted form is the popup's first control, as added in DoEnterKey.
                Control control = popup.Controls[0];
                (control as ITerminalControl).PerformKey(key);
            }
        }

        #endregion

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
            // components is disposed only on an explicit dispose, when it was created.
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
            this.vdPanel = new TerminalControls.TCPanel();
            this.vdTreeView = new TerminalControls.TCTreeView();
            this.vdPageView = new TerminalControls.TCPageView();
            this.SuspendLayout();
            // 
            // vdPanel
            // 
            this.vdPanel.AnchoredControl = null;
            this.vdPanel.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.vdPanel.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.vdPanel.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.vdPanel.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.vdPanel.BlockHeight = 24;
            this.vdPanel.BlockWidth = 80;
            this.vdPanel.DrawingType = TerminalControls.TCPanel.BoxDrawingType.Single;
            this.vdPanel.Enabled = false;
            this.vdPanel.Font = new System.Drawing.Font("Classic Console", 28F);
            this.vdPanel.HasFocus = false;
            this.vdPanel.Location = new System.Drawing.Point(0, 0);
            this.vdPanel.Margin = new System.Windows.Forms.Padding(0);
            this.vdPanel.Name = "vdPanel";
            this.vdPanel.Size = new System.Drawing.Size(1200, 672);
            this.vdPanel.SplitIndex = 55;
            this.vdPanel.TabIndex = 0;
            this.vdPanel.TabStop = false;
            this.vdPanel.Text = "vdPanel";
            this.vdPanel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.vdPanel.TextColor = System.Drawing.Color.DarkBlue;
            this.vdPanel.TextColorAlternate = System.Drawing.Color.MediumTurquoise;
            // 
            // vdTreeView
            // 
            this.vdTreeView.AnchoredControl = null;
            this.vdTreeView.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.vdTreeView.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.vdTreeView.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.vdTreeView.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.vdTreeView.BlockHeight = 21;
            this.vdTreeView.BlockWidth = 54;
            this.vdTreeView.Enabled = false;
            this.vdTreeView.Font = new System.Drawing.Font("Classic Console", 28F);
            this.vdTreeView.HasFocus = false;
            this.vdTreeView.Location = new System.Drawing.Point(15, 28);
            this.vdTreeView.Margin = new System.Windows.Forms.Padding(0);
            this.vdTreeView.Name = "vdTreeView";
            this.vdTreeView.Size = new System.Drawing.Size(810, 588);
            this.vdTreeView.TabIndex = 1;
            this.vdTreeView.TabStop = false;
            this.vdTreeView.Text = "tcTreeView1";
            this.vdTreeView.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.vdTreeView.TextColor = System.Drawing.Color.White;
            this.vdTreeView.TextColorAlternate = System.Drawing.Color.Cyan;
            // 
            // vdPageView
            // 
            this.vdPageView.AnchoredControl = null;
            this.vdPageView.AnchoredFrom = System.Drawing.ContentAlignment.MiddleCenter;
            this.vdPageView.AnchoredTo = System.Drawing.ContentAlignment.MiddleCenter;
            this.vdPageView.BackgroundColorActive = System.Drawing.Color.DarkBlue;
            this.vdPageView.BackgroundColorInactive = System.Drawing.Color.MediumTurquoise;
            this.vdPageView.BlockHeight = 21;
            this.vdPageView.BlockWidth = 23;
            this.vdPageView.Enabled = false;
            this.vdPageView.Font = new System.Drawing.Font("Classic Console", 28F);
            this.vdPageView.HasFocus = false;
            this.vdPageView.Location = new System.Drawing.Point(840, 28);
            this.vdPageView.Margin = new System.Windows.Forms.Padding(0);
            this.vdPageView.Name = "vdPageView";
            this.vdPageView.PageButton = TerminalControls.TCPageView.PageButtonType.SingleButton;
            this.vdPageView.PageTextFormat = "<GoToPage:{0}>";
            this.vdPageView.Size = new System.Drawing.Size(345, 588);
            this.vdPageView.SubInfoText = null;
            this.vdPageView.TabIndex = 2;
            this.vdPageView.TabStop = false;
            this.vdPageView.Text = "tcPageView1";
            this.vdPageView.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.vdPageView.TextColor = System.Drawing.Color.DarkBlue;
            this.vdPageView.TextColorAlternate = System.Drawing.Color.White;
            this.vdPageView.TitlePageFormat = "";
            // 
            // frmVD
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1200, 644);
            this.Controls.Add(this.vdPageView);
            this.Controls.Add(this.vdTreeView);
            this.Controls.Add(this.vdPanel);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "frmVD";
            this.Text = "frmVD";
            this.Load += new System.EventHandler(this.frmVD_Load);
            this.Shown += new System.EventHandler(this.frmVD_Shown);
            this.ResumeLayout(false);

        }


        #endregion

        /// <summary>
        /// Frame of the screen, holding the title and the shortcut bar.
        /// </summary>
        private TCPanel vdPanel;
        /// <summary>
        /// Tree drawn from m_DrivesXml; the only control in TCUserControls.
        /// </summary>
        private TCTreeView vdTreeView;
        /// <summary>
        /// Details page filled by ShowDrive, ShowDrives, ShowGroup and ClearContents.
        /// </summary>
        private TCPageView vdPageView;
    }
}
