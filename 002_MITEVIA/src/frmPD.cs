/*
 * Shows the parent form's drive list as a table, shows the highlighted drive's details in a side
 * page, and lets the user change a drive's state through popup menus driven by key presses. Drives
 * are turned into an XML table whose rows carry a selected flag and action strings such as
 * showDrive@7; DoNodeEvents, Operations and DoEnterKey split these strings on ';' and '@' to
 * dispatch them. Keys arrive through PerformKey. The top popup on the PopupControls stack gets
 * them first; otherwise they move focus among the three controls or move the table selection. The
 * drive actions write the Drives list back to the parent form and ask frmSimulator to reload, and
 * ReloadForm rebuilds the table from the parent's list. A drive's HotspareGroup is -1 for no hot
 * spare, -2 for a global one, and otherwise the Id of the drive group it serves.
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
    public partial class frmPD : HostedForm, ITerminalControl, IPopupControl, IHardDrive
    {
        #region IHardDrive Members
        /// <summary>
        /// XML built by ParseDrives: one columns element whose attributes name the headers and
        /// whose rows children are the drives. It is the table's content and is edited in place
        /// when the selection moves.
        /// </summary>
        private XmlDocument m_DrivesXml;
        /// <summary>
        /// The row carrying selected="true". DoNodeEvents and Operations read their action strings
        /// from it, and PerformKey refreshes it by XPath after each table move.
        /// </summary>
        private XmlElement m_SelectedElement;
        /// <summary>
        /// The drives taken from the parent form in ReloadForm. The action handlers look drives up
        /// here by slot number and hand the list back to the parent after changing it.
        /// </summary>
        public List<HardDrive> Drives { get; set; }

        #endregion

        #region Constructor

        public frmPD()
        {
            InitializeComponent();
        }

        #endregion

        #region Events

        /// <summary>
        /// Sets the title and shortcut legend and registers the focusable controls. Their order in
        /// TCUserControls is the order NextChild and PrevChild step through.
        /// </summary>
        private void frmPD_Load(object sender, EventArgs e)
        {
            pdPanel.Text = " Drive Management ";

            pdPanel.SetShortcutKeys(new Dictionary<string, string>()
            {
                {"F1", "Help"
                },
                
                {"F2", "Operations"
                },

                {"F5", "Refresh"
                },

                {"Ctrl-N", "Next Page"
                },

                {"Ctrl-P", "Prev Page"
                },

                {"F12", "Ctlr"
                }
            });

            #region Assigning TCUserControls to a List

            // The lists are created only while still null, so lists set earlier are kept.
            if (this.TCUserControls == null)
                this.TCUserControls = new List<TCUserControl>();
            if (this.PopupControls == null)
                this.PopupControls = new Stack<TCUserControl>();

            this.TCUserControls.Add(tcLabel1);
            this.TCUserControls.Add(pdTableView);
            this.TCUserControls.Add(pdPageView);

            // Starting on the last control, the page view, makes the NextChild in frmPD_Shown
            // bounce back to the table, because the last control has no next one.
            this.ActiveTerminalControl = this.TCUserControls.Last();

            #endregion
        }

        /// <summary>
        /// Fills the table, moves focus onto it and shows the first drive's details.
        /// </summary>
        private void frmPD_Shown(object sender, EventArgs e)
        {
            ReloadForm();
            NextChild();

            DoNodeEvents();
        }

        #endregion

        #region Display-Control

        public void ReloadForm()
        {
            // The parent form must implement IHardDrive. The list is read afresh on every reload,
            // so changes pushed to the parent appear here.
            Drives = (this.ParentForm as IHardDrive).Drives;
            m_DrivesXml = ParseDrives(Drives);
            // Rebuilding the XML puts the selection back on the first row, so a reload drops the
            // previous highlight.
            m_SelectedElement = m_DrivesXml.SelectSingleNode("//rows[@selected='true']") as XmlElement;
            pdTableView.SetTableContents(m_DrivesXml);

            // Refreshes the detail page for the newly selected row.
            DoNodeEvents();
        }

        /// <summary>
        /// Writes the table into a memory stream with XmlWriter and loads it back as an
        /// XmlDocument. Column headers are attributes column0 to column5 of the columns element,
        /// each "Name,width". Each drive becomes a rows element with attributes under the same
        /// names, plus the onNodeSelected and onF2Key action strings.
        /// </summary>
        private XmlDocument ParseDrives(List<HardDrive> drives)
        {
            XmlDocument retDoc = new XmlDocument();

            using (MemoryStream xmlStream = new MemoryStream())
            {
                XmlWriterSettings iSettings = new XmlWriterSettings()
                {
                    Encoding = Encoding.UTF8,
                    Indent = true,
                    IndentChars = "\t"
                };

                string temp = string.Empty;

                int iCtr = 0;
                using (XmlWriter xmlWriter = XmlWriter.Create(xmlStream, iSettings))
                {
                    xmlWriter.WriteStartDocument();
                    xmlWriter.WriteStartElement("columns");

                    iCtr = 0;
                    // iCtr numbers the attributes in writing order, so headers and cells line up
                    // by name: the third header and each row's capacity are both column2.
                    xmlWriter.WriteAttributeString("column" + (iCtr++), "Slot,-8");
                    xmlWriter.WriteAttributeString("column" + (iCtr++), "Type,-8");
                    xmlWriter.WriteAttributeString("column" + (iCtr++), "Capacity,-11");
                    xmlWriter.WriteAttributeString("column" + (iCtr++), "State,-8");
                    xmlWriter.WriteAttributeString("column" + (iCtr++), "DG,-4");
                    xmlWriter.WriteAttributeString("column" + (iCtr++), "Vendor,-7");

                    foreach (HardDrive drive in drives)
                    {
                        xmlWriter.WriteStartElement("rows");
                        // SlotNumber is parsed as an integer, so "07" yields 7 and the action
                        // strings below carry 7.
                        int driveSlot = int.Parse(drive.SlotNumber);

                        DriveGroup driveGroup = drive.DriveGroup;
                        // raid is read only when the drive has a group. A drive without one gets
                        // level -1, which never earns the S- prefix.
                        RAID raid = driveGroup == null ? null : driveGroup.Configuration;
                        int raidLevel = driveGroup == null ? -1 : (int)raid.Level;

                        iCtr = 0;
                        // Slot 7 gives "--:--:07"; slots of 100 or more show all their digits.
                        temp = string.Format("--:--:{0:00}", driveSlot);
                        xmlWriter.WriteAttributeString("column" + (iCtr++), temp);
                        temp = drive.DriveType;
                        xmlWriter.WriteAttributeString("column" + (iCtr++), temp);
                        temp = StaticMethods.FormatBytes(ulong.Parse(drive.DriveCapacity), "{0:0.00} {1}");
                        xmlWriter.WriteAttributeString("column" + (iCtr++), temp);
                        // Precedence: no group and HotspareGroup -1 gives UG; any other
                        // HotspareGroup gives Hotspare, even when a group is set; otherwise the
                        // Online flag picks Online or Offline. A grouped drive with HotspareGroup
                        // -1 and Online false shows Offline.
                        temp = drive.DriveGroup == null && drive.HotspareGroup == -1 ? 
                            "UG" : 
                            drive.HotspareGroup != -1 ?
                                "Hotspare" : drive.Online ?
                                    "Online" : "Offline";
                        xmlWriter.WriteAttributeString("column" + (iCtr++), temp);
                        // Group Id 3 prints as "03". When the RAID level cast to int is 4 or more,
                        // it becomes "S-03".
                        temp = driveGroup == null ? "-" : string.Format("{0:00}", driveGroup.Id);
                        temp = raidLevel >= 4 ? "S-" + temp : temp;
                        xmlWriter.WriteAttributeString("column" + (iCtr++), temp);
                        temp = drive.DriveVendor;
                        xmlWriter.WriteAttributeString("column" + (iCtr++), temp);

                        //Onselect
                        xmlWriter.WriteAttributeString("onNodeSelected", "showDrive@" + driveSlot);
                        //onF2Key
                        xmlWriter.WriteAttributeString("onF2Key", "showOperations@" + driveSlot);

                        // Closes the row after its action attributes. The slot after '@' lets
                        // ShowDrive and ShowOperations find this drive again in Drives.
                        xmlWriter.WriteEndElement();
                    }

                    xmlWriter.WriteEndElement();
                    xmlWriter.WriteEndDocument();
                }

                // The writer has already been disposed, so its output is in the stream. The
                // position must go back to 0, or Load would start reading at the end.
                xmlStream.Flush();
                xmlStream.Position = 0;
                // Load drops the indentation whitespace, since PreserveWhitespace is false by
                // default, so the rows are direct siblings for NavigateUp and NavigateDown. The
                // first rows element is then marked selected, which requires at least one drive.
                retDoc.Load(xmlStream);

                (retDoc.SelectSingleNode("//columns//rows") as XmlElement).SetAttribute("selected", "true");
            }
            return retDoc;
        }

        #endregion

        #region IShortcutKeys Members

        /// <summary>
        /// Focus order of the form's own controls: tcLabel1, pdTableView, pdPageView.
        /// </summary>
        public List<TCUserControl> TCUserControls { get; set; }

        /// <summary>
        /// The control that receives keys when no popup is open. NextChild and PrevChild keep its
        /// HasFocus flag in step.
        /// </summary>
        public TCUserControl ActiveTerminalControl { get; set; }
        #endregion

        #region PerformKeys
        /// <summary>
        /// Routes a key: an open popup takes it, Tab moves focus on, and otherwise the focused
        /// control decides.
        /// </summary>
        public void PerformKey(Keys key)
        {
            if (HasActivePopup())
            {
                PerformOnPopupControl(key);
            }
            else if (key == Keys.Tab)
            {
                NextChild();
            }
            else if (this.ActiveTerminalControl == pdTableView)
            {
                // Moving past the first or last row hands focus to the label or the page view
                // instead of changing the row.
                if (key == Keys.Down) NavigateDown();
                else if (key == Keys.Up) NavigateUp();

                // Re-reads the selected row after the move. NavigateUp and NavigateDown mark the
                // new row but leave m_SelectedElement on the old one.
                m_SelectedElement = m_DrivesXml.SelectSingleNode("//rows[@selected='true']") as XmlElement;
                DoNodeEvents();
            }
            else if (this.ActiveTerminalControl == pdPageView)
            {
                // From the page view, Up and Down both go back to the table via PrevChild.
                if (key == Keys.Down || key == Keys.Up)
                    PrevChild();
                else if (key == Keys.Enter)
                    pdPageView.SwitchPage();
            }

            // This is not chained to the branches above, so it also sees focus that a branch just
            // moved here. Up on the first table row moves focus to the label through NavigateUp,
            // then falls into the else below and shows the enclosure info at once.
            if (this.ActiveTerminalControl == tcLabel1)
            {
                // Down leaves the label for the table and shows the selected drive again,
                // replacing the enclosure info.
                if (key == Keys.Down)
                {
                    NextChild();
                    DoNodeEvents();
                }
                else
                {
                    ShowEnclosureInfo();
                }
            }
        }

        /// <summary>
        /// Steps focus forward. At the last control it steps back instead of wrapping, so from
        /// pdPageView (index 2) it lands on pdTableView (index 1); with three controls the mutual
        /// call with PrevChild ends after one bounce.
        /// </summary>
        public void NextChild()
        {
            // An active control missing from the list gives IndexOf -1, so focus goes to the first
            // control.
            int nextIndx = this.TCUserControls.IndexOf(this.ActiveTerminalControl) + 1;
            if (nextIndx == this.TCUserControls.Count) { PrevChild(); return; }

            this.ActiveTerminalControl.HasFocus = false;
            this.ActiveTerminalControl = this.TCUserControls[nextIndx];
            this.ActiveTerminalControl.HasFocus = true;
        }

        /// <summary>
        /// Steps focus back. At the first control it steps forward instead, so tcLabel1 leads to
        /// pdTableView.
        /// </summary>
        public void PrevChild()
        {
            int nextIndx = this.TCUserControls.IndexOf(this.ActiveTerminalControl) - 1;
            if (nextIndx < 0) { NextChild(); return; }

            this.ActiveTerminalControl.HasFocus = false;
            this.ActiveTerminalControl = this.TCUserControls[nextIndx];
            this.ActiveTerminalControl.HasFocus = true;
        }

        /// <summary>
        /// Opens the operations menu for the selected row by running its onF2Key actions. Nothing
        /// happens while a popup is open or while the label has focus.
        /// </summary>
        public void Operations()
        {
            XmlAttribute attr = m_SelectedElement.Attributes["onF2Key"];
            if (attr == null || HasActivePopup() || this.ActiveTerminalControl == tcLabel1) return;

            string eventSource = attr.Value;
            foreach (string source in eventSource.Split(';'))
            {
                string[] sourceSplit = source.Split('@');
                string eventName = sourceSplit[0];
                //Have Parameter
                string[] eventParameters = sourceSplit.Length > 1 ? sourceSplit[1].Split(',') : null;

                // Only showOperations is acted on; other names in the string are ignored.
                if (eventName == "showOperations")
                    ShowOperations(eventParameters);
            }
        }

        /// <summary>
        /// Builds the menu for the slot and opens it as a popup at X 480, one 28-pixel row above
        /// the table's top.
        /// </summary>
        private void ShowOperations(string[] parameters)
        {
            string controllerSlot = parameters[0];

            XmlDocument xmlDoc = CreateChoices(controllerSlot);

            #region List Item

            Point controlLocation = new Point() { X = 480, Y = pdTableView.Location.Y - 28 };

            TCListView popupListView = new TCListView(xmlDoc, controlLocation);
            int bottomPoint = controlLocation.Y + popupListView.Height;
            // 616 is the bottom edge of tcPanel1 in the designer layout (28 + 588). A menu
            // reaching past it is lifted by the overflow: top 56 and height 600 give bottom 656,
            // so it moves up 40 to Y 16.
            int correction = 616;
            if (bottomPoint >= correction)
            {
                popupListView.Location = new Point()
                {
                    X = popupListView.Location.X,
                    Y = popupListView.Location.Y - (bottomPoint - correction)
                };
            }

            AddPopup(popupListView);

            #endregion
        }

        /// <summary>
        /// Builds the operations menu for the drive in the given slot. Child "root" elements are
        /// submenus, "choices" are items and "separator" elements are dividers. "disabled" greys an
        /// entry, and "onEnterKey" holds the name@slot action DoEnterKey runs. What is enabled
        /// follows the drive's state: UG (no group, HotspareGroup -1), hot spare, or group member.
        /// </summary>
        private XmlDocument CreateChoices(string operation)
        {
            XmlDocument retDoc = new XmlDocument();

            using (MemoryStream popupMenuStream = new MemoryStream())
            {
                XmlWriterSettings popupSettings = new XmlWriterSettings()
                {
                    Encoding = Encoding.UTF8,
                    Indent = true,
                    IndentChars = "\t"
                };

                // Slots are compared as integers, so "7" and "07" match. First throws if no drive
                // has the slot.
                HardDrive drive = Drives.First(d => int.Parse(d.SlotNumber) == int.Parse(operation));
                using (XmlWriter popupMenuWriter = XmlWriter.Create(popupMenuStream, popupSettings))
                {
                    popupMenuWriter.WriteStartDocument();
                    popupMenuWriter.WriteStartElement("root");

                    #region Rebuild
                    popupMenuWriter.WriteStartElement("root");
                    popupMenuWriter.WriteAttributeString("text", "Rebuild");
                    // Rebuild is always written disabled.
                    popupMenuWriter.WriteAttributeString("disabled", "true");

                    popupMenuWriter.WriteEndElement();
                    #endregion
                    popupMenuWriter.WriteStartElement("separator");
                    popupMenuWriter.WriteEndElement();

                    #region Copyback
                    popupMenuWriter.WriteStartElement("root");
                    popupMenuWriter.WriteAttributeString("text", "Copyback");

                    // Copyback is enabled only for a group member that is not a hot spare.
                    if ((drive.DriveGroup == null && drive.HotspareGroup == -1) ||
                        drive.HotspareGroup != -1)
                    {
                        popupMenuWriter.WriteAttributeString("disabled", "true");
                    }

                    // Only Start carries an action, copyback@slot; Suspend, Resume and Stop are
                    // always disabled.
                    popupMenuWriter.WriteStartElement("choices");
                    popupMenuWriter.WriteAttributeString("text", "Start");
                    popupMenuWriter.WriteAttributeString("onEnterKey", "copyback@" + int.Parse(drive.SlotNumber));
                    popupMenuWriter.WriteEndElement();

                    popupMenuWriter.WriteStartElement("choices");
                    popupMenuWriter.WriteAttributeString("text", "Suspend  ");
                    popupMenuWriter.WriteAttributeString("disabled", "true");
                    popupMenuWriter.WriteEndElement();

                    popupMenuWriter.WriteStartElement("choices");
                    popupMenuWriter.WriteAttributeString("text", "Resume");
                    popupMenuWriter.WriteAttributeString("disabled", "true");
                    popupMenuWriter.WriteEndElement();

                    popupMenuWriter.WriteStartElement("choices");
                    popupMenuWriter.WriteAttributeString("text", "Stop");
                    popupMenuWriter.WriteAttributeString("disabled", "true");
                    popupMenuWriter.WriteEndElement();

                    popupMenuWriter.WriteEndElement();
                    #endregion
                    popupMenuWriter.WriteStartElement("separator");
                    popupMenuWriter.WriteEndElement();

                    #region Locate
                    // Locate is never disabled, so the selection step at the end always finds an
                    // enabled entry. Its items have no action.
                    popupMenuWriter.WriteStartElement("root");
                    popupMenuWriter.WriteAttributeString("text", "Locate");

                    popupMenuWriter.WriteStartElement("choices");
                    popupMenuWriter.WriteAttributeString("text", "Start   ");
                    popupMenuWriter.WriteEndElement();

                    popupMenuWriter.WriteStartElement("choices");
                    popupMenuWriter.WriteAttributeString("text", "Stop");
                    popupMenuWriter.WriteEndElement();

                    popupMenuWriter.WriteEndElement();
                    #endregion
                    popupMenuWriter.WriteStartElement("separator");
                    popupMenuWriter.WriteEndElement();

                    #region Place Drive
                    // Both state items send setState@slot. DoEnterKey toggles Online, so only the
                    // enabled label tells which way the change goes.
                    popupMenuWriter.WriteStartElement("choices");
                    popupMenuWriter.WriteAttributeString("text", "Place Drive Online");
                    if (drive.Online)
                        popupMenuWriter.WriteAttributeString("disabled", "true");
                    popupMenuWriter.WriteAttributeString("onEnterKey", "setState@" + int.Parse(drive.SlotNumber));
                    popupMenuWriter.WriteEndElement();

                    popupMenuWriter.WriteStartElement("choices");
                    popupMenuWriter.WriteAttributeString("text", "Place Drive Offline  ");
                    // Going offline is allowed only for an online group member that is not a hot
                    // spare.
                    if (!(drive.Online) ||
                        (drive.DriveGroup == null && drive.HotspareGroup == -1) ||
                        drive.HotspareGroup != -1)
                    {
                        popupMenuWriter.WriteAttributeString("disabled", "true");
                    }
                    popupMenuWriter.WriteAttributeString("onEnterKey", "setState@" + int.Parse(drive.SlotNumber));
                    popupMenuWriter.WriteEndElement();
                    #endregion
                    popupMenuWriter.WriteStartElement("separator");
                    popupMenuWriter.WriteEndElement();

                    #region Hotspare
                    popupMenuWriter.WriteStartElement("choices");
                    popupMenuWriter.WriteAttributeString("text", "Make Global HS");
                    // Only a UG drive can become a global hot spare.
                    if (drive.HotspareGroup != -1 || drive.DriveGroup != null)
                        popupMenuWriter.WriteAttributeString("disabled", "true");
                    popupMenuWriter.WriteAttributeString("onEnterKey", "makeGlobalHotspare@" + int.Parse(drive.SlotNumber));
                    popupMenuWriter.WriteEndElement();

                    popupMenuWriter.WriteStartElement("choices");
                    popupMenuWriter.WriteAttributeString("text", "Remove Hot Spare Drive");
                    // Only a hot spare without a group can be removed as one.
                    if ((drive.DriveGroup == null && drive.HotspareGroup == -1) ||
                        drive.DriveGroup != null)
                    {
                        popupMenuWriter.WriteAttributeString("disabled", "true");
                    }
                    popupMenuWriter.WriteAttributeString("onEnterKey", "removeHotspare@" + int.Parse(drive.SlotNumber));
                    popupMenuWriter.WriteEndElement();
                    #endregion

                    #region Drive Erase
                    // The erase submenu is added only for UG drives, and its items have no action.
                    if (drive.DriveGroup == null && drive.HotspareGroup == -1)
                    {
                        popupMenuWriter.WriteStartElement("root");
                        popupMenuWriter.WriteAttributeString("text", "Drive Erase");

                        popupMenuWriter.WriteStartElement("choices");
                        popupMenuWriter.WriteAttributeString("text", "Simple");
                        popupMenuWriter.WriteEndElement();

                        popupMenuWriter.WriteStartElement("choices");
                        popupMenuWriter.WriteAttributeString("text", "Normal");
                        popupMenuWriter.WriteEndElement();

                        popupMenuWriter.WriteStartElement("choices");
                        popupMenuWriter.WriteAttributeString("text", "Thorough");
                        popupMenuWriter.WriteEndElement();

                        popupMenuWriter.WriteStartElement("choices");
                        popupMenuWriter.WriteAttributeString("text", "Stop Erase   ");
                        popupMenuWriter.WriteAttributeString("disabled", "true");
                        popupMenuWriter.WriteEndElement();

                        popupMenuWriter.WriteEndElement();
                    }
                    #endregion

                    popupMenuWriter.WriteStartElement("separator");
                    popupMenuWriter.WriteEndElement();

                    #region Miscellaneous
                    popupMenuWriter.WriteStartElement("choices");
                    popupMenuWriter.WriteAttributeString("text", "Make JBOD");
                    popupMenuWriter.WriteAttributeString("disabled", "true");
                    popupMenuWriter.WriteEndElement();

                    popupMenuWriter.WriteStartElement("choices");
                    popupMenuWriter.WriteAttributeString("text", "Make unconfigured good");
                    popupMenuWriter.WriteAttributeString("disabled", "true");
                    popupMenuWriter.WriteEndElement();

                    popupMenuWriter.WriteStartElement("separator");
                    popupMenuWriter.WriteEndElement();

                    popupMenuWriter.WriteStartElement("choices");
                    // The label flips with ForRemoval and the action toggles it. Only UG drives
                    // can use it.
                    popupMenuWriter.WriteAttributeString("text", drive.ForRemoval ? "Undo Removal" : "Prepare  for Removal");
                    popupMenuWriter.WriteAttributeString("onEnterKey", "forRemoval@" + int.Parse(drive.SlotNumber));
                    if (drive.HotspareGroup != -1 || drive.DriveGroup != null)
                        popupMenuWriter.WriteAttributeString("disabled", "true");
                    popupMenuWriter.WriteEndElement();
                    #endregion

                    popupMenuWriter.WriteEndElement();
                    popupMenuWriter.WriteEndDocument();
                }

                popupMenuStream.Flush();
                popupMenuStream.Position = 0;
                // After loading, the first top-level entry that is neither a separator nor
                // disabled is selected. That is Copyback for an enabled group member, otherwise
                // Locate. XPath //root matches the outer root first in document order.
                retDoc.Load(popupMenuStream);

                retDoc.SelectSingleNode("//root").ChildNodes.Cast<XmlElement>().First(n => n.Name != "separator" && n.Attributes["disabled"] == null).SetAttribute("selected", "true");
            }

            return retDoc;
        }

        /// <summary>
        /// Closes the top popup. When toReload is true, it copies the Drives of that popup's first
        /// child, which must be an IHardDrive, to the parent form and reloads all forms.
        /// </summary>
        public void CloseCopyback(bool toReload)
        {
            TCUserControl popupControl = this.PopupControls.Peek();
            RemovePopup(popupControl);

            if (toReload)
            {
                (this.ParentForm as IHardDrive).Drives = (popupControl.Controls[0] as IHardDrive).Drives;
                (this.ParentForm as frmSimulator).ReloadForms();
            }
        }

        /// <summary>
        /// Moves selected="true" to the next row and redraws the table. On the last row, focus goes
        /// to the next control and the row stays selected.
        /// </summary>
        private void NavigateDown()
        {
            XmlNode nextNode = m_SelectedElement.NextSibling;
            if (nextNode == null)
            {
                NextChild();
                return;
            }
            (nextNode as XmlElement).SetAttribute("selected", "true");
            // The new row is marked before the old mark is cleared. m_SelectedElement still points
            // at the old row until the caller re-reads it.
            m_SelectedElement.RemoveAttribute("selected");

            pdTableView.SetTableContents(m_DrivesXml);
        }

        /// <summary>
        /// Mirror of NavigateDown: on the first row, focus goes to tcLabel1.
        /// </summary>
        private void NavigateUp()
        {
            XmlNode prevNode = m_SelectedElement.PreviousSibling;
            if (prevNode == null)
            {
                PrevChild();
                return;
            }
            (prevNode as XmlElement).SetAttribute("selected", "true");
            m_SelectedElement.RemoveAttribute("selected");

            pdTableView.SetTableContents(m_DrivesXml);
        }

        /// <summary>
        /// Opens a submenu to the right of the current list for a selected "root" entry; plain
        /// items are left alone.
        /// </summary>
        private void NavigateNode()
        {
            TCUserControl popupControl = this.PopupControls.Peek();

            if (popupControl is TCListView)
            {
                TCListView popupListView = (TCListView)popupControl;

                if (popupListView.SelectedNode.Name != "root")
                    return;

                XmlDocument xmlDoc = new XmlDocument();
                // The entry's inner XML is wrapped in a new root so the new list sees its items as
                // top-level entries, and its first enabled item is selected. Each submenu here has
                // one: Copyback Start, Locate Start, Drive Erase Simple.
                xmlDoc.LoadXml("<root>" + popupListView.SelectedNode.InnerXml + "</root>");
                xmlDoc.SelectSingleNode("//root").ChildNodes.Cast<XmlElement>().First(n => n.Name != "separator" && n.Attributes["disabled"] == null).SetAttribute("selected", "true");

                // The submenu's top lines up with the chosen entry at 28 pixels per line:
                // SelectedIndex 3 puts it 56 pixels below the list's top.
                Point controlLocation = new Point()
                {
                    X = popupListView.Location.X + popupListView.Width,
                    Y = popupListView.Location.Y + ((popupListView.SelectedIndex - 1) * 28)
                };

                TCListView nextPopupList = new TCListView(xmlDoc, controlLocation);

                AddPopup(nextPopupList);
            }
        }

        /// <summary>
        /// Runs the onEnterKey action, name@slot, of a chosen menu item. The caller has already
        /// removed the menu popup it came from.
        /// </summary>
        private void DoEnterKey(XmlElement node)
        {
            XmlAttribute attr = node.Attributes["onEnterKey"];
            if (attr == null) return;

            string[] sourceSplit = attr.Value.Split('@');
            string eventName = sourceSplit[0];
            //Have Parameter
            string argument = sourceSplit.Length > 1 ? sourceSplit[1] : null;

            if (eventName == "removeHotspare")
            {
                // A HotspareGroup other than -2 marks a dedicated spare. It is taken out of the
                // HotSpareDrives of the group whose Id equals that value, and an emptied list
                // becomes null, the form ApplyHotspare tests for having no dedicated spares.
                HardDrive removeDrive = Drives.First(d => int.Parse(d.SlotNumber) == int.Parse(argument));
                if (removeDrive.HotspareGroup != -2)
                {
                    RAID removeDriveConfig = Drives.First(d => d.DriveGroup != null && d.DriveGroup.Id == removeDrive.HotspareGroup).DriveGroup.Configuration;
                    removeDriveConfig.HotSpareDrives.Remove(removeDrive);
                    if (removeDriveConfig.HotSpareDrives.Count == 0)
                        removeDriveConfig.HotSpareDrives = null;
                }
                // Back at -1, the drive shows as UG after the reload.
                removeDrive.HotspareGroup = -1;

                (this.ParentForm as IHardDrive).Drives = this.Drives;
                (this.ParentForm as frmSimulator).ReloadForms();
            }
            else if (eventName == "makeGlobalHotspare")
            {
                // With no drive in any group, an OK-only warning is shown and the change waits for
                // it; otherwise the drive becomes a global spare at once.
                if (!(Drives.Any(d => d.DriveGroup != null)))
                {
                    TCUserControl pnlMessageBox = new TCUserControl() { Location = new Point() { X = 270, Y = 28 * 4 } };
                    frmMessageBox nMessageBox = new frmMessageBox()
                    {
                        TopLevel = false,
                        Parent = this,
                        FormBorderStyle = FormBorderStyle.None,

                        Text = "WARNING! None of the existing VD's will be covered by this Hot Spare Drive",
                        BlockWidth = 44,
                        BlockHeight = 14,

                        ButtonOptions = MessageBoxButtons.OK
                    };

                    nMessageBox.MessageBoxResult += (dialogResult) =>
                    {
                        // The message box is popped off the popup stack before the drives are
                        // changed.
                        RemovePopup(pnlMessageBox);

                        if (dialogResult == System.Windows.Forms.DialogResult.OK)
                        {
                            HardDrive updateDrive = Drives.First(d => int.Parse(d.SlotNumber) == int.Parse(argument));
                            updateDrive.HotspareGroup = -2;

                            (this.ParentForm as IHardDrive).Drives = this.Drives;
                            (this.ParentForm as frmSimulator).ReloadForms();
                        }
                    };

                    nMessageBox.Show();
                    pnlMessageBox.Size = nMessageBox.Size;
                    pnlMessageBox.Controls.Add(nMessageBox);

                    AddPopup(pnlMessageBox);
                }
                else
                {
                    HardDrive updateDrive = Drives.First(d => int.Parse(d.SlotNumber) == int.Parse(argument));
                    updateDrive.HotspareGroup = -2;

                    (this.ParentForm as IHardDrive).Drives = this.Drives;
                    (this.ParentForm as frmSimulator).ReloadForms();
                }
            }
            else if (eventName == "forRemoval")
            {
                HardDrive updateDrive = Drives.First(d => int.Parse(d.SlotNumber) == int.Parse(argument));
                // Toggles ForRemoval, which also flips the menu label between Prepare and Undo.
                updateDrive.ForRemoval = !updateDrive.ForRemoval;

                (this.ParentForm as IHardDrive).Drives = this.Drives;
                (this.ParentForm as frmSimulator).ReloadForms();
            }
            else if (eventName == "setState")
            {
                HardDrive drive = Drives.First(d => int.Parse(d.SlotNumber) == int.Parse(argument));
                // Asks for confirmation before toggling Online. For an offline drive the box sits
                // one row higher (row 3) and is three rows taller (17).
                TCUserControl pnlMessageBox = new TCUserControl() { Location = new Point() { X = 270, Y = 28 * (drive.Online == true ? 4 : 3) } };
                // The doubled backslash in the texts puts a backslash and an n into the string,
                // not a newline character.
                frmMessageBox nMessageBox = new frmMessageBox()
                {
                    TopLevel = false,
                    Parent = this,
                    FormBorderStyle = FormBorderStyle.None,

                    Text = drive.Online ?
                        "Forcing an online drive to offline will change the participating virtual drive's state resulting as partially degraded or degraded or failed.\\n" +
                            "  Are you sure you want to continue?" :

                        "Forcing a drive online will change the virtual drive state. The drive will be immediately available for all virtual drive operations and may lead to data corruption.\\n" +
                            "  Are you sure you want to continue?",
                    BlockWidth = 44,
                    BlockHeight = drive.Online ? 14 : 17,

                    ButtonOptions = MessageBoxButtons.OKCancel
                };

                nMessageBox.MessageBoxResult += (dialogResult) =>
                {
                    RemovePopup(pnlMessageBox);

                    if (dialogResult == System.Windows.Forms.DialogResult.OK)
                    {
                        // After going offline, ApplyHotspare swaps in a spare; going online
                        // changes only the flag.
                        drive.Online = !drive.Online;
                        if (!drive.Online)
                            ApplyHotspare(drive);
                        (this.ParentForm as IHardDrive).Drives = this.Drives;
                        (this.ParentForm as frmSimulator).ReloadForms();
                    }
                };

                nMessageBox.Show();
                pnlMessageBox.Size = nMessageBox.Size;
                pnlMessageBox.Controls.Add(nMessageBox);

                AddPopup(pnlMessageBox);
            }
            else if (eventName == "copyback")
            {
                // Closes every open menu, including a parent list still under a submenu, before
                // the copyback panel opens.
                ClearAllPopup();

                // The panel gets the slot as its Text and the shared Drives list. CloseCopyback
                // later reads Drives back from it.
                frmCopyback pnl = new frmCopyback()
                {
                    Drives = this.Drives,
                    Text = argument,
                    TopLevel = false,
                    Parent = this,
                    FormBorderStyle = FormBorderStyle.None
                };

                pnl.Show();

                TCUserControl pnlMessageBox = new TCUserControl() { Size = pnl.Size, Location = new Point(180, 56) };
                pnlMessageBox.Controls.Add(pnl);

                // As the top popup, the panel receives every key through PerformOnPopupControl
                // until it is removed.
                AddPopup(pnlMessageBox);
            }
        }

        /// <summary>
        /// Runs the selected row's onNodeSelected actions, split on ';' and then '@'. Only
        /// showDrive is acted on.
        /// </summary>
        private void DoNodeEvents()
        {
            XmlAttribute attr = m_SelectedElement.Attributes["onNodeSelected"];
            if (attr == null) return;

            string eventSource = attr.Value;
            foreach (string source in eventSource.Split(';'))
            {
                string[] sourceSplit = source.Split('@');
                string eventName = sourceSplit[0];
                //Have Parameter
                string eventParam = sourceSplit.Length > 1 ? sourceSplit[1] : null;

                if (eventName == "showDrive")
                    ShowDrive(eventParam);
            }
        }

        /// <summary>
        /// Fills the page view with the properties of the drive in the given slot. Sector sizes and
        /// link rates are parsed as unsigned numbers and formatted by StaticMethods.
        /// </summary>
        private void ShowDrive(string slot)
        {
            HardDrive selectedDrive = Drives.First(d => int.Parse(d.SlotNumber) == int.Parse(slot));

            // Clearing SubInfoText removes the enclosure header set by ShowEnclosureInfo.
            pdPageView.SubInfoText = null;

            var driveInfo = new Dictionary<string, string>()
            {
                { "Secured:", selectedDrive.Secured },
                { "Encryption Capable:", selectedDrive.EncryptionCapable },
                { "EKM Support:", selectedDrive.EKMSupport },

                { "Connector:", selectedDrive.Connector },
                { "Enclosure Model:", selectedDrive.EnclosureModel },
                { "Slot Number:", selectedDrive.SlotNumber },
                { "Sector Size Logical:", StaticMethods.FormatBytes(ulong.Parse(selectedDrive.SectorSizeLogical), "{0:0.00} {1}") },
                { "Sector Size Physical:", StaticMethods.FormatBytes(ulong.Parse(selectedDrive.SectorSizePhysical), "{0:0.00} {1}") },
                { "Product Id:", selectedDrive.ProductId },
                { "Revision:", selectedDrive.Revision },

                { "Disk Write Cache:", selectedDrive.DiskWriteCache },
                { "S.M.A.R.T state:", selectedDrive.StateSMART },
                { "Power State:", selectedDrive.StatePower },

                { "Operation:", selectedDrive.Operation },

                { "Max Device Link Rate:", StaticMethods.FormatBits(ulong.Parse(selectedDrive.DeviceLinkMax), "{0:0.0}{1}/s") },
                { "Negotiated Link Rate:", StaticMethods.FormatBits(ulong.Parse(selectedDrive.DeviceLinkNegotiated), "{0:0.0}{1}/s") },

                { "Certified:", selectedDrive.Certified },
                { "Temperature Value:", selectedDrive.TemperatureValue + " Celsius" },
                { "Protection Eligible:", selectedDrive.ProtectionEligible },
                { "Wide Port Capable:", selectedDrive.WidePortCapable }
            };

            // Drives in a group get two extra spare rows, both always "No".
            if (selectedDrive.DriveGroup != null)
            {
                driveInfo.Add("Emergency Spare:", "No");
                driveInfo.Add("Comissioned Spare:", "No");
            }

            pdPageView.SetContents(driveInfo);
        }

        /// <summary>
        /// Shows fixed enclosure values in the page view under its own header.
        /// </summary>
        private void ShowEnclosureInfo()
        {
            pdPageView.SubInfoText = "   Enclosure Info";
            pdPageView.ResetPage();
            var driveInfo = new Dictionary<string, string>()
            {
                { "Vendor:", "LSI" },
                { "Enclosure ID:", "252" },
                { "Enclosure Location:", "Unknown" },
                { "Enclosure Model:", "SGPIO" }
            };

            pdPageView.SetContents(driveInfo);
        }

        /// <summary>
        /// Replaces a drive that went offline in its group with a spare: the group's dedicated
        /// spares first, then any global spare (HotspareGroup -2). The spare joins the group's
        /// PhysicalDrives. The offline drive leaves them and is set back online with no group, so
        /// the table shows it as UG. For RAID0, or when no spare exists, nothing changes and the
        /// drive stays Offline in its group.
        /// </summary>
        private void ApplyHotspare(HardDrive drive)
        {
            // The drive must have a group, since its Configuration is read without a null check.
            DriveGroup driveGroup = drive.DriveGroup;

            RAID raidConfigUg = driveGroup.Configuration;
            List<HardDrive> hotspares = raidConfigUg.HotSpareDrives;
            // The query runs only when Any and First are called, after the dedicated spares have
            // been tried.
            IEnumerable<HardDrive> globalHotspares = Drives.Where(d => d.HotspareGroup == -2);

            if (raidConfigUg.Level == RAIDLevel.RAID0) return;

            if (hotspares != null)//replace with drive in config
            {
                HardDrive hotspare = hotspares.First();
                hotspare.DriveGroup = driveGroup;
                hotspare.HotspareGroup = -1;
                hotspares.Remove(hotspare);

                driveGroup.Configuration.PhysicalDrives.Remove(drive);
                driveGroup.Configuration.PhysicalDrives.Add(hotspare);

                // An empty list is replaced by null, keeping null as the only "no dedicated
                // spares" state that the check above relies on.
                if (!hotspares.Any())
                    driveGroup.Configuration.HotSpareDrives = null;
            }
            else if (globalHotspares.Any())//replace with drive in config
            {
                HardDrive globalHotspare = globalHotspares.First();
                globalHotspare.DriveGroup = driveGroup;
                globalHotspare.HotspareGroup = -1;

                driveGroup.Configuration.PhysicalDrives.Remove(drive);
                driveGroup.Configuration.PhysicalDrives.Add(globalHotspare);
            }
            else
            {
                return;
            }

            // Online is set back to true, so the replaced drive is not left Offline.
            drive.Online = true;
            drive.HotspareGroup = -1;
            drive.DriveGroup = null;
        }

        #endregion

        #region PopupControls

        /// <summary>
        /// Open popups, the last pushed on top. The key router and RemovePopup work on the top
        /// entry.
        /// </summary>
        public Stack<TCUserControl> PopupControls { get; set; }

        /// <summary>
        /// While this is true, PerformKey sends every key to the top popup.
        /// </summary>
        public bool HasActivePopup() { return PopupControls.Any(); }

        public void ClearAllPopup()
        {
            // ToArray copies the stack top first, so each RemovePopup call pops exactly the
            // control it removes. Popping while enumerating the stack itself would throw.
            foreach (TCUserControl userControl in PopupControls.ToArray()) RemovePopup(userControl);
        }

        /// <summary>
        /// Adds the popup over the form and makes it the top of the stack.
        /// </summary>
        public void AddPopup(TCUserControl popupControl)
        {
            this.Controls.Add(popupControl);
            popupControl.Invalidate();
            popupControl.BringToFront();
            this.PopupControls.Push(popupControl);
        }

        /// <summary>
        /// Removes the given control from the form but pops whatever is on top, so callers pass the
        /// top popup.
        /// </summary>
        public void RemovePopup(TCUserControl popupControl)
        {
            this.Controls.Remove(popupControl);
            this.PopupControls.Pop();
        }

        /// <summary>
        /// Sends a key to the top popup. List views navigate, open submenus or close; any other
        /// popup forwards the key to its first child control as an ITerminalControl.
        /// </summary>
        public void PerformOnPopupControl(Keys key)
        {
            TCUserControl popupControl = this.PopupControls.Peek();

            if (popupControl is TCListView)
            {
                TCListView listView = (TCListView)popupControl;

                if (key == Keys.Down)
                    listView.NavigateDown();
                else if (key == Keys.Up)
                    listView.NavigateUp();
                else if (key == Keys.Right)
                    NavigateNode();
                else if (key == Keys.Left)
                    RemovePopup(popupControl);
                else if (key == Keys.Space || key == Keys.Enter)
                {
                    // The list is closed before the action runs, so a popup the action opens, such
                    // as a confirmation box, goes on top of whatever remains.
                    RemovePopup(popupControl);
                    DoEnterKey(listView.SelectedNode);
                }
                else if (key == Keys.Escape || key == Keys.Tab)
                    RemovePopup(popupControl);
            }
            else if (popupControl != null)
            {
                // Message boxes and the copyback panel sit inside a TCUserControl wrapper, so the
                // hosted form is the wrapper's first child.
                Control userControl = popupControl.Controls[0];
                (userControl as ITerminalControl).PerformKey(key);
            }
        }

        #endregion
    }
}
