// STAND-IN SUPPORT, not part of the product: the plain text drawing format that the stand-ins for
// the CAD hosts (AutoCAD, ZaldeLix) and for the VectorDraw control read and write, because real
// .dwg/.vdf drawings can't be read here. ModeloAt.dwg and ModeloZw.dwg are in this format.
//
// The format. One record a line, fields separated by '|'; blank lines and lines starting with '#'
// are skipped. The first field is the record's kind, the others are key=value pairs in any order.
//   LAYER|name=MUROS|on=1|frozen=0|color=7
//       a layer; on and frozen are 1 or 0 (defaults on=1, frozen=0). Layer "0" always exists.
//   LINE|pts=x,y;x,y                      a line between two points
//   POLYLINE|pts=x,y;x,y;...|closed=1     a polyline through its vertices, closed or not
//   ARC|center=x,y|radius=r|start=a|end=b an arc, counter-clockwise from start to end (radians)
//   CIRCLE|center=x,y|radius=r
//   ELLIPSE|center=x,y|major=dx,dy|ratio=k  major = the major axis vector from the centre
//   TEXT|at=x,y|height=h|text=...         text may hold any character but '|' and line breaks
//   SOLID|volume=v|pts=x,y;...            a 3D solid, with an optional footprint to draw
// Keys every entity may carry: layer (default 0), color (pen colour index 1-255, default 7),
// fill=1 with fillcolor=index (a filled figure), id (the object's id; given one when missing),
// xdata=code:value;code:value;...  (extended data: DXF group codes with their values; a value
// holds no ';').
// Numbers use '.' as the decimal separator whatever the culture.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;

namespace PlainDrawing
{
    public class Layer
    {
        public string Name = "0";
        public bool On = true;
        public bool Frozen;
        public int Color = 7;
    }

    public class Entity
    {
        public string Kind = "LINE";
        public string Layer = "0";
        public int Color = 7;
        public bool Fill;
        public int FillColor;
        public long Id;
        public List<double[]> Points = new List<double[]>();
        public bool Closed;
        public double[] Center = { 0, 0 };
        public double Radius, StartAngle, EndAngle, Ratio = 1, Height = 1, Volume;
        public double[] Major = { 1, 0 };
        public string Text = "";
        public List<short> XDataTypes = new List<short>();
        public List<string> XDataValues = new List<string>();

        static double Dist(double[] a, double[] b) { return Math.Sqrt((a[0] - b[0]) * (a[0] - b[0]) + (a[1] - b[1]) * (a[1] - b[1])); }

        /// <summary>Counter-clockwise sweep of an arc, in (0, 2π].</summary>
        public double Sweep
        {
            get
            {
                double s = EndAngle - StartAngle;
                while (s <= 0) s += 2 * Math.PI;
                return s;
            }
        }

        public double Length
        {
            get
            {
                switch (Kind)
                {
                    case "LINE":
                    case "POLYLINE":
                        double l = 0;
                        for (int i = 1; i < Points.Count; i++) l += Dist(Points[i - 1], Points[i]);
                        if (Closed && Points.Count > 2) l += Dist(Points[Points.Count - 1], Points[0]);
                        return l;
                    case "ARC": return Radius * Sweep;
                    case "CIRCLE": return 2 * Math.PI * Radius;
                    case "ELLIPSE":
                        double a = Dist(Major, new double[] { 0, 0 }), b = a * Ratio;
                        // Ramanujan's approximation of an ellipse's perimeter, not the exact
                        // length a CAD host gives; with ratio 1 (a = b) it gives π(6a − 4a) = 2πa,
                        // the circle's exact length.
                        return Math.PI * (3 * (a + b) - Math.Sqrt((3 * a + b) * (a + 3 * b)));
                    default: return 0;
                }
            }
        }

        /// <summary>Enclosed area; an open polyline is measured as if closed, as CAD does.</summary>
        public double Area
        {
            get
            {
                switch (Kind)
                {
                    case "POLYLINE":
                    case "SOLID":
                        double s = 0;
                        for (int i = 0; i < Points.Count; i++)
                        {
                            double[] p = Points[i], q = Points[(i + 1) % Points.Count];
                            s += p[0] * q[1] - q[0] * p[1];
                        }
                        return Math.Abs(s) / 2;
                    case "CIRCLE": return Math.PI * Radius * Radius;
                    case "ELLIPSE":
                        double a = Dist(Major, new double[] { 0, 0 });
                        return Math.PI * a * a * Ratio;
                    case "ARC": return Radius * Radius * (Sweep - Math.Sin(Sweep)) / 2;
                    default: return 0;
                }
            }
        }

        /// <summary>The points that outline the entity, for drawing and picking.</summary>
        public List<double[]> Outline()
        {
            switch (Kind)
            {
                case "ARC":
                case "CIRCLE":
                case "ELLIPSE":
                    var r = new List<double[]>();
                    double from = Kind == "ARC" ? StartAngle : 0, sweep = Kind == "ARC" ? Sweep : 2 * Math.PI;
                    double a = Kind == "ELLIPSE" ? Dist(Major, new double[] { 0, 0 }) : Radius, b = Kind == "ELLIPSE" ? a * Ratio : Radius;
                    double rot = Kind == "ELLIPSE" ? Math.Atan2(Major[1], Major[0]) : 0;
                    // Curves are outlined by 48 chords, so drawing, picking and DistanceTo work on
                    // that polygon rather than on the true curve; on a circle of radius 10 a
                    // chord's midpoint lies about 10(1 − cos(π/48)) ≈ 0.02 inside it.
                    for (int i = 0; i <= 48; i++)
                    {
                        double t = from + sweep * i / 48, x = a * Math.Cos(t), y = b * Math.Sin(t);
                        r.Add(new[] { Center[0] + x * Math.Cos(rot) - y * Math.Sin(rot), Center[1] + x * Math.Sin(rot) + y * Math.Cos(rot) });
                    }
                    return r;
                case "TEXT":
                    double[] at = Points.Count > 0 ? Points[0] : Center;
                    // Text width is estimated as 0.6 × height for each character (at least one),
                    // not measured from a font as a CAD host does; height 2 and text ABC give a
                    // box 3.6 wide and 2 high.
                    double w = Height * 0.6 * Math.Max(1, Text.Length);
                    return new List<double[]> { at, new[] { at[0] + w, at[1] }, new[] { at[0] + w, at[1] + Height }, new[] { at[0], at[1] + Height }, at };
                default:
                    var o = new List<double[]>(Points);
                    if ((Closed || Kind == "SOLID") && Points.Count > 2) o.Add(Points[0]);
                    return o;
            }
        }

        /// <summary>Distance from a point to the entity's outline.</summary>
        public double DistanceTo(double x, double y)
        {
            var o = Outline();
            if (o.Count == 1) return Dist(o[0], new[] { x, y });
            double best = double.MaxValue;
            for (int i = 1; i < o.Count; i++)
            {
                double[] p = o[i - 1], q = o[i];
                double dx = q[0] - p[0], dy = q[1] - p[1], len = dx * dx + dy * dy;
                double t = len == 0 ? 0 : Math.Max(0, Math.Min(1, ((x - p[0]) * dx + (y - p[1]) * dy) / len));
                best = Math.Min(best, Dist(new[] { p[0] + t * dx, p[1] + t * dy }, new[] { x, y }));
            }
            return best;
        }

        public Entity Clone()
        {
            var e = (Entity)MemberwiseClone();
            e.Points = Points.Select(p => (double[])p.Clone()).ToList();
            e.Center = (double[])Center.Clone();
            e.Major = (double[])Major.Clone();
            e.XDataTypes = new List<short>(XDataTypes);
            e.XDataValues = new List<string>(XDataValues);
            return e;
        }
    }

    public class Drawing
    {
        static readonly CultureInfo Inv = CultureInfo.InvariantCulture;
        public string FileName = "";
        public List<Layer> Layers = new List<Layer> { new Layer() };
        public List<Entity> Entities = new List<Entity>();

        public Layer FindLayer(string name)
        {
            return Layers.FirstOrDefault(l => string.Equals(l.Name, name, StringComparison.OrdinalIgnoreCase));
        }

        public Layer AddLayer(string name)
        {
            var l = FindLayer(name);
            if (l == null) { l = new Layer { Name = name }; Layers.Add(l); }
            return l;
        }

        /// <summary>Adds an entity, giving it a new id and its layer when it has none.</summary>
        public Entity Add(Entity e)
        {
            if (e.Id == 0) e.Id = Entities.Count == 0 ? 1 : Entities.Max(x => x.Id) + 1;
            AddLayer(e.Layer);
            Entities.Add(e);
            return e;
        }

        public static Drawing Load(string path)
        {
            var d = new Drawing { FileName = path };
            foreach (var raw in File.ReadAllLines(path))
            {
                string line = raw.Trim();
                if (line.Length == 0 || line.StartsWith("#")) continue;
                var f = line.Split('|');
                var kv = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
                foreach (var p in f.Skip(1))
                {
                    int i = p.IndexOf('=');
                    if (i > 0) kv[p.Substring(0, i).Trim()] = p.Substring(i + 1);
                }
                string kind = f[0].Trim().ToUpperInvariant();
                if (kind == "LAYER")
                {
                    var l = d.AddLayer(Get(kv, "name", "0"));
                    l.On = Get(kv, "on", "1") != "0";
                    l.Frozen = Get(kv, "frozen", "0") == "1";
                    l.Color = (int)Num(Get(kv, "color", "7"));
                    continue;
                }
                var e = new Entity
                {
                    Kind = kind,
                    Layer = Get(kv, "layer", "0"),
                    Color = (int)Num(Get(kv, "color", "7")),
                    Fill = Get(kv, "fill", "0") == "1",
                    FillColor = (int)Num(Get(kv, "fillcolor", "0")),
                    Id = (long)Num(Get(kv, "id", "0")),
                    Points = Pts(Get(kv, "pts", Get(kv, "at", ""))),
                    Closed = Get(kv, "closed", "0") == "1",
                    Radius = Num(Get(kv, "radius", "0")),
                    StartAngle = Num(Get(kv, "start", "0")),
                    EndAngle = Num(Get(kv, "end", "0")),
                    Ratio = Num(Get(kv, "ratio", "1")),
                    Height = Num(Get(kv, "height", "1")),
                    Volume = Num(Get(kv, "volume", "0")),
                    Text = Get(kv, "text", ""),
                };
                var c = Pts(Get(kv, "center", ""));
                if (c.Count > 0) e.Center = c[0];
                var m = Pts(Get(kv, "major", ""));
                if (m.Count > 0) e.Major = m[0];
                foreach (var x in Get(kv, "xdata", "").Split(new[] { ';' }, StringSplitOptions.RemoveEmptyEntries))
                {
                    int i = x.IndexOf(':');
                    e.XDataTypes.Add(short.Parse(i < 0 ? x : x.Substring(0, i), Inv));
                    e.XDataValues.Add(i < 0 ? "" : x.Substring(i + 1));
                }
                d.Add(e);
            }
            return d;
        }

        public void Save(string path)
        {
            var sb = new StringBuilder();
            foreach (var l in Layers)
                sb.AppendLine("LAYER|name=" + l.Name + "|on=" + (l.On ? 1 : 0) + "|frozen=" + (l.Frozen ? 1 : 0) + "|color=" + l.Color);
            foreach (var e in Entities)
            {
                sb.Append(e.Kind).Append("|layer=").Append(e.Layer).Append("|color=").Append(e.Color).Append("|id=").Append(e.Id);
                if (e.Fill) sb.Append("|fill=1|fillcolor=").Append(e.FillColor);
                switch (e.Kind)
                {
                    case "ARC":
                    case "CIRCLE":
                    case "ELLIPSE":
                        sb.Append("|center=").Append(Str(e.Center)).Append("|radius=").Append(Str(e.Radius));
                        if (e.Kind == "ARC") sb.Append("|start=").Append(Str(e.StartAngle)).Append("|end=").Append(Str(e.EndAngle));
                        if (e.Kind == "ELLIPSE") sb.Append("|major=").Append(Str(e.Major)).Append("|ratio=").Append(Str(e.Ratio));
                        break;
                    case "TEXT":
                        sb.Append("|at=").Append(string.Join(";", e.Points.Select(Str))).Append("|height=").Append(Str(e.Height)).Append("|text=").Append(e.Text);
                        break;
                    default:
                        sb.Append("|pts=").Append(string.Join(";", e.Points.Select(Str)));
                        if (e.Closed) sb.Append("|closed=1");
                        if (e.Kind == "SOLID") sb.Append("|volume=").Append(Str(e.Volume));
                        break;
                }
                if (e.XDataTypes.Count > 0)
                    sb.Append("|xdata=").Append(string.Join(";", e.XDataTypes.Select((t, i) => t.ToString(Inv) + ":" + e.XDataValues[i])));
                sb.AppendLine();
            }
            File.WriteAllText(path, sb.ToString());
            FileName = path;
        }

        static string Get(Dictionary<string, string> kv, string key, string def) { string v; return kv.TryGetValue(key, out v) ? v : def; }
        static double Num(string s) { return double.Parse(s.Trim(), NumberStyles.Float, Inv); }
        static string Str(double v) { return v.ToString("R", Inv); }
        static string Str(double[] p) { return Str(p[0]) + "," + Str(p[1]); }

        static List<double[]> Pts(string s)
        {
            return s.Split(new[] { ';' }, StringSplitOptions.RemoveEmptyEntries)
                    .Select(p => p.Split(',').Select(Num).ToArray()).ToList();
        }
    }
}
