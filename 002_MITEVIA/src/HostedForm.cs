using System;
using System.Windows.Forms;

namespace MITEVIA
{
    /// <summary>
    /// A form shown inside another with TopLevel = false. On Mono such a form takes the keyboard
    /// focus when shown, Tab and the arrow keys move the focus between such forms, and Load is
    /// raised again when the form is moved into its popup container. This keeps the .NET order of
    /// one Load and then Shown, and leaves the focus with the top-level form, which takes every key.
    /// </summary>
    public class HostedForm : Form
    {
        private bool loaded;

        public HostedForm()
        {
            SetStyle(ControlStyles.Selectable, false);
        }

        protected override void OnLoad(EventArgs e)
        {
            if (loaded)
                return;
            loaded = true;
            base.OnLoad(e);
        }

        protected override void SetVisibleCore(bool value)
        {
            base.SetVisibleCore(value);
            if (value && !TopLevel && TopLevelControl != null)
                TopLevelControl.Focus();
        }
    }
}
