// Stand-in for the path converter (Rayconv.exe), which DxfConvert and Poligon start as
//   Rayconv.exe <in> <out> 1
// It turns a piece list (written by Dtog and Transmit) into the path lines that DxfConvert.GetObj and
// Poligon.GetObj read, one move a line:
//   G100,<Y>,<X>,0    rapid move to the start of a piece that does not join the one before
//   G1,<Y>,<X>,0      straight line to (X, Y)
//   G2,<Y>,<X>,<R>    clockwise arc to (X, Y) with radius R; G3 counter-clockwise
// (Y first, as Token.SetT takes it; numbers with a dot). The program draws an arc between two points
// the short way round, so every arc is cut into parts of at most 90 degrees; a circle makes four.
// The last argument is the output form; only 1, these lines, is known. Exit code 1 on a piece list
// it cannot read or one with no piece.
//
// Piece list: plain text, one piece a line, fields split by spaces, numbers with a dot, Y upwards;
// blank lines are skipped.
//   L x1 y1 x2 y2            a line from (x1, y1) to (x2, y2)
//   A cx cy r start sweep    an arc about (cx, cy) with radius r, from the angle start (degrees from
//                            the X axis) through sweep degrees: counter-clockwise when positive,
//                            clockwise when negative; 360 is a whole circle
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;

static class Rayconv
{
    static readonly CultureInfo Dot = CultureInfo.InvariantCulture;
    const double Near = 0.0005;

    static int Main(string[] args)
    {
        if (args.Length < 3 || args[2] != "1")
        {
            Console.Error.WriteLine("Usage: Rayconv <in> <out> 1");
            return 1;
        }
        var output = new List<string>();
        double[] at = null; // where the tool is
        try
        {
            foreach (string line in File.ReadAllLines(args[0]).Select(l => l.Trim()))
            {
                if (line == "") continue;
                string[] w = line.Split((char[])null, StringSplitOptions.RemoveEmptyEntries);
                double[] f = w.Skip(1).Select(s => double.Parse(s, NumberStyles.Float, Dot)).ToArray();
                if (!((w[0] == "L" || w[0] == "A") && f.Length == (w[0] == "L" ? 4 : 5)))
                    throw new FormatException("not a piece: " + line);

                double[] start = w[0] == "L" ? new[] { f[0], f[1] } : OnArc(f, 0);
                if (at == null || Math.Abs(at[0] - start[0]) > Near || Math.Abs(at[1] - start[1]) > Near)
                    output.Add(Move("G100", start, 0));
                if (w[0] == "L")
                    output.Add(Move("G1", new[] { f[2], f[3] }, 0));
                else
                {
                    int parts = Math.Max(1, (int)Math.Ceiling(Math.Abs(f[4]) / 90 - 1e-9));
                    for (int k = 1; k <= parts; k++)
                        output.Add(Move(f[4] < 0 ? "G2" : "G3", OnArc(f, (double)k / parts), f[2]));
                }
                at = w[0] == "L" ? new[] { f[2], f[3] } : OnArc(f, 1);
            }
        }
        catch (Exception e)
        {
            Console.Error.WriteLine("Rayconv: " + e.Message);
            return 1;
        }
        if (output.Count == 0)
        {
            Console.Error.WriteLine("Rayconv: no piece to convert.");
            return 1;
        }
        File.WriteAllLines(args[1], output);
        return 0;
    }

    // The point at the fraction t of the arc (cx, cy, r, start, sweep).
    static double[] OnArc(double[] a, double t)
    {
        double angle = (a[3] + t * a[4]) * Math.PI / 180;
        return new[] { a[0] + a[2] * Math.Cos(angle), a[1] + a[2] * Math.Sin(angle) };
    }

    static string Move(string g, double[] p, double r)
    {
        return g + "," + N(p[1]) + "," + N(p[0]) + "," + N(r);
    }

    static string N(double v)
    {
        string s = Math.Round(v, 6).ToString("0.######", Dot);
        return s == "-0" ? "0" : s;
    }
}
