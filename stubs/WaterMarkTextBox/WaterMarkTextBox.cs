// Replacement for wmgCMS.WaterMarkTextBox, a watermark text box that no package registry serves.
// Only what the app centre's search box (003 AppLauncher.Designer.cs) sets: a TextBox that draws
// WaterMarkText in WaterMarkColor over itself while it is empty and unfocused; with
// WaterMarkLocked the watermark also stays while the box has the focus, until something is typed.
// Compiled into the app centre by a link.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace wmgCMS
{
    public class WaterMarkTextBox : TextBox
    {
        private const int WM_PAINT = 0x000F;
        private string waterMarkText = "";
        private Color waterMarkColor = Color.Gray;

        public string WaterMarkText
        {
            get { return waterMarkText; }
            set { waterMarkText = value; Invalidate(); }
        }

        public Color WaterMarkColor
        {
            get { return waterMarkColor; }
            set { waterMarkColor = value; Invalidate(); }
        }

        public bool WaterMarkLocked { get; set; }

        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            Invalidate();
        }

        protected override void OnGotFocus(EventArgs e)
        {
            base.OnGotFocus(e);
            Invalidate();
        }

        protected override void OnLostFocus(EventArgs e)
        {
            base.OnLostFocus(e);
            Invalidate();
        }

        protected override void WndProc(ref Message m)
        {
            base.WndProc(ref m);
            if (m.Msg == WM_PAINT && TextLength == 0 && (WaterMarkLocked || !Focused))
            {
                using (Graphics g = CreateGraphics())
                {
                    TextRenderer.DrawText(g, WaterMarkText, Font, ClientRectangle, WaterMarkColor, BackColor, TextFormatFlags.Left | TextFormatFlags.Top);
                }
            }
        }
    }
}
