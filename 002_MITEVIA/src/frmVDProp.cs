/*
 * Shows and edits one drive group's properties in a form driven by key presses, where the form's
 * Text must hold the group Id as an integer string, since every lookup calls int.Parse on it. Load
 * builds the focus ring of editable controls, and Shown moves focus to the first enabled one, then
 * fills the labels and name field from the first drive whose group has that Id. PerformKey routes
 * keys: Escape, or Return on CANCEL, closes through the parent frmVD without saving; Return on OK
 * writes the name to every matching drive's group before closing; other keys edit the name field.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using MITEVIA;
using TerminalControls;

namespace MITEVIA
{
    public partial class frmVDProp : HostedForm, ITerminalControl, IHardDrive
    {
        public frmVDProp()
        {
            InitializeComponent();
        }

        private void frmVDProp_Load(object sender, EventArgs e)
        {
            pnlVDProp.Text = string.Format(" Virtual Drive {0} - Properties ", this.Text);

            if (TCUserControls == null)
            {
                TCUserControls = new List<TCUserControl>();
            }

            TCUserControls.Add(fldName);
            TCUserControls.Add(tcButton1);
            TCUserControls.Add(btnOK);
            TCUserControls.Add(btnCancel);
            // Starting on the last control makes the first NextChild call in Shown wrap to index
            // 0, so fldName receives focus first; list order is also the Tab order.
            ActiveTerminalControl = TCUserControls.Last();
        }

        private void frmVDProp_Shown(object sender, EventArgs e)
        {
            NextChild();
            ParseDrive();
        }

        public void ReloadForm()
        {
            // First throws InvalidOperationException when no drive has a group with this Id.
            DriveGroup _dGrp = Drives.First(d => d.DriveGroup != null && d.DriveGroup.Id == int.Parse(this.Text)).DriveGroup;
            tcLabel18.Text = _dGrp.StripSize;
        }

        private void ParseDrive()
        {
            DriveGroup _dGrp = Drives.First(d => d.DriveGroup != null && d.DriveGroup.Id == int.Parse(this.Text)).DriveGroup;
            string _lvl = RAID.GetLevelName(_dGrp.Configuration.Level);
            // A level name with spaces is shown hyphenated, so "RAID 5" would appear as "RAID-5".
            _lvl = _lvl.Replace(' ', '-');
            lblVDType.Text = _lvl;

            lblVDSize.Text = StaticMethods.FormatBytes(_dGrp.Configuration.Total, "{0:0.00} {1}");
            fldName.Text = _dGrp.Name;
        }

        #region ITerminalControl Members

        public List<TCUserControl> TCUserControls { get; set; }
        public TCUserControl ActiveTerminalControl { get; set; }
        public List<HardDrive> Drives { get; set; }

        public void PerformKey(Keys key)
        {
            if (key == Keys.Escape)
            {
                (this.ParentForm as frmVD).CloseVDProp(false);
                return;
            }
            else if (key == Keys.Tab || key == Keys.Down)
            {
                NextChild();
                return;
            }
            else if (key == Keys.Up)
            {
                PrevChild();
                return;
            }
            else if (key == Keys.Return)
            {
                if (ActiveTerminalControl == btnOK)
                {
                    // The name is written through every drive in the group, whereas ParseDrive
                    // reads it only from the first match.
                    var _srchDrives = Drives.Where(d => d.DriveGroup != null && d.DriveGroup.Id == int.Parse(this.Text));

                    foreach (HardDrive _d in _srchDrives)
                    {
                        DriveGroup _dg = _d.DriveGroup;
                        _dg.Name = fldName.Text;
                    }

                    (this.ParentForm as frmVD).CloseVDProp(true);
                }
                else if (ActiveTerminalControl == btnCancel)
                {
                    (this.ParentForm as frmVD).CloseVDProp(false);
                }
            }
            else if (ActiveTerminalControl == fldName)
            {
                if (key == Keys.Back)
                {
                    string _s = fldName.Text;
                    // On empty text the length stays 0, so Substring(0, 0) leaves the field empty
                    // instead of failing.
                    int _len = _s.Length == 0 ? 0 : _s.Length - 1;
                    fldName.Text = _s.Substring(0, _len);
                    fldName.Refresh();
                }
                else
                {
                    char _c;

                    if (!StaticMethods.GetCharacter(key, out _c))
                    {
                        return;
                    }

                    _c = char.ToLower(_c);

                    // The equality test is true only when Shift is held alone, so Shift with Ctrl
                    // or Alt adds a lowercase character.
                    if (Control.IsKeyLocked(Keys.Capital) || (Control.ModifierKeys == Keys.Shift))
                    {
                        _c = char.ToUpper(_c);
                    }

                    if (_c == '-' && Control.ModifierKeys == Keys.Shift)
                    {
                        _c = '_';
                    }

                    // Caps the name at 15 characters; any further key is dropped.
                    if (fldName.Text.Length != 15)
                    {
                        fldName.Text += _c;
                        fldName.Refresh();
                    }
                }
            }
        }

        public void NextChild()
        {
            int _idx = TCUserControls.IndexOf(ActiveTerminalControl) + 1;
            // Wraps past the end, e.g. with four controls index 3 becomes 4 and then 0.
            _idx = _idx == TCUserControls.Count ? 0 : _idx;

            ActiveTerminalControl.HasFocus = false;
            ActiveTerminalControl = TCUserControls[_idx];

            // Disabled controls are skipped by recursing, so at least one control must be enabled
            // for this to stop; fldName and all three buttons are enabled by default.
            if (!ActiveTerminalControl.IsEnabled)
            {
                NextChild();
                return;
            }

            ActiveTerminalControl.HasFocus = true;
        }

        public void PrevChild()
        {
            int _idx = TCUserControls.IndexOf(ActiveTerminalControl) - 1;
            // Wraps before the start, e.g. index 0 becomes -1 and then Count - 1.
            _idx = _idx < 0 ? TCUserControls.Count - 1 : _idx;
            ActiveTerminalControl.HasFocus = false;
            ActiveTerminalControl = TCUserControls[_idx];

            if (!ActiveTerminalControl.IsEnabled)
            {
                PrevChild();
                return;
            }

            ActiveTerminalControl.HasFocus = true;
        }

        #endregion ITerminalControl Members
    }
}
