// Stand-in for Windows Notepad (Notepad.exe), which MillWriter's Edit > Edit machine script and Edit
// machine settings and the Machine Explorer start (by name, found in the current folder: the program
// folder) when no program is associated with the file. Like Notepad it takes its whole command line
// as the name of the file to open. It shows the file's text for editing in a window titled with the
// file's path; closing it with changes asks whether to save them (Yes writes the file, No drops them,
// Cancel keeps the window open). A file that does not exist is reported in a message box instead,
// and it ends with 1.
using System;
using System.Drawing;
using System.IO;
using System.Windows.Forms;

static class Notepad
{
    [STAThread]
    static int Main(string[] args)
    {
        string path = string.Join(" ", args);
        if (!File.Exists(path))
        {
            MessageBox.Show("Cannot find the file " + path + ".", "Notepad", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            return 1;
        }
        string text = File.ReadAllText(path);
        var form = new Form { Text = path, ClientSize = new Size(640, 480), StartPosition = FormStartPosition.CenterScreen };
        var box = new TextBox { Multiline = true, AcceptsReturn = true, AcceptsTab = true, ScrollBars = ScrollBars.Both, WordWrap = false,
                                Dock = DockStyle.Fill, Font = new Font(FontFamily.GenericMonospace, 10), Text = text };
        form.Controls.Add(box);
        form.FormClosing += (sender, e) =>
        {
            if (box.Text == text) return;
            DialogResult answer = MessageBox.Show("Do you want to save changes to " + path + "?", "Notepad", MessageBoxButtons.YesNoCancel);
            if (answer == DialogResult.Yes) File.WriteAllText(path, box.Text);
            e.Cancel = answer == DialogResult.Cancel;
        };
        Application.Run(form);
        return 0;
    }
}
