// Stand-in for the Windows command shell (Cmd.exe), which DxfConvert starts as
//   Cmd.exe /C Dtog.exe "<dxf>" "<temp1>" <key> <0|1>  >"<temp3>"
// It runs the command after /C: the program, found in the current folder or this folder, gets
// the remaining arguments; "> file" sends its standard output to the file as it comes. The exit
// code is the program's, or 1 when no such program is found (the real shell gives 9009, which a
// one-byte exit code here cannot hold).
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Text;

static class Cmd
{
    static int Main(string[] args)
    {
        int c = Array.FindIndex(args, a => a.Equals("/C", StringComparison.OrdinalIgnoreCase));
        if (c < 0 || c == args.Length - 1)
        {
            Console.Error.WriteLine("Cmd stand-in: only 'Cmd.exe /C command' is supported.");
            return 1;
        }

        // Mono hands the words over already split and unquoted: >"x" arrives as >x.
        var words = new List<string>();
        string target = null;
        for (int i = c + 1; i < args.Length; i++)
        {
            string w = args[i];
            if (w.StartsWith(">"))
            {
                target = w.Substring(1);
                if (target == "" && i + 1 < args.Length) target = args[++i];
            }
            else words.Add(w);
        }

        // The shell opens the output file before the program runs, so it exists even on failure.
        FileStream output = null;
        if (target != null)
            output = new FileStream(target, FileMode.Create, FileAccess.Write, FileShare.ReadWrite);
        try
        {
            string program = Find(words[0]);
            if (program == null)
            {
                Console.Error.WriteLine("'" + words[0] + "' is not recognized as an internal or external command,");
                Console.Error.WriteLine("operable program or batch file.");
                return 1;
            }
            var info = new ProcessStartInfo(program, string.Join(" ", words.Skip(1).Select(Quote)))
            {
                UseShellExecute = false,
                RedirectStandardOutput = output != null,
                WorkingDirectory = Environment.CurrentDirectory,
            };
            using (Process p = Process.Start(info))
            {
                if (output != null)
                {
                    // Copied as it comes, so a reader of the file sees the progress lines.
                    var buffer = new byte[4096];
                    int n;
                    while ((n = p.StandardOutput.BaseStream.Read(buffer, 0, buffer.Length)) > 0)
                    {
                        output.Write(buffer, 0, n);
                        output.Flush();
                    }
                }
                p.WaitForExit();
                return p.ExitCode;
            }
        }
        finally
        {
            if (output != null) output.Close();
        }
    }

    // The current folder first, as the real shell searches, then this program's folder.
    static string Find(string name)
    {
        if (Path.IsPathRooted(name)) return File.Exists(name) ? name : null;
        foreach (string folder in new[] { Environment.CurrentDirectory, AppDomain.CurrentDomain.BaseDirectory })
        {
            string file = Path.Combine(folder, name);
            if (File.Exists(file)) return Path.GetFullPath(file);
        }
        return null;
    }

    // Mono splits a command line as a POSIX shell does: quotes group, a backslash escapes.
    static string Quote(string a)
    {
        if (a != "" && !a.Any(ch => char.IsWhiteSpace(ch) || "\"'\\".IndexOf(ch) >= 0)) return a;
        return "\"" + a.Replace("\\", "\\\\").Replace("\"", "\\\"") + "\"";
    }
}
