// Stand-in for Microsoft.VisualBasic.PowerPacks (Visual Basic Power Packs): ShapeContainer and LineShape,
// the decoration lines the designers draw on their forms.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Microsoft.VisualBasic.PowerPacks
{
    public abstract class Shape
    {
        public string Name { get; set; }
        internal ShapeContainer Container;
        internal abstract void Draw(Graphics g);
        protected void Changed() { if (Container != null) Container.Invalidate(); }
    }

    public class LineShape : Shape
    {
        private int x1, y1, x2, y2;
        public int X1 { get { return x1; } set { x1 = value; Changed(); } }
        public int Y1 { get { return y1; } set { y1 = value; Changed(); } }
        public int X2 { get { return x2; } set { x2 = value; Changed(); } }
        public int Y2 { get { return y2; } set { y2 = value; Changed(); } }

        internal override void Draw(Graphics g)
        {
            using (var pen = new Pen(SystemColors.WindowText))
                g.DrawLine(pen, x1, y1, x2, y2);
        }
    }

    public class ShapeCollection
    {
        private readonly List<Shape> shapes = new List<Shape>();
        private readonly ShapeContainer owner;
        internal ShapeCollection(ShapeContainer owner) { this.owner = owner; }
        internal IEnumerable<Shape> Items { get { return shapes; } }

        public void AddRange(Shape[] values)
        {
            foreach (Shape s in values)
            {
                s.Container = owner;
                shapes.Add(s);
            }
            owner.Invalidate();
        }
    }

    /// <summary>A see-through control on which its shapes are drawn.</summary>
    public class ShapeContainer : Control
    {
        private readonly ShapeCollection shapes;

        public ShapeContainer()
        {
            SetStyle(ControlStyles.SupportsTransparentBackColor | ControlStyles.UserPaint | ControlStyles.ResizeRedraw, true);
            BackColor = Color.Transparent;
            shapes = new ShapeCollection(this);
        }

        public ShapeCollection Shapes { get { return shapes; } }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            foreach (Shape s in shapes.Items) s.Draw(e.Graphics);
        }
    }
}
