/*
 * The main simulator window. It hosts four child pages, one above another in pnlActiveForm, and
 * pairs each page with a tab label. Each page's Text holds its numeric position, and
 * m_CurrentIndex and m_CurrentForm track which page is in front. KeyDown first checks the pressed
 * key against the current page's shortcut list and handles matches here: page cycling, operations,
 * reload, save, and a controller overlay. While the overlay is up, only Enter is acted on. All
 * other keys go to the page's PerformKey. Load builds the pages before Shown selects the first
 * one.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using TerminalControls;

namespace MITEVIA
{
    public partial class frmSimulator : Form, IHardDrive
    {
        /// <summary>
        /// Parsed from the front page's Text, "0" to "3". It is kept while the controller overlay
        /// is up, so Enter can return to the same page.
        /// </summary>
        private int m_CurrentIndex;
        /// <summary>
        /// Either one of the indexed pages or the controller overlay form.
        /// </summary>
        private Form m_CurrentForm;
        /// <summary>
        /// Maps each hosted page to the tab label whose focus marks it as selected.
        /// </summary>
        private Dictionary<Form, TCUserControl> m_IndexedForm;

        public frmSimulator()
        {
            InitializeComponent();
        }

        private void frmSimulator_Load(object sender, EventArgs e)
        {
            this.Text = Constants.SIMULATOR_TITLE;

            InitializeControls();
        }

        private void frmSimulator_Shown(object sender, EventArgs e)
        {
            SwitchForm(null);
        }

        /// <summary>
        /// Marking Tab as an input key lets it reach KeyDown instead of moving focus between
        /// controls.
        /// </summary>
        private void frmSimulator_PreviewKeyDown(object sender, PreviewKeyDownEventArgs e)
        {
            switch (e.KeyCode)
            {
                case Keys.Tab:
                    e.IsInputKey = true;
                    break;
            }
        }

        private void frmSimulator_KeyDown(object sender, KeyEventArgs e)
        {
            // Uppercasing the registered names lets them compare with FormatKeyArgs output. For
            // example, "Ctrl-N" becomes "CTRL-N".
            var keys = TCPanel.GetFromForm(m_CurrentForm, null).GetShortcutKeys().Keys
                        .Select(k => k.ToUpper()).ToList();

            var keyArgs = FormatKeyArgs(e);
            if (keyArgs != null && keys.Contains(keyArgs))
            {
                // While a popup is open, shortcuts are swallowed. If the topmost popup is a list
                // view, every popup is cleared first.
                if (m_CurrentForm is IPopupControl)
                {
                    var form = (m_CurrentForm as IPopupControl);
                    if (form.HasActivePopup())
                    {
                        if (form.PopupControls.Peek().GetType() == typeof(TCListView))
                            form.ClearAllPopup();

                        return;
                    }
                }

                if (keyArgs == "Ctrl-P".ToUpper())
                {
                    // Wraps backward: from 0 it goes to the highest page number (3 with four
                    // pages), otherwise one lower. For example, 2 goes to 1. The page is then
                    // found by matching its Text.
                    var prevIndex = m_CurrentIndex - 1 < 0 ? m_IndexedForm.Max(t => int.Parse(t.Key.Text)) : m_CurrentIndex - 1;
                    var nextForm = m_IndexedForm.First(form => form.Key.Text == prevIndex.ToString());

                    var selectedForm = nextForm.Key;
                    SwitchForm(selectedForm);
                }
                else if (keyArgs == "Ctrl-N".ToUpper())
                {
                    // Wraps forward: from the highest page number (3) it goes to 0, otherwise one
                    // higher.
                    var nextIndex = m_CurrentIndex == m_IndexedForm.Max(t => int.Parse(t.Key.Text)) ? 0 : m_CurrentIndex + 1;
                    var nextForm = m_IndexedForm.First(form => form.Key.Text == nextIndex.ToString());

                    var selectedForm = nextForm.Key;
                    SwitchForm(selectedForm);
                }
                else if (keyArgs == "F2".ToUpper())
                {
                    if (m_CurrentForm is frmVD)
                        (m_CurrentForm as frmVD).Operations();
                    else if (m_CurrentForm is frmPD)
                        (m_CurrentForm as frmPD).Operations();
                }
                else if (keyArgs == "F5".ToUpper())
                {
                    if (m_CurrentForm is IHardDrive)
                        (m_CurrentForm as IHardDrive).ReloadForm();
                }
                else if (keyArgs == "Ctrl-S".ToUpper())
                {
                    if (m_CurrentForm is frmCtrl1)
                        (m_CurrentForm as frmCtrl1).SaveAndReload();
                }
                else if (keyArgs == "F12".ToUpper())
                {
                    // Each F12 press creates a new controller form inside a panel named
                    // "pnlController", placed 28 pixels down and raised above the pages. Setting
                    // m_CurrentForm to it routes later keys to the overlay branch below.
                    var form = new frmController()
                    {
                        TopLevel = false,
                        Parent = this,
                        FormBorderStyle = FormBorderStyle.None
                    };
                    form.Show();

                    var pnl = new Panel()
                    {
                        Name = "pnlController",
                        Size = form.Size,
                        Location = new System.Drawing.Point { Y = 28 }
                    };
                    pnl.Controls.Add(form);
                    this.Controls.Add(pnl);

                    m_CurrentForm = form;
                    lblTitle.Text = "                      BIOS Configuration Utility 5.07-0008";
                    pnl.BringToFront();
                }

                // Handled shortcuts stop here, so they never also reach PerformKey.
                return;
            }

            // While the overlay is current, every key except Enter is dropped.
            if (m_CurrentForm is frmController)
            {
                if (e.KeyCode == Keys.Enter)
                {
                    lblTitle.Text = string.Format(
                        "{2}{0} {1}{2}",
                        "Intel® RAID Controller MITEVIA".Replace("®", "(R)"),
                        "BIOS Configuration Utility 5.07-0008", Block.Space(5));

                    // Enter restores the normal title, removes the overlay panel by name, and
                    // points back at the page given by m_CurrentIndex. SwitchForm is not called,
                    // so the tab focus is left as it was.
                    this.Controls.RemoveByKey("pnlController");
                    m_CurrentForm = m_IndexedForm.First(f => int.Parse(f.Key.Text) == m_CurrentIndex).Key;
                }
                return;
            }

            var tc = m_CurrentForm as ITerminalControl;
            if (tc != null)
                tc.PerformKey(e.KeyCode);
        }

        public List<HardDrive> Drives { get; set; }

        private void InitializeControls()
        {
            lblTitle.Text = string.Format(
                "{2}{0} {1}{2}",
                "Intel® RAID Controller MITEVIA".Replace("®", "(R)"),
                "BIOS Configuration Utility 5.07-0008", Block.Space(5));

            lblFormVD.Text = " VD Mgmt ";
            lblFormPD.Text = " PD Mgmt ";
            lblFormCtrl.Text = " Ctrl Mgmt ";
            lblFormProp.Text = "  Properties  ";

            // Drives are loaded only when none were assigned before the form loaded.
            if (Drives == null)
                Drives = HardDrive.LoadHardDrives();

            // The Text values "0" to "3" are both each page's identity and its position. Paging
            // and SwitchForm parse and match them, so they must stay unique consecutive integers
            // from 0.
            m_IndexedForm = new Dictionary<Form, TCUserControl>
            {
                { new frmVD { Text = "0", TopLevel = false, FormBorderStyle = FormBorderStyle.None }, lblFormVD },
                { new frmPD { Text = "1", TopLevel = false, FormBorderStyle = FormBorderStyle.None }, lblFormPD },
                { new frmCtrl1 { Text = "2", TopLevel = false, FormBorderStyle = FormBorderStyle.None }, lblFormCtrl },
                { new frmProp { Text = "3", TopLevel = false, FormBorderStyle = FormBorderStyle.None }, lblFormProp },
            };

            // Every page is added and shown at once. Switching only changes which page is brought
            // to the front.
            foreach (var form in m_IndexedForm)
            {
                pnlActiveForm.Controls.Add(form.Key);
                form.Key.Show();
            }
        }

        private string FormatKeyArgs(KeyEventArgs args)
        {
            string keyArgs = null;

            // Only A to Z and F1 to F12 build a string. Any other key returns null and never
            // matches a shortcut.
            if ((args.KeyCode >= Keys.A && args.KeyCode <= Keys.Z)
                || (args.KeyCode >= Keys.F1 && args.KeyCode <= Keys.F12))
            {
                // KeyData text lists the key before its modifiers. Ctrl+N gives "N, Control",
                // which reversed and joined becomes "CTRL-N-", and the trailing dash is trimmed
                // off. A bare F5 gives "F5".
                var keys = args.KeyData.ToString().Split(',').Reverse().ToList();
                foreach (var key in keys)
                    keyArgs += key.ToUpper().Replace("CONTROL", "CTRL").Trim() + "-";

                return keyArgs.Trim('-');
            }

            return keyArgs;
        }

        public void SwitchForm(Form newForm)
        {
            TCUserControl tc = null;
            // A null argument selects the frmVD page, as happens on first show.
            if (newForm == null)
                newForm = m_IndexedForm.First(f => f.Key is frmVD).Key;

            // m_CurrentForm must be one of the indexed pages here, because the dictionary lookup
            // needs it as a key.
            if (m_CurrentForm != null)
            {
                tc = m_IndexedForm[m_CurrentForm];
                tc.HasFocus = false;
            }

            // newForm must be an indexed page with numeric Text.
            m_CurrentIndex = int.Parse(newForm.Text);
            m_CurrentForm = newForm;

            tc = m_IndexedForm[newForm];
            tc.HasFocus = true;

            newForm.BringToFront();
        }

        public void ReloadForm()
        {
        }

        /// <summary>
        /// Copies this window's drive list into each hosted IHardDrive page and then reloads it. A
        /// frmVDCreate has its fields reset before the reload.
        /// </summary>
        public void ReloadForms()
        {
            foreach (var form in m_IndexedForm.Keys)
            {
                var hd = (form as IHardDrive);
                if (hd != null)
                {
                    hd.Drives = this.Drives;

                    if (hd is frmVDCreate)
                        (hd as frmVDCreate).ResetFields();

                    hd.ReloadForm();
                }
            }
        }

        private void frmSimulator_Activated(object sender, EventArgs e)
        {
            // Sets the focus to nothing to removed Activated styling
            this.ActiveControl = null;
        }
    }
}
