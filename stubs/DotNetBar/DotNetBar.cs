// Stand-in for the DevComponents DotNetBar and AdvTree controls, which cannot be had here.
// It holds only the members the add-on calls, built on plain WinForms: Office2007Form is a Form,
// AdvTree is a TreeView whose nodes show their cells, MessageBoxEx is MessageBox, Balloon is a
// small borderless window that closes itself. Not the real product.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    public class Office2007Form : Form
    {
    }

    public enum eCornerType { Square }

    public enum eAlertAnimation { BottomToTop }

    public class ElementStyle
    {
        public string Class { get; set; }
        public eCornerType CornerType { get; set; }
        public string Name { get; set; }
        public Color TextColor { get; set; }
        public Font Font { get; set; }
    }

    public class LabelX : Label
    {
        private readonly ElementStyle backgroundStyle = new ElementStyle();
        public ElementStyle BackgroundStyle { get { return backgroundStyle; } }
    }

    public static class MessageBoxEx
    {
        public static DialogResult Show(string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon)
        {
            return MessageBox.Show(text, caption, buttons, icon);
        }

        public static DialogResult Show(string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon, MessageBoxDefaultButton defaultButton)
        {
            return MessageBox.Show(text, caption, buttons, icon, defaultButton);
        }
    }

    /// <summary>A small borderless window shown at Location; with AutoClose it closes itself
    /// after AutoCloseTimeOut seconds.</summary>
    public class Balloon : Form
    {
        private readonly Timer closeTimer = new Timer();

        public Balloon()
        {
            FormBorderStyle = FormBorderStyle.None;
            StartPosition = FormStartPosition.Manual;
            ShowInTaskbar = false;
            TopMost = true;
            closeTimer.Tick += delegate { closeTimer.Stop(); Close(); };
        }

        public bool AutoClose { get; set; }
        public int AutoCloseTimeOut { get; set; }
        /// <summary>
        /// Only AutoClose and AutoCloseTimeOut change what this stub does. AlertAnimation and
        /// AlertAnimationDuration are stored and never read, so the balloon appears at once instead
        /// of sliding in as the DotNetBar Balloon does.
        /// </summary>
        public eAlertAnimation AlertAnimation { get; set; }
        public int AlertAnimationDuration { get; set; }

        public void Show(bool balloonFocus)
        {
            Show();
            if (balloonFocus) Activate();
            if (AutoClose && AutoCloseTimeOut > 0)
            {
                closeTimer.Interval = AutoCloseTimeOut * 1000;
                closeTimer.Start();
            }
        }

        protected override bool ShowWithoutActivation { get { return true; } }
    }
}

namespace DevComponents.AdvTree
{
    using DevComponents.DotNetBar;

    public class NodeConnector
    {
        public Color LineColor { get; set; }
    }

    public class Cell
    {
        private string text;
        internal Node Owner;

        public Cell(string text) { this.text = text; }

        public string Text
        {
            get { return Owner != null ? Owner.Text : text; }
            set { if (Owner != null) Owner.Text = value; else text = value; }
        }
    }

    /// <summary>The node's cells: Cells(0) is the node's own cell (its Text, the code); cells
    /// added after it (the description) are shown beside it.</summary>
    public class CellCollection : IEnumerable<Cell>
    {
        private readonly List<Cell> cells = new List<Cell>();
        private readonly Node node;

        internal CellCollection(Node node)
        {
            this.node = node;
            cells.Add(new Cell(null) { Owner = node });
        }

        public Cell this[int index] { get { return cells[index]; } }
        public int Count { get { return cells.Count; } }

        public void Add(Cell cell)
        {
            cells.Add(cell);
            node.Refresh();
        }

        public IEnumerator<Cell> GetEnumerator() { return cells.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    public class NodeCollection : IEnumerable<Node>
    {
        private readonly TreeNodeCollection items;

        internal NodeCollection(TreeNodeCollection items) { this.items = items; }

        public Node this[int index] { get { return (Node)items[index]; } }
        public int Count { get { return items.Count; } }
        public void Add(Node node) { items.Add(node); }
        public void AddRange(Node[] nodes) { items.AddRange(nodes); }
        public void Clear() { items.Clear(); }

        public IEnumerator<Node> GetEnumerator()
        {
            foreach (TreeNode node in items) yield return (Node)node;
        }

        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    /// <summary>A tree node whose Text is its code (cell 0); the row shown is the code followed
    /// by the other cells.</summary>
    public class Node : TreeNode
    {
        private string code;
        private ElementStyle style;

        public Node()
        {
            Cells = new CellCollection(this);
            Nodes = new NodeCollection(base.Nodes);
        }

        public CellCollection Cells { get; private set; }
        public new NodeCollection Nodes { get; private set; }
        public new Node Parent { get { return (Node)base.Parent; } }
        public Image Image { get; set; }

        public new string Text
        {
            get { return code; }
            set { code = value; Refresh(); }
        }

        public bool Expanded
        {
            get { return IsExpanded; }
            set { if (value) Expand(); else Collapse(); }
        }

        public ElementStyle Style
        {
            get { return style; }
            set
            {
                style = value;
                // Only the style's Font and TextColor reach the node. Its CornerType, Class and
                // Name are ignored here, and so are the tree's NodeStyle, Styles and
                // BackgroundStyle, none of which this stub ever applies.
                NodeFont = value == null ? null : value.Font;
                ForeColor = value == null ? Color.Empty : value.TextColor;
            }
        }

        public void CollapseAll() { Collapse(false); }

        internal void Refresh()
        {
            var shown = new List<string>();
            foreach (Cell cell in Cells) shown.Add(cell.Text);
            // All cells are joined into one label with three spaces between them, whereas AdvTree
            // draws each cell in its own column.
            base.Text = string.Join("   ", shown);
        }
    }

    public class TreeNodeMouseEventArgs : EventArgs
    {
        public TreeNodeMouseEventArgs(Node node) { Node = node; }
        public Node Node { get; private set; }
    }

    public delegate void TreeNodeMouseEventHandler(object sender, TreeNodeMouseEventArgs e);

    public class AdvTree : TreeView, ISupportInitialize
    {
        private readonly ElementStyle backgroundStyle = new ElementStyle();
        private readonly List<ElementStyle> styles = new List<ElementStyle>();

        public AdvTree()
        {
            Nodes = new NodeCollection(base.Nodes);
            HideSelection = false;
            NodeMouseDoubleClick += (sender, e) =>
            {
                if (NodeDoubleClick != null) NodeDoubleClick(this, new TreeNodeMouseEventArgs((Node)e.Node));
            };
        }

        public event TreeNodeMouseEventHandler NodeDoubleClick;

        public new NodeCollection Nodes { get; private set; }
        public new Node SelectedNode { get { return (Node)base.SelectedNode; } set { base.SelectedNode = value; } }
        public ElementStyle BackgroundStyle { get { return backgroundStyle; } }
        public List<ElementStyle> Styles { get { return styles; } }
        public ElementStyle NodeStyle { get; set; }
        public NodeConnector NodesConnector { get; set; }
        public string LicenseKey { get; set; }
        /// <summary>
        /// These flags are only stored, and nothing in this stub reads them. In AdvTree they
        /// control column headers and grid lines, cell editing, column reordering, node drag and
        /// drop, and selecting several nodes.
        /// </summary>
        public bool ColumnsVisible { get; set; }
        public bool GridColumnLines { get; set; }
        public bool CellEdit { get; set; }
        public bool AllowUserToReorderColumns { get; set; }
        public bool MultiNodeDragDropAllowed { get; set; }
        public bool DragDropEnabled { get; set; }
        public bool MultiSelect { get; set; }

        /// <summary>The first node, depth first, whose code (Text) equals the text.</summary>
        public Node FindNodeByText(string text)
        {
            var pending = new Stack<Node>();
            for (int i = Nodes.Count - 1; i >= 0; i--) pending.Push(Nodes[i]);
            while (pending.Count > 0)
            {
                Node node = pending.Pop();
                if (node.Text == text) return node;
                for (int i = node.Nodes.Count - 1; i >= 0; i--) pending.Push(node.Nodes[i]);
            }
            return null;
        }

        void ISupportInitialize.BeginInit() { BeginUpdate(); }
        void ISupportInitialize.EndInit() { EndUpdate(); }
    }
}
