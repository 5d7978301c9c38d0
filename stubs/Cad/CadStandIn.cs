// STAND-IN for the CAD hosts that the General quantifier (xFrmCuantificadorGeneral, clsConectarCad)
// attaches to with GetObject: AutoCAD ("AutoCAD.Application") and ZaldeLix ("ZALDELIX.Application").
// Not either product: one plain CAD over the shared plain text drawing format (stubs/Drawing),
// serving late-bound only the members the program calls. It "runs" while the environment variable
// CAD_STANDIN_DRAWING names the drawing it has open (its window shows that drawing); unset, creating
// it fails as GetObject does when no CAD runs. Once that setting names another drawing or none, the
// instance counts as closed and every call to it fails, as a call to a CAD that has quit does.
// Its command line (Utility.GetString) and on-screen pick (SelectOnScreen) are small dialogs.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using PlainDrawing;

namespace CadStandIn
{
    public abstract class CadApplication
    {
        public const string Setting = "CAD_STANDIN_DRAWING";
        readonly string started, product;
        internal readonly List<CadDocument> Open = new List<CadDocument>();
        internal readonly CadWindow Window;

        protected CadApplication(string product)
        {
            started = Environment.GetEnvironmentVariable(Setting);
            if (string.IsNullOrEmpty(started) || !File.Exists(started))
                throw new COMException(product + " is not running: " + Setting + " names no drawing.", unchecked((int)0x800401E3));
            this.product = product;
            Documents = new CadDocuments(this);
            Documents.Open(started);
            Window = new CadWindow(this);
            Window.Show();
        }

        internal void Alive()
        {
            if (Environment.GetEnvironmentVariable(Setting) == started) return;
            if (!Window.IsDisposed) Window.Close();
            throw new COMException("The RPC server is unavailable.", unchecked((int)0x800706BA));
        }

        public string Name { get { Alive(); return product; } }
        public string Caption { get { Alive(); return product + " - [" + ActiveDocument.Name + "]"; } }
        public CadApplication Application { get { Alive(); return this; } }
        public abstract string Version { get; }
        public CadDocuments Documents { get; }

        public CadDocument ActiveDocument
        {
            get
            {
                Alive();
                if (Open.Count == 0) throw new COMException("No document is open.", unchecked((int)0x80020009));
                return Open[Open.Count - 1];
            }
        }

        /// <summary>The window's state as AutoCAD numbers it: 1 normal, 2 minimized, 3 maximized.</summary>
        public int WindowState
        {
            get { Alive(); return Window.WindowState == FormWindowState.Minimized ? 2 : Window.WindowState == FormWindowState.Maximized ? 3 : 1; }
            set { Alive(); Window.WindowState = value == 2 ? FormWindowState.Minimized : value == 3 ? FormWindowState.Maximized : FormWindowState.Normal; }
        }

        public void Update()
        {
            Alive();
            Window.Text = Open.Count > 0 ? Caption : product;
            Window.Invalidate();
        }
    }

    [ComVisible(true), ProgId("AutoCAD.Application")]
    public class AutoCadApplication : CadApplication
    {
        public AutoCadApplication() : base("AutoCAD stand-in") { }
        public override string Version { get { Alive(); return "18.1"; } }
    }

    public class CadDocuments
    {
        readonly CadApplication app;
        internal CadDocuments(CadApplication app) { this.app = app; }

        public int Count { get { return app.Open.Count; } }

        public CadDocument Open(string Name)
        {
            if (Path.DirectorySeparatorChar == '/') Name = Name.Replace('\\', '/');
            var d = new CadDocument(app, Drawing.Load(Name));
            app.Open.Add(d);
            if (app.Window != null) app.Update();
            return d;
        }
    }

    public partial class CadDocument
    {
        internal readonly CadApplication App;
        internal readonly Drawing Drawing;
        internal readonly HashSet<Entity> Highlighted = new HashSet<Entity>();

        internal CadDocument(CadApplication app, Drawing drawing)
        {
            App = app;
            Drawing = drawing;
            ModelSpace = new CadModelSpace(this);
            SelectionSets = new CadSelectionSets(this);
            Utility = new CadUtility(this);
            Layers = new CadLayers(this);
        }

        public string Name { get { return Path.GetFileName(Drawing.FileName); } }
        public string FullName { get { return Drawing.FileName; } }
        public bool Active { get { return App.ActiveDocument == this; } }
        public CadModelSpace ModelSpace { get; }
        public CadSelectionSets SelectionSets { get; }
        public CadUtility Utility { get; }
        public CadLayers Layers { get; }

        public void Activate()
        {
            App.Open.Remove(this);
            App.Open.Add(this);
            App.Update();
        }

        public void Close()
        {
            App.Open.Remove(this);
            App.Update();
        }

        internal CadEntity Wrap(Entity e) { return e.Kind == "TEXT" ? new CadText(this, e) : new CadEntity(this, e); }
    }

    public class CadModelSpace : IEnumerable
    {
        readonly CadDocument doc;
        internal CadModelSpace(CadDocument doc) { this.doc = doc; }

        public int Count { get { return doc.Drawing.Entities.Count; } }

        [IndexerName("Item")]
        public CadEntity this[int Index]
        {
            get
            {
                if (Index < 0 || Index >= Count) throw new COMException("Invalid index.", unchecked((int)0x8002000B));
                return doc.Wrap(doc.Drawing.Entities[Index]);
            }
        }

        public IEnumerator GetEnumerator() { return doc.Drawing.Entities.Select(doc.Wrap).ToList().GetEnumerator(); }
    }

    public class CadLayer
    {
        readonly Layer layer;
        internal CadLayer(Layer layer) { this.layer = layer; }
        public string Name { get { return layer.Name; } }
        public bool LayerOn { get { return layer.On; } set { layer.On = value; } }
    }

    public class CadLayers : IEnumerable
    {
        readonly CadDocument doc;
        internal CadLayers(CadDocument doc) { this.doc = doc; }

        public int Count { get { return doc.Drawing.Layers.Count; } }

        [IndexerName("Item")]
        public CadLayer this[object Index]
        {
            get
            {
                var l = Index is string ? doc.Drawing.FindLayer((string)Index)
                      : Convert.ToInt32(Index) >= 0 && Convert.ToInt32(Index) < Count ? doc.Drawing.Layers[Convert.ToInt32(Index)] : null;
                if (l == null) throw new COMException("Key not found.", unchecked((int)0x80020006));
                return new CadLayer(l);
            }
        }

        public IEnumerator GetEnumerator() { return doc.Drawing.Layers.Select(l => new CadLayer(l)).ToList().GetEnumerator(); }
    }

    public partial class CadSelectionSets : IEnumerable
    {
        readonly CadDocument doc;
        internal readonly List<CadSelectionSet> Sets = new List<CadSelectionSet>();
        internal CadSelectionSets(CadDocument doc) { this.doc = doc; }

        public int Count { get { return Sets.Count; } }

        [IndexerName("Item")]
        public CadSelectionSet this[object Index]
        {
            get
            {
                var s = Index is string ? Sets.FirstOrDefault(x => string.Equals(x.Name, (string)Index, StringComparison.OrdinalIgnoreCase))
                      : Convert.ToInt32(Index) >= 0 && Convert.ToInt32(Index) < Count ? Sets[Convert.ToInt32(Index)] : null;
                if (s == null) throw new COMException("Key not found.", unchecked((int)0x80020006));
                return s;
            }
        }

        public CadSelectionSet Add(string Name)
        {
            if (Sets.Any(x => string.Equals(x.Name, Name, StringComparison.OrdinalIgnoreCase)))
                throw new COMException("Duplicate record name.", unchecked((int)0x80200001));
            var s = new CadSelectionSet(doc, Name);
            Sets.Add(s);
            return s;
        }

        /// <summary>Walks a copy, so a set may be deleted while the sets are enumerated.</summary>
        public IEnumerator GetEnumerator() { return Sets.ToList().GetEnumerator(); }
    }

    public partial class CadSelectionSet : IEnumerable
    {
        readonly CadDocument doc;
        readonly List<Entity> items = new List<Entity>();
        internal CadSelectionSet(CadDocument doc, string name) { this.doc = doc; Name = name; }

        public string Name { get; }
        public int Count { get { return items.Count; } }

        [IndexerName("Item")]
        public CadEntity this[int Index]
        {
            get
            {
                if (Index < 0 || Index >= Count) throw new COMException("Invalid index.", unchecked((int)0x8002000B));
                return doc.Wrap(items[Index]);
            }
        }

        /// <summary>Mode 5 (select all) is the only mode the program uses.</summary>
        public void Select(int Mode)
        {
            if (Mode != 5) throw new NotSupportedException("Selection mode " + Mode);
            items.AddRange(doc.Drawing.Entities.Where(e => !items.Contains(e)));
        }

        /// <summary>The user picks objects in a dialog listing the drawing's visible objects.</summary>
        public void SelectOnScreen()
        {
            items.AddRange(PickDialog.Pick(doc).Where(e => !items.Contains(e)));
        }

        public void Highlight(bool HighlightFlag)
        {
            foreach (var e in items)
                if (HighlightFlag) doc.Highlighted.Add(e); else doc.Highlighted.Remove(e);
            doc.App.Window.Invalidate();
        }

        public void Delete()
        {
            Highlight(false);
            doc.SelectionSets.Sets.Remove(this);
        }

        public IEnumerator GetEnumerator() { return items.Select(doc.Wrap).ToList().GetEnumerator(); }
    }

    public class CadUtility
    {
        readonly CadDocument doc;
        internal CadUtility(CadDocument doc) { this.doc = doc; }

        /// <summary>The command line: a prompt dialog. Cancelling it fails, as Esc does.</summary>
        public string GetString(bool HasSpaces, string Prompt = "")
        {
            string s = PromptDialog.Ask(doc.App, Prompt);
            if (s == null) throw new COMException("Function cancelled.", unchecked((int)0x80020009));
            return HasSpaces ? s : s.Split(' ')[0];
        }
    }

    public class CadEntity
    {
        static readonly CultureInfo Inv = CultureInfo.InvariantCulture;
        internal readonly CadDocument Doc;
        internal readonly Entity E;
        internal CadEntity(CadDocument doc, Entity e) { Doc = doc; E = e; }

        /// <summary>The CAD's own entity numbering, as ValorObjeto reads it.</summary>
        public int EntityType
        {
            get
            {
                switch (E.Kind)
                {
                    case "SOLID": return 3;
                    case "ARC": return 4;
                    case "CIRCLE": return 8;
                    case "ELLIPSE": return 16;
                    case "LINE": return 19;
                    case "POLYLINE": return 24;
                    case "TEXT": return 32;
                    default: return 0;
                }
            }
        }

        public string Layer { get { var l = Doc.Drawing.FindLayer(E.Layer); return l == null ? E.Layer : l.Name; } }
        public long ObjectID { get { return E.Id; } }
        public string TextString { get { return E.Text; } }
        public double Length { get { return E.Length; } }
        public double Area { get { return E.Area; } }
        public double Radius { get { return E.Radius; } }
        public double StartAngle { get { return E.StartAngle; } }
        public double EndAngle { get { return E.EndAngle; } }
        public double RadiusRatio { get { return E.Ratio; } }
        public double Volume { get { return E.Volume; } }
        public double[] MajorAxis { get { return new[] { E.Major[0], E.Major[1], 0.0 }; } }

        /// <summary>Leaves both arrays empty when the object carries no xdata.</summary>
        public void GetXData(string AppName, ref object XDataType, ref object XDataValue)
        {
            if (E.XDataTypes.Count == 0) return;
            XDataType = E.XDataTypes.ToArray();
            XDataValue = E.XDataTypes.Select((t, i) => Value(t, E.XDataValues[i])).ToArray();
        }

        /// <summary>Sets the object's xdata and saves the drawing, so it is there on the next run.</summary>
        public void SetXData(object XDataType, object XDataValue)
        {
            var types = ((IEnumerable)XDataType).Cast<object>().Select(t => Convert.ToInt16(t, Inv)).ToList();
            var values = ((IEnumerable)XDataValue).Cast<object>().Select(v => Convert.ToString(v, Inv) ?? "").ToList();
            if (types.Count != values.Count || values.Any(v => v.IndexOfAny(new[] { ';', '|', '\r', '\n' }) >= 0))
                throw new COMException("Invalid argument.", unchecked((int)0x80070057));
            E.XDataTypes = types;
            E.XDataValues = values;
            Doc.Drawing.Save(Doc.Drawing.FileName);
        }

        static object Value(short code, string s)
        {
            double d;
            if (code >= 1040 && code <= 1042 && double.TryParse(s, NumberStyles.Float, Inv, out d)) return d;
            if (code == 1070) return short.Parse(s, Inv);
            if (code == 1071) return int.Parse(s, Inv);
            return s;
        }
    }
}
