/*
 * Runs a keyboard-driven controller settings screen. It keeps its controls in a fixed focus order,
 * sends each key to the top popup or to the focused control, and reads and writes the values
 * through Controller. Load builds the focus list and the choice documents, and Shown moves focus
 * to the first control and then fills the fields from Controller and the parent's drive list. Each
 * combo box's choices live in an XmlDocument made by CreateChoices, which also sets the matching
 * m_Selected element as a side effect. Apply copies the fields into Controller and reloads; Cancel
 * reloads without saving.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using System.Xml;
using System.IO;
using System.Text;
using TerminalControls;
using System.Collections;
using System.Timers;

namespace MITEVIA
{
    public partial class frmCtrl1 : HostedForm, ITerminalControl, IPopupControl , IHardDrive 
    {
        #region Private Variables

        /// <summary>
        /// Choice lists for the four combo boxes, one document per box, each a root element with
        /// one "choices" child per option whose "text" attribute is the shown value.
        /// </summary>
        private XmlDocument m_AlarmControlXml;

        // Start - Controller Setting 
        private XmlDocument m_CoercionModeXml;
        private XmlDocument m_BiosModeXml;
        private XmlDocument m_BootDeviceXml;
        /// <summary>
        /// The currently chosen element inside each choice document, marked with selected="true";
        /// CreateChoices assigns these, so they are null until it has run for that kind.
        /// </summary>
        private XmlElement m_SelectedAlarmControlXml;
        private XmlElement m_SelectedCoercionModeXml;
        private XmlElement m_SelectedBiosModeXml;
        private XmlElement m_SelectedBootDeviceXml;
        // End - Controller Setting
        #endregion

        #region Constructors
        // Start - Controller Setting

        public frmCtrl1()
        {
            // Controls are only created here; focus order, choices and field values are set later
            // in the Load and Shown handlers.
            InitializeComponent();
        }

        // End - Controller Setting 


        #endregion

        #region ITerminalControl Members
        private void frmCtrl1_Load(object sender, EventArgs e)
        {
            // The panel's Text is drawn as the frame title, and the dictionary gives the shortcut
            // captions it shows.
            ctrlPanel.Text = " Controller Settings ";
            ctrlPanel.SetShortcutKeys(new Dictionary<string, string> { 
                { "F1", "Help" }, 
                { "F5", "Refresh" }, 
                { "Ctrl-N", "Next Page" }, 
                { "Ctrl-P", "Prev Page" },
                { "F12", "Ctlr" },
                { "Ctrl-S", "Save" }
 
               }); 
           

            //initialize children
            if (this.TCUserControls == null)
            {
                this.TCUserControls = new List<TCUserControl>();
            }

            if (this.PopupControls == null)
            {
                this.PopupControls = new Stack<TCUserControl>();
            }

            // The array order is the Tab/Up/Down focus order used by NextChild and PrevChild.
            // Controls with IsEnabled false, such as tcButton1 from the designer, stay in the list
            // but are skipped.
            this.TCUserControls.AddRange(new TCUserControl[] { 
                cmbAlarmControl,   
                tcButton1,
                cmbCoercionMode,cmbBiosMode,cmbBootDevice,
                tcTextBox1,tcTextBox2,tcTextBox3,tcTextBox4,tcTextBox5,
                tcTextBox6,tcTextBox7,tcTextBox8,tcTextBox9,
                tcCheckBox1,tcCheckBox2,tcCheckBox3,tcCheckBox4,tcCheckBox5,
                btnRestoreDefaults,btnApply,btnCancel,btnNext 
            });
            // Hide Next
            this.btnNext.IsEnabled = this.btnNext.Visible = false;
            // Starting on the last entry (btnNext) lets the first NextChild in the Shown handler
            // wrap: its index 22 plus 1 equals Count 23, so focus goes to index 0,
            // cmbAlarmControl.
            this.ActiveTerminalControl = this.TCUserControls.Last();



            //Initialize all field values

            if (this.Drives == null)
            {
                // The parent form is expected to implement IHardDrive; CreateChoices("bootDevice")
                // reads Drives, so this must run before the calls below.
                this.Drives = (this.ParentForm as IHardDrive).Drives;
            }

            // Start - Controller Setting
            this.m_AlarmControlXml = CreateChoices("alarmControl");
            this.m_CoercionModeXml = CreateChoices("coercionMode");
            this.m_BiosModeXml = CreateChoices("biosMode");
            this.m_BootDeviceXml = CreateChoices("bootDevice");
            // These SetAttribute calls only work after the CreateChoices calls above, since each
            // call is what assigns the matching m_Selected element.
            this.m_SelectedAlarmControlXml.SetAttribute("selected", "true");
            this.m_SelectedCoercionModeXml.SetAttribute("selected", "true");
            this.m_SelectedBiosModeXml.SetAttribute("selected", "true");
            this.m_SelectedBootDeviceXml.SetAttribute("selected", "true");
            // The combo boxes show the default element picked in CreateChoices: index 1 for alarm,
            // index 2 for coercion, the first for BIOS mode and the last ("NONE") for boot device.
            cmbAlarmControl.Text = this.m_SelectedAlarmControlXml.Attributes["text"].Value;

            cmbCoercionMode.Text = this.m_SelectedCoercionModeXml.Attributes["text"].Value;
            cmbBiosMode.Text = this.m_SelectedBiosModeXml.Attributes["text"].Value;
            cmbBootDevice.Text = this.m_SelectedBootDeviceXml.Attributes["text"].Value;

            // End - Controller Setting

    
        }

        private void frmCtrl1_Shown(object sender, EventArgs e)
        {
            // Moves focus from the last control to the first before the slower reload.
            NextChild();

            //now lets defer the early load so he form loads faster
            ReloadForm();
        }

        #endregion

        /// <summary>
        /// Shared with the parent form through IHardDrive; ReloadForm takes it again from the
        /// parent on every reload.
        /// </summary>
        public List<HardDrive> Drives { get; set; }

        #region User Defined Methods

        // Start - Controller Setting 
        public void ReloadForm()
        {
            // The drive list is fetched again so boot device choices follow drive groups added or
            // removed since the last load.
            Drives = (this.ParentForm as IHardDrive).Drives;
            // Rebuilding the choices resets the selected boot element to the last entry, "NONE",
            // and may disable the combo box if there are no drive groups.
            this.m_BootDeviceXml = CreateChoices("bootDevice");
            this.m_SelectedBootDeviceXml.SetAttribute("selected", "true");


            // Checks whether the text shown now is still one of the rebuilt choices, for example
            // "VD  1 …" after that drive group is gone.
            XmlNode selectedNode = this.m_BootDeviceXml.SelectSingleNode("//root//choices[@text='" + cmbBootDevice.Text + "']");

            // A value no longer offered falls back to "NONE", which CreateChoices always adds.
            if (selectedNode == null)
            {
                cmbBootDevice.Text = "NONE";
            }

            // ******* Start - Controller Settings******* //
            bool showSilence = this.m_SelectedAlarmControlXml.Attributes["text"].Value == "Enable";
            // The silence button is shown and focusable only while the saved alarm choice is
            // "Enable"; it follows the selected element, not the combo text, so it changes only
            // after Apply or a factory reset.
            tcButton1.IsEnabled = tcButton1.Visible = showSilence;

            // Reload overwrites the nine numeric fields and five check boxes with Controller's
            // values, which drops unsaved edits to them.
            tcTextBox1.Text = Controller.RebuildRate.ToString();
            tcTextBox2.Text = Controller.BGIRate.ToString();
            tcTextBox3.Text = Controller.CCRate.ToString();
            tcTextBox4.Text = Controller.ReconRate.ToString();
            tcTextBox5.Text = Controller.PatrolRate.ToString();
            tcTextBox6.Text = Controller.CacheFlushInterval.ToString();
            tcTextBox7.Text = Controller.SpinupDelay.ToString();
            tcTextBox8.Text = Controller.SpinupDrive.ToString();
            tcTextBox9.Text = Controller.DeviceExposure.ToString();

            // Check boxes are mapped in screen order, top to bottom, matching the labels set in
            // InitializeComponent.
            tcCheckBox1.IsChecked = Controller.MaintainHistory;
            tcCheckBox2.IsChecked = Controller.EnableBios; ;
            tcCheckBox3.IsChecked = Controller.EnableStopCC;
            tcCheckBox4.IsChecked = Controller.EnhancedImport;
            tcCheckBox5.IsChecked = Controller.EnableJbod;
            // ******* ********************** End - Controller Settings******* //

        }

        /// <summary>
        /// Builds a choices document for one of "alarmControl", "coercionMode", "biosMode" or
        /// "bootDevice" by writing XML to memory and loading it back. As a side effect it sets the
        /// matching m_Selected element and, for boot devices, the combo box's enabled state and
        /// color.
        /// </summary>
        private XmlDocument CreateChoices(string choiceContents)
        {
            XmlDocument xmlChoices = new XmlDocument();


            using (MemoryStream memStream = new MemoryStream())
            {
                //Create the writer settings
                XmlWriterSettings xmlWriterSettings = new XmlWriterSettings()
                {
                    Encoding = Encoding.UTF8,
                    Indent = true,
                    IndentChars = "\t"
                };

                using (XmlWriter xmlWriter = XmlWriter.Create(memStream, xmlWriterSettings))
                {
                    xmlWriter.WriteStartDocument();
                    xmlWriter.WriteStartElement("root");

                    //need the different choices

                    string[] choices = null;
                    // Any other name leaves choices null, and the foreach below would fail on it.
                    if (choiceContents == "alarmControl")
                    {
                        choices = Constants.CHOICES_ALARM_CONTROL;
                    }
                    else if (choiceContents == "coercionMode")
                    {
                        choices = Constants.CHOICES_COERCION_MODE;
                    }
                    else if (choiceContents == "biosMode")
                    {
                        choices = Constants.CHOICES_BIOS_MODE;
                    }
                    else if (choiceContents == "bootDevice")
                    {
                        //now we need to get the choices
                        var groupedDrive = Drives.Where(d => d.DriveGroup != null)
                                            .GroupBy(d => d.DriveGroup.Id)
                                            .ToDictionary(p => p.Key, p => p.ToList());

                        // The boot combo starts disabled and black; it turns enabled and white
                        // below only if at least one drive belongs to a group.
                        cmbBootDevice.TextColor = Color.Black;
                        cmbBootDevice.IsEnabled = false;

                        List<string> ctrlBootDevice = new List<string>();
                        // Drives without a DriveGroup are filtered out above, so an empty
                        // dictionary means no virtual drive exists.
                        if (groupedDrive.Count != 0)
                        {
                            foreach (var dg in groupedDrive.Keys)
                            {
                                DriveGroup driveGroup = groupedDrive[dg].First().DriveGroup;

                                // Gives one entry per group: Id is right-aligned in two columns,
                                // so Id 3 gives "VD  3 " followed by the formatted total size.
                                string description = string.Format("VD {0,2} {1}", driveGroup.Id, StaticMethods.FormatBytes(driveGroup.Configuration.Total, "{0:0.00} {1}"));

                                ctrlBootDevice.Add(description);

                            }
                            cmbBootDevice.IsEnabled = true;
                            cmbBootDevice.TextColor = Color.White;
                        }
                        else
                        {
                            // Moves focus off the boot combo while it becomes disabled, so keys
                            // never go to a control that cannot be used.
                            if (ActiveTerminalControl == cmbBootDevice)
                            {
                                PrevChild();
                            }
                        }

                        // "NONE" is always the last choice, which is why the default selection
                        // below takes the last element.
                        ctrlBootDevice.Add("NONE");
                        choices = ctrlBootDevice.ToArray();
                    }

                    //write the choices
                    foreach (var choice in choices)
                    {
                        xmlWriter.WriteStartElement("choices");
                        xmlWriter.WriteAttributeString("text", choice);
                        xmlWriter.WriteEndElement();
                    }

                    xmlWriter.WriteEndElement();
                    xmlWriter.WriteEndDocument();
                }
                //Write to XMLDocument
                memStream.Flush();
                // Rewinds the stream after writing so Load reads the document from its first byte.
                memStream.Position = 0;
                xmlChoices.Load(memStream);
                
                if (choiceContents == "alarmControl")
                {
                    // The alarm default is the second entry, so CHOICES_ALARM_CONTROL needs at
                    // least two items; coercion below takes the third and needs three.
                    this.m_SelectedAlarmControlXml = (XmlElement)xmlChoices.SelectNodes("//root//choices")[1];
                }
                else if (choiceContents == "coercionMode")
                {
                    this.m_SelectedCoercionModeXml = (XmlElement)xmlChoices.SelectNodes("//root//choices")[2];
                }
                else if (choiceContents == "biosMode")
                {
                    this.m_SelectedBiosModeXml = (XmlElement)xmlChoices.SelectSingleNode("//root//choices");
                }
                else if (choiceContents == "bootDevice")
                {
                    // Last() is always "NONE"; when the combo is disabled its text is forced to
                    // match, because the user cannot change it.
                    m_SelectedBootDeviceXml = xmlChoices.SelectNodes("//root//choices").Cast<XmlElement>().Last();
                    if (!cmbBootDevice.IsEnabled)
                    {
                        cmbBootDevice.Text = this.m_SelectedBootDeviceXml.Attributes["text"].Value;
                    }
                }
            }
            return xmlChoices;
        }

        

        /// <summary>
        /// Normalizes the focused text box only, through ActiveTerminalControl, so callers must
        /// call it before moving focus. For example "abc", "" or "00" all become "0".
        /// </summary>
        private void ValidateField()
        {
            //must recheck the spread text for validity
            int tempIntHolder;

            // This runs when focus leaves a text box and before a save, so empty text (e.g. after
            // backspacing every digit) becomes "0" before int.Parse.
            if (!int.TryParse(ActiveTerminalControl.Text, out tempIntHolder) || tempIntHolder == 0)
            {
                ActiveTerminalControl.Text = "0";
            }

           
        }

       

        #endregion

        #region ITerminalControl Members


        public List<TCUserControl> TCUserControls { get; set; }

        public TCUserControl ActiveTerminalControl { get; set; }

        #region Mapped Methods

        /// <summary>
        /// Routes one key press. An open popup takes every key; otherwise Tab/Down/Up move focus,
        /// and other keys go to the focused control by its type or identity.
        /// </summary>
        public void PerformKey(Keys key)
        {
            if (HasActivePopup())
            {
                PerformOnPopupControl(key);
            }
            else if (key == Keys.Tab || key == Keys.Down)
            {
                // Only Shift held alone reverses direction, so Shift+Tab and Shift+Down both go
                // back.
                if (ModifierKeys == Keys.Shift)
                {
                    PrevChild();
                }
                else
                {
                    NextChild();
                }
            }
            else if (key == Keys.Up)
            {
                PrevChild();
            }
            else if (ActiveTerminalControl is TCComboBox)
            {
                #region TC ComboBox

                // Return opens a list popup over the focused combo using that combo's choice
                // document; picking happens in PerformOnPopupControl.
                if (key == Keys.Return)
                {
                    //create popup
                    XmlDocument choices = null;
                    if (ActiveTerminalControl == cmbAlarmControl)
                    {
                        choices = m_AlarmControlXml;
                    }
                    else if (ActiveTerminalControl == cmbCoercionMode)
                    {
                        choices = m_CoercionModeXml;
                    }
                    else if (ActiveTerminalControl == cmbBiosMode)
                    {
                        choices = m_BiosModeXml;
                    }
                    else if (ActiveTerminalControl == cmbBootDevice)
                    {
                        choices = m_BootDeviceXml;
                    }

                    // The list view gets the combo as its parent, so on Return the selected text
                    // is written back to that combo.
                    TCListView pnl = new TCListView(ActiveTerminalControl, choices);
                    AddPopup(pnl);
                }

                #endregion
            }
            else if (ActiveTerminalControl is TCTextBox)
            {
                #region TC Text Box

                TCTextBox txtBox = ActiveTerminalControl as TCTextBox;
                char keyChar;
                if (key == Keys.Back)
                {
                    string oldText = txtBox.Text;
                    // On empty text lastIndex is 0, so Backspace leaves "" rather than failing on
                    // a negative length.
                    int lastIndex = (oldText.Length == 0) ? 0 : oldText.Length - 1;

                    txtBox.Text = oldText.Substring(0, lastIndex);
                    txtBox.Refresh();
                }
                else if (StaticMethods.ParseKey(key, out keyChar))
                {
                    // KeyDown cannot have decimal
                    if (keyChar == '.')
                    {
                        // Only whole numbers are allowed in these fields.
                        return;
                    }

                    // Caps the value at 100: with "10", typing '0' gives 100 and is kept, but
                    // typing '5' gives 105 and is dropped. Leading zeros stay, so "0" then '5'
                    // shows "05".
                    if (int.Parse(txtBox.Text + keyChar) > 100)
                    {
                        return;
                    }
                    txtBox.Text += keyChar;
                    txtBox.Refresh();
                }

                #endregion
            }
            else if (ActiveTerminalControl is TCCheckBox)
            {
                #region TC Check Box

                // Return and Space both toggle the box; the new state reaches Controller only on
                // Apply.
                if (key == Keys.Return || key == Keys.Space)
                {
                    TCCheckBox chkBox = ActiveTerminalControl as TCCheckBox;
               
                    chkBox.IsChecked = !chkBox.IsChecked;
                }

                #endregion
            }

            #region Button Handling

            else if (ActiveTerminalControl == btnRestoreDefaults)
            {
                if (key == Keys.Return || key == Keys.Space)
                {
                    // A plain host control placed at (270, 140); the message box form is nested
                    // inside it so the popup stack can treat it like any other popup.
                    TCUserControl pnlMessageBox = new TCUserControl()
                    {
                        Location = new Point { X = 270, Y = 140 },
                    };

                    frmMessageBox msgBox = new frmMessageBox
                    {
                        TopLevel = false,
                        Parent = this,
                        FormBorderStyle = FormBorderStyle.None,

                        Text = "Selecting this option will reset controller settings to factory default!\\n           Are you sure?",
                        BlockWidth = 44,
                        BlockHeight = 12,
                        ButtonOptions = MessageBoxButtons.OKCancel
                    };

                    // Runs when the user answers the dialog; OK and Cancel both close the popup,
                    // and only OK changes the settings.
                    msgBox.MessageBoxResult += new frmMessageBox.MessageBoxResultHandler(delegate(DialogResult dialogResult)
                    {
                        if (dialogResult == DialogResult.OK)
                        {
                            //restore defaults
                            this.m_SelectedAlarmControlXml.RemoveAttribute("selected");
                            // Factory default for alarm control is the choice whose text is
                            // "Enable", so after the reload the silence button is shown.
                            this.m_SelectedAlarmControlXml = (XmlElement)this.m_AlarmControlXml.SelectSingleNode("//choices[@text='Enable']");
                            this.m_SelectedAlarmControlXml.SetAttribute("selected", "true");
                            cmbAlarmControl.Text = this.m_SelectedAlarmControlXml.Attributes["text"].Value;

                            // Defaults are written straight into Controller, not the text boxes,
                            // and ReloadForm then copies them back into the fields.
                            Controller.RebuildRate = 30;
                            Controller.BGIRate = 30;
                            Controller.CCRate = 30;
                            Controller.ReconRate = 30;
                            Controller.PatrolRate = 30;
                            Controller.CacheFlushInterval = 4;
                            Controller.SpinupDelay = 1;
                            Controller.SpinupDrive = 1;
                            Controller.DeviceExposure = 0;

                            Controller.MaintainHistory = true;
                            Controller.EnableBios = true;
                            Controller.EnableStopCC = false;
                            Controller.EnhancedImport = false;
                            Controller.EnableJbod = false;

                            ReloadForm();
                        }
                        // The dialog's host is the top of the stack at this point, which matches
                        // what RemovePopup pops.
                        RemovePopup(pnlMessageBox);
                    });

                    // Show runs before the size is copied so the host panel gets the dialog's
                    // laid-out size.
                    msgBox.Show();
                    pnlMessageBox.Size = msgBox.Size;
                    pnlMessageBox.Controls.Add(msgBox);

                    AddPopup(pnlMessageBox);


                }
            }
            else if (ActiveTerminalControl == btnApply)
            {
                if (key == Keys.Return || key == Keys.Space)
                {
                    SaveAndReload();
                }
            }
            else if (ActiveTerminalControl == btnCancel)
            {
                if (key == Keys.Return || key == Keys.Space)
                {
                    // Cancel just reloads, so every text box and check box goes back to the values
                    // stored in Controller.
                    ReloadForm();
                }
            } 
            #endregion

        }

        /// <summary>
        /// Saves the alarm choice, the nine numbers and five flags into Controller, then reloads.
        /// Coercion, BIOS and boot device are only shown here and are not written to Controller.
        /// </summary>
        public void SaveAndReload()
        {
            this.m_SelectedAlarmControlXml.RemoveAttribute("selected");
            // Moves the selected mark to the element whose text matches the combo; the XPath
            // relies on that text being one of the choices.
            this.m_SelectedAlarmControlXml = (XmlElement)this.m_AlarmControlXml.SelectSingleNode("//choices[@text='" + cmbAlarmControl.Text + "']");
            this.m_SelectedAlarmControlXml.SetAttribute("selected", "true");

            // The fields stay numeric: input accepts only digits, and ValidateField runs on the
            // active text box here, as it does on focus changes.
            if (ActiveTerminalControl is TCTextBox)
            {
                // Other text boxes were already normalized when focus left them, but the focused
                // one may still hold "" and would make int.Parse throw.
                ValidateField();
            }
            // Fields map to Controller in the same order ReloadForm fills them, so a new field
            // must be added in both places.
            Controller.RebuildRate = int.Parse(tcTextBox1.Text);
            Controller.BGIRate = int.Parse(tcTextBox2.Text);
            Controller.CCRate = int.Parse(tcTextBox3.Text);
            Controller.ReconRate = int.Parse(tcTextBox4.Text);
            Controller.PatrolRate = int.Parse(tcTextBox5.Text);
            Controller.CacheFlushInterval = int.Parse(tcTextBox6.Text);
            Controller.SpinupDelay = int.Parse(tcTextBox7.Text);
            Controller.SpinupDrive = int.Parse(tcTextBox8.Text);
            Controller.DeviceExposure = int.Parse(tcTextBox9.Text);

            Controller.MaintainHistory = tcCheckBox1.IsChecked;
            Controller.EnableBios = tcCheckBox2.IsChecked;
            Controller.EnableStopCC = tcCheckBox3.IsChecked;
            Controller.EnhancedImport = tcCheckBox4.IsChecked;
            Controller.EnableJbod = tcCheckBox5.IsChecked;

            ReloadForm();
        }
        #endregion

        /// <summary>
        /// Moves focus forward with wrap-around, recursing past controls whose IsEnabled is false.
        /// The old control loses focus and is validated before ActiveTerminalControl changes,
        /// because ValidateField acts on the active control.
        /// </summary>
        public void NextChild()
        {
            int Index = TCUserControls.IndexOf(ActiveTerminalControl) + 1;
            // Past the end wraps to 0: from btnNext (22) in a list of 23 the next index is 0.
            Index = (Index == this.TCUserControls.Count) ? 0 : Index;

            ActiveTerminalControl.HasFocus = false;
            if (ActiveTerminalControl is TCTextBox)
            {
                ValidateField();
            }
            ActiveTerminalControl = TCUserControls[Index];

            // A disabled control, such as a hidden silence button or empty boot combo, is made
            // active only briefly; the recursive call moves on from its index.
            if (!ActiveTerminalControl.IsEnabled)
            {
                //recursion til the available control
                NextChild();
            }
            else
            {
                ActiveTerminalControl.HasFocus = true;
            }
        }

        /// <summary>
        /// Mirror of NextChild: going back from index 0 wraps to the last control, and disabled
        /// controls are skipped the same way.
        /// </summary>
        public void PrevChild()
        {
            int Index = TCUserControls.IndexOf(ActiveTerminalControl) - 1;
            Index = (Index < 0) ? TCUserControls.Count - 1 : Index;

            ActiveTerminalControl.HasFocus = false;
            if (ActiveTerminalControl is TCTextBox)
            {
                ValidateField();
            }

            ActiveTerminalControl = TCUserControls[Index];
            if (!ActiveTerminalControl.IsEnabled)
            {
                //recursion til the available control
                PrevChild();
            }
            else
            {
                ActiveTerminalControl.HasFocus = true;
            }

        }

        #endregion

        #region IPopupControl Members

        public Stack<TCUserControl> PopupControls { get; set; }

        /// <summary>
        /// True while any popup is open; PerformKey then sends all keys to the top one.
        /// </summary>
        public bool HasActivePopup()
        {
            return PopupControls.Any(); 
        }

        /// <summary>
        /// Adds the popup to the form, brings it to the front and pushes it, so the newest popup
        /// gets keys first.
        /// </summary>
        public void AddPopup(TCUserControl popupControl)
        {
            this.Controls.Add(popupControl);
            popupControl.Show();
            popupControl.BringToFront();
            PopupControls.Push(popupControl);
        }

        /// <summary>
        /// Removes the given control from the form but pops the stack top, so callers must pass the
        /// topmost popup.
        /// </summary>
        public void RemovePopup(TCUserControl popupControl)
        {
            this.Controls.Remove(popupControl);

            PopupControls.Pop();
        }

        public void ClearAllPopup()
        {
            // Stack.ToArray lists items from top to bottom, so each RemovePopup call gets the
            // control that Pop removes.
            var already = PopupControls.ToArray();
            foreach (var pop in already)
            {
                RemovePopup(pop);
            }
        }

        /// <summary>
        /// Executes with latest popup
        /// </summary>
        /// <param name="key"></param>
        public void PerformOnPopupControl(Keys key)
        {
            // Only the newest popup is used; list views are handled here and any other popup
            // passes the key to its first child.
            var popupControl = PopupControls.Peek();
            if (popupControl is TCListView)
            {
                TCListView listView = (TCListView)popupControl;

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
                    // The popup is removed first and then its Selected text is copied to the
                    // owning combo; only Return commits a choice.
                    RemovePopup(popupControl);
                    listView.ParentControl.Text = listView.Selected;
                }
                else if (key == Keys.Space || key == Keys.Escape || key == Keys.Tab)
                {
                    RemovePopup(popupControl);
                }

            }
            else if (popupControl != null)
            {
                // For hosted dialogs such as the factory-reset message box, the first child must
                // implement ITerminalControl to take keys.
                Control child = popupControl.Controls[0];

                (child as ITerminalControl).PerformKey(key);
            }
        }
        #endregion

        #region Method Overrides

        /// <summary>
        /// Disposes the designer's component container when one was created, then lets the base
        /// form release the rest.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #endregion
    }

}
