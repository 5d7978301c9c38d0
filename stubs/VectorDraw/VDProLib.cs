// STAND-IN for the VectorDraw CAD control's object library (VDProLib), which can't be had here.
// Written from what 001's frmGenCuantificadorManual and frmGenCapas call: a document holding a
// drawing in the plain text format of stubs/Drawing (PlainDrawing), its layers, entities,
// selection and printer, and the commands the form runs on the control (AxVDProLib.AxVDPro).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using PlainDrawing;

namespace VDProLib
{
    /// <summary>The drawing the control shows.</summary>
    public class vdDocument
    {
        internal readonly AxVDProLib.AxVDPro Owner;
        internal Drawing Drawing = new Drawing();
        internal readonly vdSelection Selection;
        bool modified;
        string activeLayer = "0";

        internal vdDocument(AxVDProLib.AxVDPro owner) { Owner = owner; Selection = new vdSelection(this); }

        internal void Changed() { modified = true; Owner.Invalidate(); }

        public string FileName { get { return Drawing.FileName; } }
        public bool IsModified() { return modified; }
        /// <summary>Kept as set; the stand-in does not snap clicks.</summary>
        public int OsnapMode { get; set; }

        /// <summary>The layer new entities go on; naming a missing layer adds it.</summary>
        public string ActiveLayer
        {
            get { return activeLayer; }
            set { activeLayer = Drawing.AddLayer(value).Name; }
        }

        public vdLayers Layers { get { return new vdLayers(this); } }
        public vdEntities Entities { get { return new vdEntities(this); } }
        public vdSelections Selections { get { return new vdSelections(this); } }
        public vdPrinter Printer { get { return new vdPrinter(this); } }

        /// <summary>Where the file dialogs open: the drawing's folder, or the current one.</summary>
        string Folder { get { return string.IsNullOrEmpty(FileName) ? Environment.CurrentDirectory : Path.GetDirectoryName(Path.GetFullPath(FileName)); } }

        /// <summary>Loads a drawing; an empty name asks for it. False when the dialog is cancelled.</summary>
        public bool Open(string fileName, int flags, int mode)
        {
            if (string.IsNullOrEmpty(fileName))
                using (var dlg = new OpenFileDialog { InitialDirectory = Folder, Filter = "Dibujos (*.dwg;*.vdf;*.dxf)|*.dwg;*.vdf;*.dxf|Todos los archivos (*.*)|*.*" })
                {
                    if (dlg.ShowDialog(Owner.FindForm()) != DialogResult.OK) return false;
                    fileName = dlg.FileName;
                }
            Drawing = Drawing.Load(fileName);
            Selection.Items.Clear();
            activeLayer = "0";
            modified = false;
            Owner.ZoomFit(true, false);
            return true;
        }

        public void Save()
        {
            if (FileName.Length == 0) { SaveAs("", 0); return; }
            Drawing.Save(FileName);
            modified = false;
        }

        /// <summary>Writes the drawing under a new name; an empty name asks for it.</summary>
        public bool SaveAs(string fileName, int version)
        {
            if (string.IsNullOrEmpty(fileName))
                using (var dlg = new SaveFileDialog { InitialDirectory = Folder, Filter = "Dibujos (*.dwg)|*.dwg|Todos los archivos (*.*)|*.*", FileName = Path.GetFileName(FileName) })
                {
                    if (dlg.ShowDialog(Owner.FindForm()) != DialogResult.OK) return false;
                    fileName = dlg.FileName;
                }
            Drawing.Save(fileName);
            modified = false;
            Owner.Invalidate();
            return true;
        }

        /// <summary>The shown entity nearest to the point, within a few pixels; Nothing when none.</summary>
        public vdFigure GetEntityFromPOINT(object point)
        {
            var e = EntityAt(AxVDProLib.AxVDPro.Pt(point));
            return e == null ? null : vdFigure.Wrap(this, e);
        }

        internal Entity EntityAt(double[] p)
        {
            double tol = 5 / Owner.ViewScale;
            return Drawing.Entities.Where(Shown).Select(e => new { e, d = e.DistanceTo(p[0], p[1]) })
                          .Where(x => x.d <= tol).OrderBy(x => x.d).Select(x => x.e).FirstOrDefault();
        }

        internal bool Shown(Entity e)
        {
            var l = Drawing.FindLayer(e.Layer);
            return l == null || (l.On && !l.Frozen);
        }

        internal Entity Add(Entity e)
        {
            e.Layer = activeLayer;
            Drawing.Add(e);
            Changed();
            return e;
        }
    }

    public class vdLayers : IEnumerable
    {
        readonly vdDocument doc;
        internal vdLayers(vdDocument d) { doc = d; }

        public IEnumerator GetEnumerator()
        {
            return doc.Drawing.Layers.Select(l => new vdLayer(doc, l)).ToList().GetEnumerator();
        }

        public vdLayer Add(string name)
        {
            var l = doc.Drawing.AddLayer(name);
            doc.Changed();
            return new vdLayer(doc, l);
        }

        /// <summary>The layer by name, ignoring case; Nothing when missing.</summary>
        public vdLayer FindName(string name)
        {
            var l = doc.Drawing.FindLayer(name);
            return l == null ? null : new vdLayer(doc, l);
        }
    }

    public class vdLayer
    {
        readonly vdDocument doc;
        readonly Layer layer;
        internal vdLayer(vdDocument d, Layer l) { doc = d; layer = l; }

        public string LayerName { get { return layer.Name; } }

        /// <summary>A frozen layer's entities are not drawn.</summary>
        public bool Frozen
        {
            get { return layer.Frozen; }
            set { layer.Frozen = value; doc.Changed(); }
        }
    }

    public class vdEntities
    {
        readonly vdDocument doc;
        internal vdEntities(vdDocument d) { doc = d; }

        public int Count { get { return doc.Drawing.Entities.Count; } }
        public vdFigure this[int index] { get { return vdFigure.Wrap(doc, doc.Drawing.Entities[index]); } }
        public vdFigure Last { get { return Count == 0 ? null : this[Count - 1]; } }

        public vdText AddText(string text, object point, double height)
        {
            var p = AxVDProLib.AxVDPro.Pt(point);
            var e = doc.Add(new Entity { Kind = "TEXT", Text = text, Height = height, Points = { new[] { p[0], p[1] } } });
            return (vdText)vdFigure.Wrap(doc, e);
        }

        /// <summary>A rectangle from its lower-left corner, kept as a closed polyline.</summary>
        public vdFigure AddRect(object point, double width, double height)
        {
            var p = AxVDProLib.AxVDPro.Pt(point);
            var e = new Entity { Kind = "POLYLINE", Closed = true };
            e.Points.AddRange(new[] { new[] { p[0], p[1] }, new[] { p[0] + width, p[1] }, new[] { p[0] + width, p[1] + height }, new[] { p[0], p[1] + height } });
            return vdFigure.Wrap(doc, doc.Add(e));
        }
    }

    public class vdFigure
    {
        internal readonly vdDocument Doc;
        internal readonly Entity E;
        internal vdFigure(vdDocument d, Entity e) { Doc = d; E = e; }

        internal static vdFigure Wrap(vdDocument d, Entity e) { return e.Kind == "TEXT" ? new vdText(d, e) : new vdFigure(d, e); }

        public void Erase()
        {
            Doc.Drawing.Entities.Remove(E);
            Doc.Selection.Items.Remove(E);
            Doc.Changed();
        }

        public void Invalidate() { Doc.Owner.Invalidate(); }

        public string LayerName
        {
            get { return E.Layer; }
            set { E.Layer = Doc.Drawing.AddLayer(value).Name; Doc.Changed(); }
        }

        /// <summary>Colour index 1-255.</summary>
        public int PenColor
        {
            get { return E.Color; }
            set { E.Color = value; Doc.Changed(); }
        }

        public int fillMode
        {
            get { return E.Fill ? 1 : 0; }
            set { E.Fill = value != 0; Doc.Changed(); }
        }

        public int fillCOLOR
        {
            get { return E.FillColor; }
            set { E.FillColor = value; Doc.Changed(); }
        }

        /// <summary>"VD" and the entity's kind: VDLINE, VDPOLYLINE, VDTEXT, VDCIRCLE...</summary>
        public string Type { get { return "VD" + E.Kind; } }
        public double Length { get { return E.Length; } }
        public double Area { get { return E.Area; } }

        /// <summary>The vertices (the centre for round figures), n x 3.</summary>
        public Array Grips
        {
            get
            {
                var pts = E.Points.Count > 0 ? E.Points : new List<double[]> { E.Center };
                var g = new double[pts.Count, 3];
                for (int i = 0; i < pts.Count; i++) { g[i, 0] = pts[i][0]; g[i, 1] = pts[i][1]; }
                return g;
            }
        }
    }

    public class vdText : vdFigure
    {
        internal vdText(vdDocument d, Entity e) : base(d, e) { }

        public string TextString
        {
            get { return E.Text; }
            set { E.Text = value; Doc.Changed(); }
        }
    }

    public class vdSelections
    {
        readonly vdDocument doc;
        internal vdSelections(vdDocument d) { doc = d; }

        /// <summary>The document keeps one selection set, whatever the index.</summary>
        public vdSelection this[int index] { get { return doc.Selection; } }
    }

    public class vdSelection : IEnumerable
    {
        readonly vdDocument doc;
        internal readonly List<Entity> Items = new List<Entity>();
        internal vdSelection(vdDocument d) { doc = d; }

        public int Count { get { return Items.Count; } }

        public IEnumerator GetEnumerator() { return Items.Select(e => vdFigure.Wrap(doc, e)).ToList().GetEnumerator(); }

        /// <summary>Adds the entity at the point, if any and not yet selected.</summary>
        public void SelectAtPoint(object point)
        {
            var e = doc.EntityAt(AxVDProLib.AxVDPro.Pt(point));
            if (e != null && !Items.Contains(e)) Items.Add(e);
            doc.Owner.Invalidate();
        }

        public void RemoveAll() { Items.Clear(); doc.Owner.Invalidate(); }
    }

    /// <summary>The stand-in's printer: the page is the drawing fitted on white.</summary>
    public class vdPrinter
    {
        readonly vdDocument doc;
        internal vdPrinter(vdDocument d) { doc = d; }

        Bitmap Page() { return doc.Owner.RenderPage(1100, 850); }

        public void Preview()
        {
            using (var page = Page())
            using (var f = new Form { Text = "Presentación preliminar", Size = new Size(900, 720), StartPosition = FormStartPosition.CenterParent, KeyPreview = true })
            {
                f.KeyDown += (o, e) => { if (e.KeyCode == Keys.Escape) f.Close(); };
                f.Controls.Add(new PictureBox { Dock = DockStyle.Fill, Image = page, SizeMode = PictureBoxSizeMode.Zoom, BackColor = Color.Gray });
                f.ShowDialog(doc.Owner.FindForm());
            }
        }

        /// <summary>Writes the page beside the drawing, as drawing name + ".png".</summary>
        public void PrintOut()
        {
            string name = doc.FileName.Length > 0 ? Path.ChangeExtension(doc.FileName, ".png") : "Dibujo.png";
            using (var page = Page()) page.Save(name, System.Drawing.Imaging.ImageFormat.Png);
        }
    }

    /// <summary>The commands run on the control; those that take points wait for them (see AxVDPro).</summary>
    public class vdCommandAction
    {
        readonly AxVDProLib.AxVDPro vd;
        internal vdCommandAction(AxVDProLib.AxVDPro owner) { vd = owner; }

        /// <summary>1 while a command takes points or a pan/rotate mode is on, else 0.</summary>
        public int OpenLoops { get { return vd.Busy ? 1 : 0; } }

        public void Cancel() { vd.Cancel(); }
        public void Pan() { vd.SetMode(AxVDProLib.AxVDPro.DragMode.Pan); }
        public void View3D(string how) { if (how == "VROT") vd.SetMode(AxVDProLib.AxVDPro.DragMode.Rotate); }

        /// <summary>"W" two picked corners, "E" shown extents, "P" previous view, "A" every entity, "S" scale by factor.</summary>
        public void Zoom(string how, object a, object b)
        {
            switch (how.ToUpperInvariant())
            {
                case "W":
                    var t = vd.TakePoints(2, false);
                    if (!t.Cancelled && t.Pts.Count == 2) vd.ZoomWindow(t.Pts[0], t.Pts[1]);
                    break;
                case "E": vd.ZoomFit(true, true); break;
                case "A": vd.ZoomFit(false, true); break;
                case "P": vd.ZoomPrevious(); break;
                case "S": vd.ZoomScale(Convert.ToDouble(a)); break;
            }
        }

        /// <summary>Picks add entities to selection 0 until right-click or Enter.</summary>
        public void CmdSelect(string how) { vd.TakePoints(0, true); }

        public void CmdCopy(vdSelection sel, object from, object to)
        {
            double[] f = AxVDProLib.AxVDPro.Pt(from), t = AxVDProLib.AxVDPro.Pt(to);
            var doc = vd.ActiveDocument;
            foreach (var e in sel.Items.ToList())
            {
                var c = e.Clone();
                c.Id = 0;
                c.Center = new[] { c.Center[0] + t[0] - f[0], c.Center[1] + t[1] - f[1] };
                c.Points = c.Points.Select(p => new[] { p[0] + t[0] - f[0], p[1] + t[1] - f[1] }).ToList();
                doc.Drawing.Add(c);
            }
            doc.Changed();
        }

        /// <summary>A polyline through the clicked points; True when one was made (two points or more).</summary>
        public bool CmdPolyLine(string how)
        {
            var t = vd.TakePoints(0, false);
            if (t.Cancelled || t.Pts.Count < 2) return false;
            var e = new Entity { Kind = "POLYLINE" };
            e.Points.AddRange(t.Pts);
            vd.ActiveDocument.Add(e);
            return true;
        }

        /// <summary>A line between each pair of consecutive clicked points.</summary>
        public bool CmdLine(string how)
        {
            var t = vd.TakePoints(0, false);
            if (t.Cancelled) return false;
            for (int i = 1; i < t.Pts.Count; i++)
                vd.ActiveDocument.Add(new Entity { Kind = "LINE", Points = { t.Pts[i - 1], t.Pts[i] } });
            return t.Pts.Count > 1;
        }
    }
}
