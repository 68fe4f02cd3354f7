// Stand-in for Microsoft.VisualBasic.PowerPacks, which is not to be had here: a ShapeContainer control
// that paints the line and rectangle shapes the designer files put in it, with the properties they set.
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Microsoft.VisualBasic.PowerPacks
{
    public enum BackStyle { Transparent, Opaque }
    public enum FillStyle { Transparent, Solid }

    public abstract class Shape
    {
        public string Name { get; set; }
        public Color BorderColor { get; set; } = SystemColors.WindowText;
        internal abstract void Paint(Graphics g);
    }

    public class LineShape : Shape
    {
        public int X1 { get; set; }
        public int X2 { get; set; }
        public int Y1 { get; set; }
        public int Y2 { get; set; }
        internal override void Paint(Graphics g)
        {
            using (var pen = new Pen(BorderColor)) g.DrawLine(pen, X1, Y1, X2, Y2);
        }
    }

    public class RectangleShape : Shape
    {
        public AnchorStyles Anchor { get; set; }
        public Color BackColor { get; set; } = SystemColors.Control;
        public BackStyle BackStyle { get; set; }
        public Color FillColor { get; set; } = Color.Black;
        public FillStyle FillStyle { get; set; }
        public Point Location { get; set; }
        public Size Size { get; set; }
        internal override void Paint(Graphics g)
        {
            var r = new Rectangle(Location, Size);
            if (FillStyle == FillStyle.Solid) using (var b = new SolidBrush(FillColor)) g.FillRectangle(b, r);
            else if (BackStyle == BackStyle.Opaque) using (var b = new SolidBrush(BackColor)) g.FillRectangle(b, r);
            using (var pen = new Pen(BorderColor)) g.DrawRectangle(pen, r.X, r.Y, r.Width - 1, r.Height - 1);
        }
    }

    public class ShapeCollection
    {
        private readonly ShapeContainer owner;
        internal readonly List<Shape> Items = new List<Shape>();
        internal ShapeCollection(ShapeContainer owner) { this.owner = owner; }
        public void AddRange(Shape[] shapes) { Items.AddRange(shapes); owner.Invalidate(); }
    }

    /// <summary>A transparent control over its parent that draws its shapes.</summary>
    public class ShapeContainer : UserControl
    {
        public ShapeContainer()
        {
            Shapes = new ShapeCollection(this);
            Dock = DockStyle.Fill;
            BackColor = Color.Transparent;
        }
        public ShapeCollection Shapes { get; }
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            // Shapes here only paint, in list order, and raise no Click or mouse events, unlike
            // PowerPacks shapes.
            foreach (var s in Shapes.Items) s.Paint(e.Graphics);
        }
    }
}
