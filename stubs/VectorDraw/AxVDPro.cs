// STAND-IN for the VectorDraw CAD control (AxVDProLib.AxVDPro), which can't be had here. A plain
// WinForms control that holds a drawing (VDProLib.vdDocument, plain text format of stubs/Drawing),
// draws it (entities on frozen or off layers are not drawn) and runs the commands 001's forms call.
// Commands that take points ("USER") wait for left clicks in the control until right-click or
// Enter (Escape or CommandAction.Cancel gives up); meanwhile CommandAction.OpenLoops is 1.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Linq;
using System.Threading;
using System.Windows.Forms;
using PlainDrawing;
using VDProLib;

namespace AxVDProLib
{
    /// <summary>
    /// Keeps a drawing, draws it, and takes clicked points for the commands the forms run, as a
    /// plain WinForms control. In this stub the class derives from Control and its BeginInit and
    /// EndInit do nothing. The control it imitates is an ActiveX wrapper, which derives from
    /// AxHost, and AxHost's own BeginInit and EndInit take part in setting up the hosted ActiveX
    /// control.
    /// </summary>
    public delegate void _DVdrawEvents_MouseDownEventHandler(object sender, _DVdrawEvents_MouseDownEvent e);

    /// <summary>A mouse click, at its point in drawing coordinates.</summary>
    public class _DVdrawEvents_MouseDownEvent
    {
        public double x;
        public double y;
        public _DVdrawEvents_MouseDownEvent(double x, double y) { this.x = x; this.y = y; }
    }

    public class AxVDPro : Control, ISupportInitialize
    {
        internal enum DragMode { None, Pan, Rotate }

        internal class Take
        {
            public readonly List<double[]> Pts = new List<double[]>();
            public int Want;
            public bool Select, Done, Cancelled;
        }

        readonly vdDocument doc;
        readonly vdCommandAction commands;
        readonly Stack<double[]> previous = new Stack<double[]>();
        double cx, cy, scale = 1, angle;
        bool viewSet;
        Take take;
        DragMode mode;
        Point? dragFrom;
        Point mouse;

        public AxVDPro()
        {
            doc = new vdDocument(this);
            commands = new vdCommandAction(this);
            DoubleBuffered = true;
            SetStyle(ControlStyles.Selectable, true);
        }

        /// <summary>Set by the designer from the form's resources; the stand-in keeps no state in it.</summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public AxHost.State OcxState { get; set; }

        public void BeginInit() { }
        public void EndInit() { }

        public event _DVdrawEvents_MouseDownEventHandler MouseDownEvent;

        [Browsable(false)] public vdDocument ActiveDocument { get { return doc; } }
        [Browsable(false)] public vdCommandAction CommandAction { get { return commands; } }

        /// <summary>Background colour index (same palette as pen colours); 0 is black.</summary>
        [Browsable(false)] public int BkColor { get; set; }

        public void Redraw() { Invalidate(); Update(); }

        internal double ViewScale { get { return scale; } }
        internal bool Busy { get { return take != null || mode != DragMode.None; } }

        /// <summary>A point given as an array (or list) of 2 or 3 numbers.</summary>
        internal static double[] Pt(object p)
        {
            var l = (IList)p;
            return new[] { Convert.ToDouble(l[0]), Convert.ToDouble(l[1]) };
        }

        // ---- commands

        /// <summary>Waits, pumping messages, for Want clicks (0: until right-click or Enter).</summary>
        internal Take TakePoints(int want, bool select)
        {
            EndCommand();
            var t = take = new Take { Want = want, Select = select };
            ReleaseCapture(FindForm());
            Focus();
            while (!t.Done && !IsDisposed && FindForm() != null)
            {
                Application.DoEvents();
                Thread.Sleep(10);
            }
            if (take == t) take = null;
            Invalidate();
            return t;
        }

        /// <summary>A command started from a button's click would otherwise leave the mouse with that button.</summary>
        static void ReleaseCapture(Control c)
        {
            if (c == null) return;
            if (c.Capture) c.Capture = false;
            foreach (Control child in c.Controls) ReleaseCapture(child);
        }

        /// <summary>Ends the command or mode in course and drops the selection.</summary>
        internal void Cancel()
        {
            EndCommand();
            doc.Selection.Items.Clear();
        }

        void EndCommand()
        {
            if (take != null) { take.Cancelled = take.Done = true; take = null; }
            mode = DragMode.None;
            dragFrom = null;
            Invalidate();
        }

        internal void SetMode(DragMode m) { EndCommand(); mode = m; }

        void Finish() { if (take != null) { take.Done = true; take = null; Invalidate(); } }

        // ---- view

        void PushView() { previous.Push(new[] { cx, cy, scale, angle }); viewSet = true; }

        internal void ZoomPrevious()
        {
            if (previous.Count == 0) return;
            var v = previous.Pop();
            cx = v[0]; cy = v[1]; scale = v[2]; angle = v[3];
            Invalidate();
        }

        internal void ZoomScale(double f) { PushView(); scale *= f; Invalidate(); }

        internal void ZoomWindow(double[] a, double[] b)
        {
            PushView();
            Fit(new List<double[]> { a, b }, Width, Height, ref cx, ref cy, ref scale, angle);
            Invalidate();
        }

        /// <summary>Fits the shown entities (shownOnly) or all of them in the control.</summary>
        internal void ZoomFit(bool shownOnly, bool remember)
        {
            if (remember) PushView(); else { previous.Clear(); viewSet = true; }
            Fit(Outlines(shownOnly), Width, Height, ref cx, ref cy, ref scale, angle);
            Invalidate();
        }

        List<double[]> Outlines(bool shownOnly)
        {
            return doc.Drawing.Entities.Where(e => !shownOnly || doc.Shown(e)).SelectMany(e => e.Outline()).ToList();
        }

        static void Fit(List<double[]> pts, int w, int h, ref double cx, ref double cy, ref double scale, double angle)
        {
            if (pts.Count == 0 || w <= 0 || h <= 0) return;
            double c = Math.Cos(angle), s = Math.Sin(angle);
            var r = pts.Select(p => new[] { p[0] * c - p[1] * s, p[0] * s + p[1] * c }).ToList();
            double x0 = r.Min(p => p[0]), x1 = r.Max(p => p[0]), y0 = r.Min(p => p[1]), y1 = r.Max(p => p[1]);
            double mx = (x0 + x1) / 2, my = (y0 + y1) / 2;
            cx = mx * c + my * s;
            cy = -mx * s + my * c;
            scale = 0.9 * Math.Min(w / Math.Max(x1 - x0, 1e-9), h / Math.Max(y1 - y0, 1e-9));
            if (x1 - x0 < 1e-9 && y1 - y0 < 1e-9) scale = 1;
        }

        PointF ToScreen(double[] p, double cx, double cy, double scale, int w, int h)
        {
            double dx = p[0] - cx, dy = p[1] - cy, c = Math.Cos(angle), s = Math.Sin(angle);
            return new PointF((float)(w / 2.0 + (dx * c - dy * s) * scale), (float)(h / 2.0 - (dx * s + dy * c) * scale));
        }

        double[] ToDrawing(Point p)
        {
            double rx = (p.X - Width / 2.0) / scale, ry = -(p.Y - Height / 2.0) / scale, c = Math.Cos(angle), s = Math.Sin(angle);
            return new[] { cx + rx * c + ry * s, cy - rx * s + ry * c };
        }

        // ---- mouse and keys

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            Focus();
            var p = ToDrawing(e.Location);
            var t = take;
            if (e.Button == MouseButtons.Left && MouseDownEvent != null)
                MouseDownEvent(this, new _DVdrawEvents_MouseDownEvent(p[0], p[1]));
            if (t != null && t == take)
            {
                if (e.Button != MouseButtons.Left) { Finish(); return; }
                if (t.Select)
                {
                    var hit = doc.EntityAt(p);
                    if (hit != null && !doc.Selection.Items.Contains(hit)) doc.Selection.Items.Add(hit);
                }
                else t.Pts.Add(p);
                if (t.Want > 0 && t.Pts.Count >= t.Want) Finish();
                Invalidate();
            }
            else if (t == null && mode != DragMode.None && e.Button == MouseButtons.Left)
            {
                PushView();
                dragFrom = e.Location;
            }
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            mouse = e.Location;
            if (dragFrom.HasValue)
            {
                if (mode == DragMode.Pan)
                {
                    double[] a = ToDrawing(dragFrom.Value), b = ToDrawing(e.Location);
                    cx -= b[0] - a[0];
                    cy -= b[1] - a[1];
                }
                else angle += (e.X - dragFrom.Value.X) * 0.01;
                dragFrom = e.Location;
            }
            if (dragFrom.HasValue || take != null) Invalidate();
        }

        protected override void OnMouseUp(MouseEventArgs e) { base.OnMouseUp(e); dragFrom = null; }

        protected override bool IsInputKey(Keys k) { return k == Keys.Enter || k == Keys.Escape || base.IsInputKey(k); }

        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            if (e.KeyCode == Keys.Enter) Finish();
            else if (e.KeyCode == Keys.Escape) Cancel();
        }

        // ---- drawing

        /// <summary>Colour index 1-255 as the CAD palette lays it out: 1-9 named colours, 10-249 hues in
        /// steps of 15 degrees with five shades each (full and pale), 250-255 greys.</summary>
        internal static Color Palette(int i)
        {
            Color[] basic = { Color.Black, Color.Red, Color.Yellow, Color.Lime, Color.Cyan, Color.Blue, Color.Magenta, Color.White, Color.Gray, Color.Silver };
            if (i >= 0 && i <= 9) return basic[i];
            if (i >= 250 && i <= 255) { int g = 51 + (i - 250) * 40; return Color.FromArgb(g, g, g); }
            if (i < 10 || i > 255) return Color.White;
            double hue = (i / 10 - 1) * 15, v = new[] { 1, 1, .8, .8, .6, .6, .5, .5, .3, .3 }[i % 10], sat = i % 2 == 0 ? 1 : .5;
            double cc = v * sat, xx = cc * (1 - Math.Abs(hue / 60 % 2 - 1)), m = v - cc;
            double[] rgb = hue < 60 ? new[] { cc, xx, 0 } : hue < 120 ? new[] { xx, cc, 0 } : hue < 180 ? new[] { 0, cc, xx }
                         : hue < 240 ? new[] { 0, xx, cc } : hue < 300 ? new[] { xx, 0, cc } : new[] { cc, 0, xx };
            return Color.FromArgb((int)((rgb[0] + m) * 255), (int)((rgb[1] + m) * 255), (int)((rgb[2] + m) * 255));
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            if (!viewSet && doc.Drawing.Entities.Count > 0)
                Fit(Outlines(true), Width, Height, ref cx, ref cy, ref scale, angle);
            PaintDrawing(e.Graphics, Palette(BkColor), cx, cy, scale, Width, Height);
            var t = take;
            if (t == null || t.Select) return;
            var pts = t.Pts.Select(p => ToScreen(p, cx, cy, scale, Width, Height)).ToList();
            using (var pen = new Pen(Color.Orange) { DashStyle = DashStyle.Dash })
            {
                if (t.Want == 2 && pts.Count == 1)
                    e.Graphics.DrawRectangle(pen, Math.Min(pts[0].X, mouse.X), Math.Min(pts[0].Y, mouse.Y), Math.Abs(mouse.X - pts[0].X), Math.Abs(mouse.Y - pts[0].Y));
                else if (pts.Count > 0)
                {
                    pts.Add(mouse);
                    e.Graphics.DrawLines(pen, pts.ToArray());
                }
            }
        }

        /// <summary>The drawing fitted on a white page, for the printer.</summary>
        internal Bitmap RenderPage(int w, int h)
        {
            var bmp = new Bitmap(w, h);
            double pcx = cx, pcy = cy, ps = scale;
            Fit(Outlines(true), w, h, ref pcx, ref pcy, ref ps, angle);
            using (var g = Graphics.FromImage(bmp)) PaintDrawing(g, Color.White, pcx, pcy, ps, w, h);
            return bmp;
        }

        void PaintDrawing(Graphics g, Color back, double cx, double cy, double scale, int w, int h)
        {
            g.Clear(back);
            g.SmoothingMode = SmoothingMode.AntiAlias;
            foreach (var en in doc.Drawing.Entities.Where(doc.Shown).ToList())
            {
                var col = Palette(en.Color);
                if (col.ToArgb() == back.ToArgb()) col = Color.FromArgb(255 - back.R, 255 - back.G, 255 - back.B);
                bool sel = doc.Selection.Items.Contains(en);
                if (en.Kind == "TEXT")
                {
                    var at = ToScreen(en.Points.Count > 0 ? en.Points[0] : en.Center, cx, cy, scale, w, h);
                    float px = (float)Math.Max(1, Math.Min(2000, en.Height * scale));
                    var st = g.Save();
                    g.TranslateTransform(at.X, at.Y);
                    g.RotateTransform((float)(-angle * 180 / Math.PI));
                    using (var f = new Font(FontFamily.GenericSansSerif, px, GraphicsUnit.Pixel))
                    using (var b = new SolidBrush(sel ? Color.Orange : col))
                        g.DrawString(en.Text, f, b, 0, -px * 1.15f);
                    g.Restore(st);
                    continue;
                }
                var pts = en.Outline().Select(p => ToScreen(p, cx, cy, scale, w, h)).ToArray();
                if (pts.Length == 0) continue;
                if (en.Fill && pts.Length > 2)
                    using (var b = new SolidBrush(Palette(en.FillColor))) g.FillPolygon(b, pts);
                using (var pen = new Pen(sel ? Color.Orange : col, sel ? 2 : 1))
                {
                    if (sel) pen.DashStyle = DashStyle.Dash;
                    if (pts.Length > 1) g.DrawLines(pen, pts); else g.DrawEllipse(pen, pts[0].X - 1, pts[0].Y - 1, 2, 2);
                }
            }
        }
    }
}
