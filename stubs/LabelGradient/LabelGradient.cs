// Stand-in for the LabelGradient control library: a Label whose background is a linear gradient
// from GradientColorOne (default: the back colour) to GradientColorTwo in GradientMode's direction.
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace LabelGradient
{
    public class LabelGradient : Label
    {
        private Color one = Color.Empty, two = Color.White;
        private LinearGradientMode mode = LinearGradientMode.Horizontal;

        public Color GradientColorOne { get => one.IsEmpty ? BackColor : one; set { one = value; Invalidate(); } }
        public Color GradientColorTwo { get => two; set { two = value; Invalidate(); } }
        public LinearGradientMode GradientMode { get => mode; set { mode = value; Invalidate(); } }

        protected override void OnPaintBackground(PaintEventArgs e)
        {
            if (Width <= 0 || Height <= 0) { base.OnPaintBackground(e); return; }
            using (var b = new LinearGradientBrush(ClientRectangle, GradientColorOne, GradientColorTwo, mode))
                e.Graphics.FillRectangle(b, ClientRectangle);
        }
    }
}
