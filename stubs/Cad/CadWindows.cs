// STAND-IN for the CAD hosts' windows (see CadStandIn.cs): the main window, titled with the
// application's Caption, that shows the open drawing; the command line prompt (Utility.GetString)
// and the on-screen pick (SelectionSet.SelectOnScreen), both small dialogs the user answers.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using PlainDrawing;

namespace CadStandIn
{
    class CadWindow : Form
    {
        readonly CadApplication app;

        public CadWindow(CadApplication app)
        {
            this.app = app;
            Text = app.Caption;
            ClientSize = new Size(640, 480);
            BackColor = Color.White;
            DoubleBuffered = true;
            StartPosition = FormStartPosition.Manual;
            Location = new Point(40, 40);
        }

        internal static bool IsShown(Drawing d, Entity e)
        {
            var l = d.FindLayer(e.Layer);
            return l == null || (l.On && !l.Frozen);
        }

        protected override void OnPaint(PaintEventArgs pe)
        {
            base.OnPaint(pe);
            if (app.Open.Count == 0) return;
            var doc = app.Open[app.Open.Count - 1];
            var shown = doc.Drawing.Entities.Where(e => IsShown(doc.Drawing, e)).ToList();
            var pts = shown.SelectMany(e => e.Outline()).ToList();
            if (pts.Count == 0) return;
            double x0 = pts.Min(p => p[0]), x1 = pts.Max(p => p[0]), y0 = pts.Min(p => p[1]), y1 = pts.Max(p => p[1]);
            // Each repaint rescales the view so that every visible object fits inside a 20-pixel
            // margin, and draws everything in black apart from highlighted objects, whereas
            // AutoCAD keeps the user's own view and draws each object in its color.
            double k = Math.Min((ClientSize.Width - 40) / Math.Max(x1 - x0, 1e-9), (ClientSize.Height - 40) / Math.Max(y1 - y0, 1e-9));
            Func<double[], PointF> map = p => new PointF((float)(20 + (p[0] - x0) * k), (float)(ClientSize.Height - 20 - (p[1] - y0) * k));
            foreach (var e in shown)
            {
                var pen = doc.Highlighted.Contains(e) ? new Pen(Color.Red, 2) { DashStyle = System.Drawing.Drawing2D.DashStyle.Dash } : new Pen(Color.Black);
                if (e.Kind == "TEXT")
                {
                    var at = map(e.Outline()[0]);
                    using (var f = new Font(Font.FontFamily, Math.Max(6f, (float)(e.Height * k * 0.8))))
                        pe.Graphics.DrawString(e.Text, f, new SolidBrush(pen.Color), at.X, at.Y - f.Height);
                }
                else
                {
                    var o = e.Outline().Select(map).ToArray();
                    if (o.Length > 1) pe.Graphics.DrawLines(pen, o);
                }
                pen.Dispose();
            }
        }
    }

    static class PromptDialog
    {
        /// <summary>Shows the prompt and returns what the user typed, or null when cancelled.</summary>
        public static string Ask(CadApplication app, string prompt)
        {
            using (var f = new Form { Text = "Command line", FormBorderStyle = FormBorderStyle.FixedDialog, ClientSize = new Size(460, 90), StartPosition = FormStartPosition.CenterScreen, MinimizeBox = false, MaximizeBox = false })
            {
                var text = new TextBox { Left = 10, Top = 30, Width = 440 };
                var ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Left = 290, Top = 58, Width = 75 };
                var cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel, Left = 375, Top = 58, Width = 75 };
                f.Controls.AddRange(new Control[] { new Label { Text = prompt, Left = 10, Top = 8, Width = 440 }, text, ok, cancel });
                f.AcceptButton = ok;
                f.CancelButton = cancel;
                return f.ShowDialog(app.Window) == DialogResult.OK ? text.Text : null;
            }
        }
    }

    static class PickDialog
    {
        /// <summary>Lists the drawing's visible objects; returns those the user checks.</summary>
        public static List<Entity> Pick(CadDocument doc)
        {
            var shown = doc.Drawing.Entities.Where(e => CadWindow.IsShown(doc.Drawing, e)).ToList();
            using (var f = new Form { Text = "Select objects", ClientSize = new Size(460, 320), StartPosition = FormStartPosition.CenterScreen, MinimizeBox = false, MaximizeBox = false })
            {
                var list = new CheckedListBox { Left = 10, Top = 10, Width = 440, Height = 266, CheckOnClick = true };
                foreach (var e in shown)
                    list.Items.Add(e.Id + "  " + e.Kind + "  layer " + e.Layer + (e.Kind == "TEXT" ? "  \"" + e.Text + "\"" : "") +
                                   (e.XDataValues.Count > 6 ? "  " + e.XDataValues[6] : ""));
                var ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Left = 290, Top = 286, Width = 75 };
                var cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel, Left = 375, Top = 286, Width = 75 };
                f.Controls.AddRange(new Control[] { list, ok, cancel });
                f.AcceptButton = ok;
                f.CancelButton = cancel;
                if (f.ShowDialog(doc.App.Window) != DialogResult.OK) return new List<Entity>();
                return list.CheckedIndices.Cast<int>().Select(i => shown[i]).ToList();
            }
        }
    }
}
