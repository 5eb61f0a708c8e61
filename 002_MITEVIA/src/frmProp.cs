/*
 * A read-only properties page hosted inside the simulator window. On Load it titles its frame
 * panel, registers the shortcut hints that panel shows, and makes the page view its only child
 * terminal control. On Shown it gives that view focus and fills it with label and value pairs.
 * Keys reach it through PerformKey, where Space or Return turns the page. Load must run before
 * Shown, because NextChild reads the list that Load builds.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using TerminalControls;

namespace MITEVIA
{
    public partial class frmProp : HostedForm, ITerminalControl, IHardDrive
    {
        public frmProp()
        {
            InitializeComponent();
        }

        private void frmProp_Load(object sender, EventArgs e)
        {
            propPanel.Text = @" Properties ";
            // These names, uppercased, are what the simulator's KeyDown matches pressed keys
            // against, so a key missing here is never handled as a shortcut for this page.
            propPanel.SetShortcutKeys(new Dictionary<string, string>
            {
                { "F1", "Help" },
                { "F5", "Refresh" },
                { "Ctrl-N", "Next Page" },
                { "Ctrl-P", "Prev Page" },
                { "F12", "Ctlr" }
            });

            // The list may already be set from outside, so the view is appended rather than the
            // list replaced.
            if (TCUserControls == null)
                TCUserControls = new List<TCUserControl>();

            TCUserControls.Add(propPageView);
            ActiveTerminalControl = TCUserControls.Last();
        }

        private void frmProp_Shown(object sender, EventArgs e)
        {
            // With one child, NextChild stays on propPageView and only switches its focus on.
            NextChild();
            ReloadForm();
        }

        public List<HardDrive> Drives { get; set; }

        public void ReloadForm()
        {
            // Every value is a fixed string except data protection, which reflects
            // Globals.DataProtection when the page is reloaded. The labels are padded by hand to
            // line up, and they must stay unique, because a duplicate key makes the dictionary
            // initializer throw.
            propPageView.SetContents(new Dictionary<string, string>()
            {
                { @"Product Name       :", "Intel(R) RAID Controller MITEVIA" },
                { @"Controller Status  :", "Optimal" },
                { @"Serial No          :", "SV35116036" },
                { @"ROC Temperature    :", "43 Celsius" },
                { @"Package            :", "24.6.0-0036" },
                { @"FW Version         :", "4.260.00-4046" },
                { @"BIOS Version       :", "6.20.04.1_4.16.08.00_0x06090702" },
                { @"Boot Block Version :", "3.02.00.00-0001" },
                { @"Battery status     :", "Missing" },
                { @"Security Capable   :", "No" },
                { @"Controller ID      :", "0" },
                { @"PCI Bus            :", "0x02" },
                { @"PCI Device         :", "0x00" },
                { @"PCI Function       :", "0x00" },
                { @"PCI Slot ID        :", "0x11" },
                { @"Metadata Size      :", "512 MB" },
                { @"Data Protection Support :", "Yes" },
                { @"Data Protection Enabled :", Globals.DataProtection ? "Yes" : "No" },
                { @"Emergency Spare         :", "Unconfigured Good & Global Hot Spare" },
                { @"Emergency  For SMARTer  :", "Disabled" },
                { @"Power Saving on Unconfigured Drives :", "Disabled" },
                { @"Power Saving on Hot Spare :", "Enabled" },
                { @"Copyback SSD on Smart Error:", "Yes" },
                { @"Memory Size  :", "1024 MB" }
            }, true);
        }

        public List<TCUserControl> TCUserControls { get; set; }
        public TCUserControl ActiveTerminalControl { get; set; }

        public void PerformKey(Keys key)
        {
            // Keys are ignored unless the page view is the active control.
            if (ActiveTerminalControl == propPageView)
            {
                if (key == Keys.Space || key == Keys.Return)
                    propPageView.SwitchPage();
            }
        }

        public void NextChild()
        {
            // Moves forward without wrapping: the index is clamped to the last entry. With one
            // control, IndexOf gives 0, so idx becomes 1, which equals Count and is pulled back to
            // 0. A control not in the list gives -1 + 1 = 0. Both the list and
            // ActiveTerminalControl must be non-null.
            int idx = TCUserControls.IndexOf(ActiveTerminalControl) + 1;
            idx = idx == (TCUserControls.Count) ? (idx - 1) : idx;

            ActiveTerminalControl.HasFocus = false;
            ActiveTerminalControl = TCUserControls[idx];
            ActiveTerminalControl.HasFocus = true;
        }

        public void PrevChild()
        {
            // Moves backward without wrapping: an index of -1 is raised back to 0, so the first
            // control stays active.
            int idx = TCUserControls.IndexOf(ActiveTerminalControl) - 1;
            idx = idx < 0 ? (idx + 1) : idx;

            ActiveTerminalControl.HasFocus = false;
            ActiveTerminalControl = TCUserControls[idx];
            ActiveTerminalControl.HasFocus = true;
        }
    }
}
