// Stand-in for the polygon tool (Transmit.exe), which Poligon.Run starts from Insert > Polygon and
// waits for. A small window asks for the number of sides and the size (the diameter of the circle
// through the corners); OK writes the closed polygon, centred on the origin with its lowest side
// level, to Poligon.txt beside this program, as a piece list that Rayconv reads (one
// "L x1 y1 x2 y2" line a side), and ends with exit code 0. Cancel or closing the window writes
// nothing and ends with 1.
using System;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Windows.Forms;

static class Transmit
{
    [STAThread]
    static int Main()
    {
        var form = new Form { Text = "Polygon", FormBorderStyle = FormBorderStyle.FixedDialog, MaximizeBox = false,
                              MinimizeBox = false, StartPosition = FormStartPosition.CenterScreen, ClientSize = new System.Drawing.Size(260, 110) };
        var sides = new TextBox { Text = "6", Left = 170, Top = 12, Width = 75 };
        var size = new TextBox { Text = "50", Left = 170, Top = 42, Width = 75 };
        var ok = new Button { Text = "OK", Left = 90, Top = 76, Width = 75 };
        var cancel = new Button { Text = "Cancel", Left = 170, Top = 76, Width = 75, DialogResult = DialogResult.Cancel };
        form.Controls.AddRange(new Control[] {
            new Label { Text = "Number of sides (3 to 360):", Left = 10, Top = 15, Width = 158 }, sides,
            new Label { Text = "Size across the corners:", Left = 10, Top = 45, Width = 158 }, size, ok, cancel });
        form.AcceptButton = ok;
        form.CancelButton = cancel;
        form.Shown += (s, e) => sides.SelectAll();
        ok.Click += (s, e) =>
        {
            int n;
            double d;
            if (!int.TryParse(sides.Text.Trim(), out n) || n < 3 || n > 360)
                MessageBox.Show(form, "The number of sides must be a whole number from 3 to 360.", "Polygon");
            else if (!Number(size.Text, out d) || d <= 0)
                MessageBox.Show(form, "The size must be a number greater than 0.", "Polygon");
            else
            {
                File.WriteAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Poligon.txt"), Sides(n, d / 2));
                form.DialogResult = DialogResult.OK;
            }
        };
        return form.ShowDialog() == DialogResult.OK ? 0 : 1;
    }

    static bool Number(string text, out double value)
    {
        return double.TryParse(text.Trim(), NumberStyles.Float, CultureInfo.CurrentCulture, out value) ||
               double.TryParse(text.Trim(), NumberStyles.Float, CultureInfo.InvariantCulture, out value);
    }

    // Corner k lies at -90 + 180/n + 360k/n degrees: the side from the last corner to the first is level at the bottom.
    static string[] Sides(int n, double r)
    {
        Func<int, string> corner = k =>
        {
            double a = (-90 + 180.0 / n + 360.0 * k / n) * Math.PI / 180;
            return (r * Math.Cos(a)).ToString("R", CultureInfo.InvariantCulture) + " " + (r * Math.Sin(a)).ToString("R", CultureInfo.InvariantCulture);
        };
        return Enumerable.Range(0, n).Select(k => "L " + corner(k) + " " + corner((k + 1) % n)).ToArray();
    }
}
