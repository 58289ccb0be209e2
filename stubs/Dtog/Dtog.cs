// Stand-in for the DXF drawing converter (Dtog.exe), which DxfConvert runs through the shell as
//   Dtog.exe <dxf> <out> <key> <0|1>
// It reads an ASCII DXF's ENTITIES section - LINE, ARC, CIRCLE and LWPOLYLINE (bulges as arcs) -
// and writes the pieces to <out> in the piece list form that Rayconv reads (described in
// stubs/Rayconv/Rayconv.cs). With 1 the pieces are ordered, and turned, so that the moves between
// them are short; with 0 they stay as drawn. The key is passed on unchecked. Progress lines go to
// standard output. A file it cannot read ends with exit code 1; a drawing with nothing drawable
// leaves <out> empty and ends with 0.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;

static class Dtog
{
    static int Main(string[] args)
    {
        // DxfConvert shows the last line that ends with CR LF.
        Console.Out.NewLine = "\r\n";
        if (args.Length < 4)
        {
            Console.WriteLine("Usage: Dtog <dxf> <out> <key> <0|1>");
            return 1;
        }
        Console.WriteLine("Reading " + args[0]);
        List<Piece> pieces;
        try
        {
            pieces = Read(args[0]);
        }
        catch (Exception e)
        {
            Console.WriteLine("Error: " + e.Message);
            return 1;
        }
        if (args[3] == "1") pieces = Shortest(pieces);
        File.WriteAllLines(args[1], pieces.Select(p => p.ToString()));
        Console.WriteLine(pieces.Count == 0 ? "No drawable entity." : pieces.Count + " pieces written.");
        return 0;
    }

    static List<Piece> Read(string file)
    {
        string[] lines = File.ReadAllLines(file);
        if (lines.Length > 0 && lines[0].StartsWith("AutoCAD Binary DXF")) throw new Exception("a binary DXF cannot be read.");
        // Group code and value, a line each.
        var pairs = new List<KeyValuePair<int, string>>();
        for (int i = 0; i + 1 < lines.Length; i += 2)
        {
            int code;
            if (!int.TryParse(lines[i].Trim(), out code)) throw new Exception("not an ASCII DXF file (line " + (i + 1) + ").");
            pairs.Add(new KeyValuePair<int, string>(code, lines[i + 1].Trim()));
        }
        if (!pairs.Any(p => p.Key == 0 && p.Value == "SECTION")) throw new Exception("not a DXF file.");

        var pieces = new List<Piece>();
        bool entities = false;
        for (int i = 0; i < pairs.Count; i++)
        {
            if (pairs[i].Key != 0) continue;
            int end = i + 1;
            while (end < pairs.Count && pairs[end].Key != 0) end++;
            var fields = pairs.GetRange(i + 1, end - i - 1);
            string type = pairs[i].Value;
            if (type == "SECTION") entities = fields.Any(p => p.Key == 2 && p.Value == "ENTITIES");
            else if (type == "ENDSEC") entities = false;
            else if (entities) pieces.AddRange(Entity(type, fields).Where(p => p != null));
            i = end - 1;
        }
        Console.WriteLine(pieces.Count + " pieces read.");
        return pieces;
    }

    static IEnumerable<Piece> Entity(string type, List<KeyValuePair<int, string>> fields)
    {
        Func<int, double> num = code => fields.Where(p => p.Key == code).Select(p => D(p.Value)).FirstOrDefault();
        // Extrusion (0, 0, -1): the entity's own X axis runs the other way, so X and turns flip.
        double m = num(230) < 0 ? -1 : 1;
        switch (type)
        {
            case "LINE":
                yield return Piece.Segment(num(10), num(20), num(11), num(21), 0);
                break;
            case "CIRCLE":
            case "ARC":
                double start = num(50), sweep = 360;
                if (type == "ARC")
                {
                    sweep = ((num(51) - start) % 360 + 360) % 360;
                    if (sweep == 0) sweep = 360;
                }
                if (num(40) > 0) yield return new Piece('A', m * num(10), num(20), num(40), m < 0 ? 180 - start : start, m * sweep);
                break;
            case "LWPOLYLINE":
                var v = new List<double[]>(); // x, y, bulge of each vertex
                foreach (var p in fields)
                {
                    if (p.Key == 10) v.Add(new[] { D(p.Value), 0, 0 });
                    else if (p.Key == 20 && v.Count > 0) v[v.Count - 1][1] = D(p.Value);
                    else if (p.Key == 42 && v.Count > 0) v[v.Count - 1][2] = D(p.Value);
                }
                bool closed = ((int)num(70) & 1) == 1;
                for (int k = 0; k < (closed ? v.Count : v.Count - 1); k++)
                {
                    double[] a = v[k], b = v[(k + 1) % v.Count];
                    yield return Piece.Segment(m * a[0], a[1], m * b[0], b[1], m * a[2]);
                }
                break;
        }
    }

    // Nearest piece next, from the origin, entered from whichever end is nearer.
    static List<Piece> Shortest(List<Piece> left)
    {
        var order = new List<Piece>();
        double x = 0, y = 0;
        while (left.Count > 0)
        {
            int best = 0;
            bool turn = false;
            double bestDistance = double.MaxValue;
            for (int i = 0; i < left.Count; i++)
            {
                double[] s = left[i].Point(0), e = left[i].Point(1);
                double ds = Math.Sqrt((s[0] - x) * (s[0] - x) + (s[1] - y) * (s[1] - y));
                double de = Math.Sqrt((e[0] - x) * (e[0] - x) + (e[1] - y) * (e[1] - y));
                if (ds < bestDistance) { bestDistance = ds; best = i; turn = false; }
                if (de < bestDistance) { bestDistance = de; best = i; turn = true; }
            }
            Piece next = turn ? left[best].Reversed() : left[best];
            left.RemoveAt(best);
            order.Add(next);
            double[] end = next.Point(1);
            x = end[0];
            y = end[1];
        }
        return order;
    }

    static double D(string s)
    {
        return double.Parse(s, NumberStyles.Float, CultureInfo.InvariantCulture);
    }
}

// L x1 y1 x2 y2, or A cx cy r start sweep (degrees, counter-clockwise when positive).
class Piece
{
    public readonly char Kind;
    public readonly double[] F;

    public Piece(char kind, params double[] f)
    {
        Kind = kind;
        F = f;
    }

    // A line, or the arc of a polyline bulge (the tangent of a quarter of its angle).
    public static Piece Segment(double x1, double y1, double x2, double y2, double bulge)
    {
        double d = Math.Sqrt((x2 - x1) * (x2 - x1) + (y2 - y1) * (y2 - y1));
        if (d < 1e-9) return null;
        if (Math.Abs(bulge) < 1e-9) return new Piece('L', x1, y1, x2, y2);
        double angle = 4 * Math.Atan(bulge);
        // The centre lies on the chord's normal, to the left for an arc turning left.
        double h = d / 2 / Math.Tan(angle / 2);
        double cx = (x1 + x2) / 2 - (y2 - y1) / d * h, cy = (y1 + y2) / 2 + (x2 - x1) / d * h;
        return new Piece('A', cx, cy, Math.Sqrt((x1 - cx) * (x1 - cx) + (y1 - cy) * (y1 - cy)),
                         Math.Atan2(y1 - cy, x1 - cx) * 180 / Math.PI, angle * 180 / Math.PI);
    }

    // The start (t = 0) or the end (t = 1).
    public double[] Point(int t)
    {
        if (Kind == 'L') return new[] { F[2 * t], F[2 * t + 1] };
        double a = (F[3] + t * F[4]) * Math.PI / 180;
        return new[] { F[0] + F[2] * Math.Cos(a), F[1] + F[2] * Math.Sin(a) };
    }

    public Piece Reversed()
    {
        if (Kind == 'L') return new Piece('L', F[2], F[3], F[0], F[1]);
        return new Piece('A', F[0], F[1], F[2], F[3] + F[4], -F[4]);
    }

    public override string ToString()
    {
        return Kind + " " + string.Join(" ", F.Select(f => f.ToString("R", CultureInfo.InvariantCulture)));
    }
}
