// Replacement of the TerminalControls library (not in the repository), written from how
// 002_MITEVIA uses it: the list, table, tree and page views, drawn from the XML and
// dictionaries that the forms hand them.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using System.Xml;

namespace TerminalControls
{
    /// <summary>
    /// A popup menu or drop-down list. Its document element is "root"; "choices" are items,
    /// "separator" a line and a nested "root" a submenu. The item marked selected="true" is the
    /// highlighted one.
    /// </summary>
    public class TCListView : TCUserControl
    {
        private readonly XmlDocument document;

        /// <summary>A drop-down under the control that opens it.</summary>
        public TCListView(TCUserControl parentControl, XmlDocument choices) : this(choices, BelowOf(parentControl))
        {
            ParentControl = parentControl;
            BlockWidth = Math.Max(BlockWidth, parentControl.Width / CellWidth);
        }

        /// <summary>A menu whose top-left corner is at the location.</summary>
        public TCListView(XmlDocument menu, Point location)
        {
            document = menu;
            Location = location;
            BlockWidth = Items.Max(i => i.Name == "separator" ? 0 : Caption(i).Length) + 4;
            BlockHeight = Items.Count + 2;
        }

        public TCUserControl ParentControl { get; private set; }

        private List<XmlElement> Items
        {
            get { return document.DocumentElement.ChildNodes.OfType<XmlElement>().ToList(); }
        }

        public XmlElement SelectedNode
        {
            get { return Items.FirstOrDefault(i => i.GetAttribute("selected") == "true"); }
        }

        public string Selected
        {
            get { return SelectedNode == null ? null : SelectedNode.GetAttribute("text"); }
        }

        /// <summary>The selected item's row, counted from 1 and with separators.</summary>
        public int SelectedIndex
        {
            get { return Items.IndexOf(SelectedNode) + 1; }
        }

        public void NavigateDown()
        {
            Navigate(1);
        }

        public void NavigateUp()
        {
            Navigate(-1);
        }

        /// <summary>Moves the selection to the next item that is neither a line nor disabled.</summary>
        private void Navigate(int step)
        {
            var items = Items;
            int index = items.IndexOf(SelectedNode);
            for (int next = index + step; next >= 0 && next < items.Count; next += step)
            {
                if (items[next].Name != "separator" && items[next].GetAttribute("disabled") != "true")
                {
                    if (index >= 0)
                        items[index].RemoveAttribute("selected");
                    items[next].SetAttribute("selected", "true");
                    Invalidate();
                    return;
                }
            }
        }

        private static string Caption(XmlElement item)
        {
            return item.GetAttribute("text") + (item.Name == "root" ? " >" : string.Empty);
        }

        private static Point BelowOf(Control control)
        {
            Point location = control.Location;
            for (Control parent = control.Parent; parent != null && !(parent is Form); parent = parent.Parent)
                location.Offset(parent.Location);
            return new Point(location.X, location.Y + control.Height - CellHeight);
        }

        protected override void DrawContents(Graphics g)
        {
            Color fore = TextColor;
            DrawFrame(g, new Rectangle(0, 0, Columns, Rows), false, fore);
            var items = Items;
            for (int row = 0; row < items.Count; row++)
            {
                XmlElement item = items[row];
                if (item.Name == "separator")
                {
                    DrawText(g, 1, row + 1, Block.Horizontal(Columns - 2), fore, BackgroundColorInactive);
                    continue;
                }
                bool selected = item.GetAttribute("selected") == "true";
                Color itemFore = selected ? TextColorAlternate : item.GetAttribute("disabled") == "true" ? Color.DimGray : fore;
                Color itemBack = selected ? BackgroundColorActive : BackgroundColorInactive;
                DrawText(g, 1, row + 1, (" " + Caption(item)).PadRight(Columns - 2), itemFore, itemBack);
            }
        }
    }

    /// <summary>
    /// A table: the document element "columns" names each column as "Header,width" (negative
    /// width left-aligns), and each "rows" element holds its cells under the same names.
    /// </summary>
    public class TCTableView : TCUserControl
    {
        private XmlDocument document;

        public void SetTableContents(XmlDocument doc)
        {
            document = doc;
            Invalidate();
        }

        protected override void DrawContents(Graphics g)
        {
            if (document == null || document.DocumentElement == null)
                return;
            var columns = document.DocumentElement.Attributes.Cast<XmlAttribute>()
                .Where(a => a.Name.StartsWith("column"))
                .Select(a => new { a.Name, Header = a.Value.Substring(0, a.Value.LastIndexOf(',')), Width = int.Parse(a.Value.Substring(a.Value.LastIndexOf(',') + 1)) })
                .ToList();
            DrawText(g, 0, 0, Fit(string.Join(" ", columns.Select(c => Cell(c.Header, c.Width)))), TextColor, Back);
            int row = 1;
            foreach (XmlElement r in document.DocumentElement.GetElementsByTagName("rows"))
            {
                bool selected = HasFocus && r.GetAttribute("selected") == "true";
                Color fore = r.HasAttribute("textColor") ? Color.FromName(r.GetAttribute("textColor")) : TextColor;
                string line = string.Join(" ", columns.Select(c => Cell(r.GetAttribute(c.Name), c.Width)));
                DrawText(g, 0, row++, Fit(line), selected ? BackgroundColorActive : fore, selected ? BackgroundColorInactive : Back);
            }
        }

        private static string Cell(string text, int width)
        {
            text = text ?? string.Empty;
            int size = Math.Abs(width);
            if (text.Length > size)
                text = text.Substring(0, size);
            return width < 0 ? text.PadRight(size) : text.PadLeft(size);
        }

        private string Fit(string line)
        {
            return line.Length > Columns ? line.Substring(0, Columns) : line.PadRight(Columns);
        }
    }

    /// <summary>
    /// A tree of "node" elements: collapsed="false" shows a node's children, selected="true"
    /// marks the highlighted node and textColor names its colour.
    /// </summary>
    public class TCTreeView : TCUserControl
    {
        private XmlDocument document;

        public void SetTreeContents(XmlDocument doc)
        {
            document = doc;
            Invalidate();
        }

        /// <summary>The selected node's row among the visible ones, from 0 at the top.</summary>
        public int SelectedRowIndex
        {
            get { return VisibleNodes().FindIndex(n => n.GetAttribute("selected") == "true"); }
        }

        /// <summary>A node's line as drawn: indentation, expand mark and text.</summary>
        public string DrawNodeText(XmlElement node)
        {
            int depth = 0;
            for (XmlNode parent = node.ParentNode; parent is XmlElement; parent = parent.ParentNode)
                depth++;
            string mark = !node.HasChildNodes ? "  " : node.GetAttribute("collapsed") == "false" ? "- " : "+ ";
            return Block.Space(depth * 2) + mark + node.GetAttribute("text");
        }

        private List<XmlElement> VisibleNodes()
        {
            var nodes = new List<XmlElement>();
            if (document != null && document.DocumentElement != null)
                AddVisible(document.DocumentElement, nodes);
            return nodes;
        }

        private static void AddVisible(XmlElement node, List<XmlElement> nodes)
        {
            nodes.Add(node);
            if (node.GetAttribute("collapsed") == "false")
                foreach (XmlElement child in node.ChildNodes.OfType<XmlElement>())
                    AddVisible(child, nodes);
        }

        protected override void DrawContents(Graphics g)
        {
            var nodes = VisibleNodes();
            for (int row = 0; row < nodes.Count && row < Rows; row++)
            {
                XmlElement node = nodes[row];
                string line = DrawNodeText(node);
                bool selected = node.GetAttribute("selected") == "true";
                Color fore = node.HasAttribute("textColor") ? Color.FromName(node.GetAttribute("textColor")) : TextColor;
                int indent = line.Length - node.GetAttribute("text").Length;
                DrawText(g, 0, row, line.Substring(0, indent), fore, Back);
                DrawText(g, indent, row, node.GetAttribute("text"), selected && HasFocus ? BackgroundColorActive : fore, selected && HasFocus ? BackgroundColorInactive : Back);
            }
        }
    }

    /// <summary>
    /// Key and value pages: each key is a heading above its value lines, or with the flag, a
    /// key and its value share a line. Pages that do not fit turn with SwitchPage.
    /// </summary>
    public class TCPageView : TCUserControl
    {
        public enum PageButtonType { NextPrevButton, SingleButton }

        private List<string> lines = new List<string>();
        private int page;

        public PageButtonType PageButton { get; set; }
        public string PageTextFormat { get; set; }
        public string TitlePageFormat { get; set; }

        public string SubInfoText
        {
            get { return subInfoText; }
            set { subInfoText = value; Invalidate(); }
        }
        private string subInfoText;

        public void SetContents(Dictionary<string, string> contents)
        {
            SetContents(contents, false);
        }

        public void SetContents(Dictionary<string, string> contents, bool keyAndValueOnOneLine)
        {
            lines = new List<string>();
            if (contents != null)
            {
                foreach (var entry in contents)
                {
                    if (keyAndValueOnOneLine)
                    {
                        lines.AddRange(TCTextArea.Wrap(entry.Key + " " + entry.Value, Columns));
                        continue;
                    }
                    if (lines.Count > 0)
                        lines.Add(string.Empty);
                    lines.Add(entry.Key);
                    lines.AddRange(TCTextArea.Wrap(entry.Value ?? string.Empty, Columns));
                }
            }
            page = Math.Min(page, PageCount - 1);
            Invalidate();
        }

        protected override Color Fill { get { return BackgroundColorInactive; } }

        public void SwitchPage()
        {
            page = (page + 1) % PageCount;
            Invalidate();
        }

        public void ResetPage()
        {
            page = 0;
            Invalidate();
        }

        private int FirstContentRow
        {
            get { return (string.IsNullOrEmpty(TitlePageFormat) ? 0 : 1) + (string.IsNullOrEmpty(SubInfoText) ? 0 : 1); }
        }

        /// <summary>Rows for contents: all but the title, the heading and the page button row.</summary>
        private int RowsPerPage
        {
            get { return Math.Max(Rows - FirstContentRow - 1, 1); }
        }

        private int PageCount
        {
            get { return Math.Max((lines.Count + RowsPerPage - 1) / RowsPerPage, 1); }
        }

        protected override void DrawContents(Graphics g)
        {
            int row = 0;
            if (!string.IsNullOrEmpty(TitlePageFormat))
                DrawText(g, 0, row++, string.Format(TitlePageFormat, page + 1), TextColor, Fill);
            if (!string.IsNullOrEmpty(SubInfoText))
                DrawText(g, 0, row++, SubInfoText, TextColor, Fill);
            foreach (string line in lines.Skip(page * RowsPerPage).Take(RowsPerPage))
                DrawText(g, 0, row++, line, TextColor, Fill);
            if (PageCount > 1 && !string.IsNullOrEmpty(PageTextFormat))
            {
                int number = PageButton == PageButtonType.SingleButton ? (page + 1) % PageCount + 1 : page + 1;
                DrawText(g, 0, Rows - 1, string.Format(PageTextFormat, number), HasFocus ? BackgroundColorInactive : TextColor, HasFocus ? BackgroundColorActive : Fill);
            }
        }
    }
}
