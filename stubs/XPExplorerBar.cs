// Stand-in for XPExplorerBar (TaskPane and Expando): a pane of collapsible groups. Clicking a group's
// caption folds it to the caption or opens it to ExpandedHeight; the pane keeps its groups stacked.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace XPExplorerBar
{
    public class TaskPane : ScrollableControl, ISupportInitialize
    {
        private readonly ExpandoCollection expandos;
        private bool initializing;

        public TaskPane()
        {
            AutoScroll = true;
            BackColor = Color.FromArgb(123, 162, 231);
            expandos = new ExpandoCollection(this);
        }

        public ExpandoCollection Expandos { get { return expandos; } }

        public void BeginInit() { initializing = true; }
        public void EndInit() { initializing = false; Restack(); }

        /// <summary>Places the groups one under the other, AutoScrollMargin apart.</summary>
        internal void Restack()
        {
            if (initializing) return;
            int y = AutoScrollMargin.Height + AutoScrollPosition.Y;
            foreach (Control c in Controls)
            {
                var e = c as Expando;
                if (e == null) continue;
                e.Top = y;
                y += e.Height + AutoScrollMargin.Height;
            }
        }
    }

    public class ExpandoCollection
    {
        private readonly TaskPane owner;
        internal ExpandoCollection(TaskPane owner) { this.owner = owner; }

        public void AddRange(Expando[] values)
        {
            foreach (Expando e in values) owner.Controls.Add(e);
            owner.Restack();
        }
    }

    public class ExpandoItemCollection
    {
        private readonly Expando owner;
        internal ExpandoItemCollection(Expando owner) { this.owner = owner; }
        public void AddRange(Control[] values) { owner.Controls.AddRange(values); }
    }

    public class Expando : Panel, ISupportInitialize
    {
        private readonly ExpandoItemCollection items;
        private int expandedHeight = 100;
        private bool collapsed;

        public Expando()
        {
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer, true);
            BackColor = Color.FromArgb(214, 223, 247);
            items = new ExpandoItemCollection(this);
        }

        public ExpandoItemCollection Items { get { return items; } }

        public int ExpandedHeight
        {
            get { return expandedHeight; }
            set { expandedHeight = value; if (!collapsed) Height = value; }
        }

        private int CaptionHeight { get { return Math.Max(25, Font.Height + 8); } }

        private bool initializing;
        public void BeginInit() { initializing = true; }
        public void EndInit() { initializing = false; Restack(); }

        protected override void OnMouseClick(MouseEventArgs e)
        {
            base.OnMouseClick(e);
            if (e.Y >= CaptionHeight) return;
            collapsed = !collapsed;
            foreach (Control c in Controls) c.Visible = !collapsed;
            Height = collapsed ? CaptionHeight : expandedHeight;
        }

        protected override void OnSizeChanged(EventArgs e)
        {
            base.OnSizeChanged(e);
            if (!initializing) Restack();
        }

        private void Restack()
        {
            var pane = Parent as TaskPane;
            if (pane != null) pane.Restack();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            int ch = CaptionHeight;
            using (var brush = new SolidBrush(Color.FromArgb(33, 93, 198)))
                e.Graphics.FillRectangle(brush, 0, 0, Width, ch);
            using (var bold = new Font(Font, FontStyle.Bold))
            {
                TextRenderer.DrawText(e.Graphics, Text, bold, new Rectangle(8, 0, Math.Max(0, Width - 32), ch), Color.White,
                    TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
                TextRenderer.DrawText(e.Graphics, collapsed ? "\u25BC" : "\u25B2", Font, new Rectangle(Width - 24, 0, 20, ch), Color.White,
                    TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
            }
        }

        protected override void OnTextChanged(EventArgs e) { base.OnTextChanged(e); Invalidate(); }
    }
}
