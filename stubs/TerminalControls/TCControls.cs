// Replacement of the TerminalControls library (not in the repository), written from how
// 002_MITEVIA uses it: the simple text-mode controls and the framed panel.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace TerminalControls
{
    /// <summary>One line of text, as wide as its text.</summary>
    public class TCLabel : TCUserControl
    {
        protected override void OnTextChanged(EventArgs e)
        {
            BlockWidth = (Text ?? string.Empty).Length;
            base.OnTextChanged(e);
        }

        protected override void DrawContents(Graphics g)
        {
            DrawText(g, 0, Rows / 2, Align(Text, Columns), Fore, Back);
        }
    }

    /// <summary>A framed caption, normally three rows high.</summary>
    public class TCButton : TCUserControl
    {
        protected override void DrawContents(Graphics g)
        {
            if (Rows >= 3)
                DrawFrame(g, new Rectangle(0, 0, Columns, Rows), false, Fore);
            int inner = Rows >= 3 ? 1 : 0;
            DrawText(g, inner, Rows / 2, Align(Text, Columns - 2 * inner), Fore, Back);
        }
    }

    /// <summary>A one-row entry field; the form edits its Text.</summary>
    public class TCTextBox : TCUserControl
    {
        protected override void DrawContents(Graphics g)
        {
            string text = Text ?? string.Empty;
            DrawText(g, 0, 0, text.PadRight(Columns).Substring(0, Columns), InputFore, Back);
        }
    }

    /// <summary>A framed box showing the chosen value; the form opens its list.</summary>
    public class TCComboBox : TCButton
    {
    }

    /// <summary>A "[X] text" line, as wide as its text and its mark.</summary>
    public class TCCheckBox : TCUserControl
    {
        private bool isChecked;

        public bool IsChecked
        {
            get { return isChecked; }
            set { isChecked = value; Invalidate(); }
        }

        protected override int ExtraColumns { get { return 4; } }

        protected override void OnTextChanged(EventArgs e)
        {
            BlockWidth = (Text ?? string.Empty).Length;
            base.OnTextChanged(e);
        }

        protected override void DrawContents(Graphics g)
        {
            DrawText(g, 0, Rows / 2, (IsChecked ? "[X] " : "[ ] ") + Text, InputFore, Back);
        }
    }

    /// <summary>Word-wrapped text in a block; a backslash followed by n breaks the line.</summary>
    public class TCTextArea : TCUserControl
    {
        protected override void DrawContents(Graphics g)
        {
            var lines = Wrap((Text ?? string.Empty).Replace("\\n", "\n"), Columns);
            for (int row = 0; row < lines.Count && row < Rows; row++)
                DrawText(g, 0, row, Align(lines[row], Columns), Fore, Back);
        }

        /// <summary>Breaks each line at spaces so that no line is longer than the width.</summary>
        internal static List<string> Wrap(string text, int width)
        {
            var lines = new List<string>();
            foreach (string paragraph in text.Split('\n'))
            {
                string line = string.Empty;
                foreach (string word in paragraph.Split(' '))
                {
                    if (line.Length > 0 && line.Length + 1 + word.Length > width)
                    {
                        lines.Add(line);
                        line = string.Empty;
                    }
                    line = line.Length == 0 ? word : line + " " + word;
                    while (width > 0 && line.Length > width)
                    {
                        lines.Add(line.Substring(0, width));
                        line = line.Substring(width);
                    }
                }
                lines.Add(line);
            }
            return lines;
        }
    }

    /// <summary>
    /// A framed box with its title on the top border, an optional divider column, and the key
    /// legend on the bottom border. The legend is also the screen's table of shortcut keys.
    /// </summary>
    public class TCPanel : TCUserControl
    {
        public enum BoxDrawingType { Single, Double }

        private Dictionary<string, string> shortcutKeys = new Dictionary<string, string>();

        public BoxDrawingType DrawingType { get; set; }
        public int SplitIndex { get; set; }

        public void SetShortcutKeys(Dictionary<string, string> keyToLabel)
        {
            shortcutKeys = keyToLabel ?? new Dictionary<string, string>();
            Invalidate();
        }

        public Dictionary<string, string> GetShortcutKeys()
        {
            return shortcutKeys;
        }

        /// <summary>The form's main panel: the last panel among its controls that the filter takes.</summary>
        public static TCPanel GetFromForm(Form form, Predicate<TCPanel> filter)
        {
            return form.Controls.OfType<TCPanel>().Last(p => filter == null || filter(p));
        }

        protected override void DrawContents(Graphics g)
        {
            DrawFrame(g, new Rectangle(0, 0, Columns, Rows), DrawingType == BoxDrawingType.Double, Fore);
            if (SplitIndex > 0)
                DrawVertical(g, SplitIndex, 0, Rows - 1, Fore);
            if (!string.IsNullOrEmpty(Text))
                DrawText(g, Math.Max((Columns - Text.Length) / 2, 0), 0, Text, Fore, Back);
            string legend = string.Join(" ", shortcutKeys.Select(k => k.Key + "-" + k.Value));
            if (legend.Length > 0)
                DrawText(g, 1, Rows - 1, legend.Length > Columns - 2 ? legend.Substring(0, Columns - 2) : legend, Fore, Back);
        }
    }
}
