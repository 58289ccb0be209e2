// Stand-in for the VSA script engine (Microsoft.VisualBasic.Vsa.VsaEngine): keeps the items the host
// creates and hands compiling to Roslyn (Microsoft.CodeAnalysis.VisualBasic), then loads the result.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using Microsoft.CodeAnalysis;
using Microsoft.CodeAnalysis.Emit;
using Microsoft.CodeAnalysis.Text;
using Microsoft.CodeAnalysis.VisualBasic;
using Microsoft.Vsa;

namespace Microsoft.VisualBasic.Vsa
{
    /// <summary>
    /// Only what the host uses is here: the real engine's Name, IsRunning, IsDirty, Reset and the
    /// saving of source and compiled state are left out, and the site's GetCompiledState is never
    /// called.
    /// </summary>
    public class VsaEngine
    {
        // Module generated in RootNamespace holding one Public field per AppGlobal item.
        private const string GlobalsModule = "VsaGlobals";

        private readonly Dictionary<string, object> options = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
        private ItemList items = new ItemList();
        private bool initialized;

        public string RootMoniker { get; set; }
        public IVsaSite Site { get; set; }
        public string RootNamespace { get; set; } = "";
        public bool GenerateDebugInfo { get; set; }
        public bool IsCompiled { get; private set; }
        public Assembly Assembly { get; private set; }
        public IVsaItems Items { get { CheckInitialized(); return items; } }

        public void SetOption(string name, object value) { options[name] = value; }
        public object GetOption(string name) { return options.TryGetValue(name, out var v) ? v : null; }

        public void InitNew()
        {
            if (string.IsNullOrEmpty(RootMoniker)) throw new VsaException(VsaError.RootMonikerNotSet);
            if (Site == null) throw new VsaException(VsaError.SiteNotSet);
            initialized = true;
        }

        /// <summary>Compiled state is never cached, so there is nothing to revoke.</summary>
        public void RevokeCache() { }

        public bool Compile()
        {
            CheckInitialized();
            IsCompiled = false;
            Assembly = null;

            var parseOptions = new VisualBasicParseOptions(LanguageVersion.Latest);
            var trees = new List<SyntaxTree>();
            foreach (var code in items.OfType<CodeItem>())
                trees.Add(Parse(code.SourceText ?? "", parseOptions, code.Name));
            var globals = items.OfType<GlobalItem>().ToList();
            if (globals.Count > 0)
            {
                var src = "Public Module " + GlobalsModule + "\r\n" + string.Concat(globals.Select(g =>
                    "    Public " + g.Name + " As " + (g.TypeString.StartsWith("Global.", StringComparison.OrdinalIgnoreCase) ? "" : "Global.") + g.TypeString + "\r\n"))
                    + "End Module\r\n";
                trees.Add(Parse(src, parseOptions, GlobalsModule));
            }

            var references = new List<MetadataReference>();
            var paths = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
            var missing = new List<string>();
            foreach (var r in items.OfType<ReferenceItem>())
            {
                var path = ResolveReference(r.AssemblyName ?? r.Name);
                if (path == null) missing.Add(r.AssemblyName ?? r.Name);
                else if (paths.Add(Path.GetFullPath(path))) references.Add(MetadataReference.CreateFromFile(path));
            }
            // What any VB script needs, whether or not the host named it.
            foreach (var name in new[] { "mscorlib.dll", "System.dll", "System.Core.dll", "Microsoft.VisualBasic.dll", "System.Drawing.dll",
                                         "System.Windows.Forms.dll", "System.Data.dll", "System.Xml.dll", "Facades/netstandard.dll" })
            {
                var path = FindFile(FrameworkFolder, name);
                if (path != null && paths.Add(Path.GetFullPath(path))) references.Add(MetadataReference.CreateFromFile(path));
            }

            var compileOptions = new VisualBasicCompilationOptions(OutputKind.DynamicallyLinkedLibrary,
                rootNamespace: RootNamespace ?? "",
                globalImports: GlobalImport.Parse("Microsoft.VisualBasic", "System", "System.Collections", "System.Collections.Generic",
                                                  "System.Drawing", "System.Windows.Forms", "System.IO"),
                optionStrict: OptionStrict.Off, optionInfer: true, optionExplicit: true, optionCompareText: false,
                optimizationLevel: GenerateDebugInfo ? OptimizationLevel.Debug : OptimizationLevel.Release);
            var compilation = VisualBasicCompilation.Create("VsaScript_" + Guid.NewGuid().ToString("N"), trees, references, compileOptions);

            bool carryOn = true;
            foreach (var name in missing)
                carryOn = carryOn && Site.OnCompilerError(new Error(0, "Reference '" + name + "' could not be found."));
            using (var pe = new MemoryStream())
            using (var pdb = new MemoryStream())
            {
                EmitResult result = GenerateDebugInfo
                    ? compilation.Emit(pe, pdb, options: new EmitOptions(debugInformationFormat: DebugInformationFormat.PortablePdb))
                    : compilation.Emit(pe);
                foreach (var d in result.Diagnostics.Where(d => d.Severity == DiagnosticSeverity.Error))
                {
                    if (!carryOn) break;
                    int line = 0; string text = "";
                    if (d.Location.IsInSource)
                    {
                        line = d.Location.GetLineSpan().StartLinePosition.Line + 1;
                        var lines = d.Location.SourceTree.GetText().Lines;
                        if (line <= lines.Count) text = lines[line - 1].ToString();
                    }
                    carryOn = Site.OnCompilerError(new Error(line, text));
                }
                if (!result.Success || missing.Count > 0) return false;
                try { Assembly = GenerateDebugInfo ? Assembly.Load(pe.ToArray(), pdb.ToArray()) : Assembly.Load(pe.ToArray()); }
                catch (Exception) when (GenerateDebugInfo) { Assembly = Assembly.Load(pe.ToArray()); }
            }
            lock (ReferencePaths)
                foreach (var p in paths) ReferencePaths[Path.GetFileNameWithoutExtension(p)] = p;
            IsCompiled = true;
            return true;
        }

        /// <summary>Fills each AppGlobal field from the site's instance of that name.</summary>
        public void Run()
        {
            if (!IsCompiled) throw new VsaException(VsaError.EngineNotCompiled);
            var globalsType = Assembly.GetType(string.IsNullOrEmpty(RootNamespace) ? GlobalsModule : RootNamespace + "." + GlobalsModule);
            foreach (var g in items.OfType<GlobalItem>())
            {
                object value;
                try { value = Site.GetGlobalInstance(g.Name); }
                catch (VsaException) { throw; }
                catch (Exception) { throw new VsaException(VsaError.GlobalInstanceInvalid); }
                globalsType.GetField(g.Name).SetValue(null, value);
            }
        }

        public void Close()
        {
            items = new ItemList();
            IsCompiled = false;
            Assembly = null;
            Site = null;
            initialized = false;
        }

        private void CheckInitialized()
        {
            if (!initialized) throw new VsaException(VsaError.EngineNotInitialized);
        }

        private static string FrameworkFolder => Path.GetDirectoryName(typeof(object).Assembly.Location);

        /// <summary>A full path is used as is; a bare name is looked up in ApplicationBase, then the
        /// framework folder, with ".dll" added when missing and the name compared ignoring case.</summary>
        private string ResolveReference(string name)
        {
            if (Path.IsPathRooted(name)) return File.Exists(name) ? name : null;
            var file = name.EndsWith(".dll", StringComparison.OrdinalIgnoreCase) || name.EndsWith(".exe", StringComparison.OrdinalIgnoreCase) ? name : name + ".dll";
            return FindFile(GetOption("ApplicationBase") as string, file) ?? FindFile(FrameworkFolder, file);
        }

        private static string FindFile(string folder, string relative)
        {
            if (string.IsNullOrEmpty(folder) || !Directory.Exists(folder)) return null;
            var exact = Path.Combine(folder, relative);
            if (File.Exists(exact)) return exact;
            var dir = Path.GetDirectoryName(exact);
            if (!Directory.Exists(dir)) return null;
            var wanted = Path.GetFileName(relative);
            return Directory.EnumerateFiles(dir).FirstOrDefault(f => string.Equals(Path.GetFileName(f), wanted, StringComparison.OrdinalIgnoreCase));
        }

        // Debug information needs the text's encoding; the item name stands in for a file path.
        private static SyntaxTree Parse(string source, VisualBasicParseOptions options, string path) =>
            VisualBasicSyntaxTree.ParseText(SourceText.From(source, System.Text.Encoding.UTF8), options, path);

        // An assembly loaded from bytes has no folder to probe, so its references outside
        // ApplicationBase are found through the paths it was compiled against.
        private static readonly Dictionary<string, string> ReferencePaths = InstallResolver();

        private static Dictionary<string, string> InstallResolver()
        {
            var map = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
            AppDomain.CurrentDomain.AssemblyResolve += (sender, args) =>
            {
                var name = new AssemblyName(args.Name).Name;
                var loaded = AppDomain.CurrentDomain.GetAssemblies().FirstOrDefault(a => string.Equals(a.GetName().Name, name, StringComparison.OrdinalIgnoreCase));
                if (loaded != null) return loaded;
                string path;
                lock (map) if (!map.TryGetValue(name, out path)) return null;
                return Assembly.LoadFrom(path);
            };
            return map;
        }

        private abstract class Item : IVsaItem
        {
            protected Item(string name, VsaItemType type) { Name = name; ItemType = type; }
            public string Name { get; }
            public VsaItemType ItemType { get; }
        }

        /// <summary>
        /// Unlike the real code item, there is no AppendSourceText or AddEventSource, so no event
        /// source is bound and the site's GetEventSourceInstance is never called.
        /// </summary>
        private sealed class CodeItem : Item, IVsaCodeItem
        {
            public CodeItem(string name) : base(name, VsaItemType.Code) { }
            public string SourceText { get; set; }
        }

        private sealed class ReferenceItem : Item, IVsaReferenceItem
        {
            public ReferenceItem(string name) : base(name, VsaItemType.Reference) { }
            public string AssemblyName { get; set; }
        }

        /// <summary>
        /// The real global item also has ExposeMembers, which has no counterpart here.
        /// </summary>
        private sealed class GlobalItem : Item, IVsaGlobalItem
        {
            public GlobalItem(string name) : base(name, VsaItemType.AppGlobal) { }
            public string TypeString { get; set; } = "System.Object";
        }

        private sealed class ItemList : IVsaItems
        {
            private readonly List<IVsaItem> list = new List<IVsaItem>();
            public IVsaItem this[string name] => list.FirstOrDefault(i => string.Equals(i.Name, name, StringComparison.OrdinalIgnoreCase));
            public IEnumerator GetEnumerator() => list.GetEnumerator();
            public IEnumerable<T> OfType<T>() => list.OfType<T>();

            public IVsaItem CreateItem(string name, VsaItemType itemType, VsaItemFlag itemFlag)
            {
                if (this[name] != null) throw new VsaException(VsaError.ItemNameInUse);
                IVsaItem item;
                switch (itemType)
                {
                    case VsaItemType.Code: item = new CodeItem(name); break;
                    case VsaItemType.Reference: item = new ReferenceItem(name); break;
                    case VsaItemType.AppGlobal: item = new GlobalItem(name); break;
                    default: throw new VsaException(VsaError.ItemTypeNotSupported);
                }
                list.Add(item);
                return item;
            }
        }

        private sealed class Error : IVsaError
        {
            public Error(int line, string lineText) { Line = line; LineText = lineText; }
            public int Line { get; }
            public string LineText { get; }
        }
    }
}
