/*
 * Compiles a script file's text with the Visual Basic VSA engine and runs it against a
 * SolvaRo.Project, all from the constructor. The constructor reads the file through GetFile and,
 * when that yields text, passes it to Run. Run sets up the engine with a ScriptDrawVsaSite holding
 * the project and adds framework, SolvaRo and MW_*.dll references. It then compiles the source as
 * item HandleIsoCode and calls its static Main. Errors are shown to the user in message boxes
 * rather than thrown.
 */
using System;
using System.IO;
using Microsoft.VisualBasic.Vsa;
using System.Reflection;

namespace DoNetRun
{
	public class ExecuteScript
	{
		/// <summary>
		/// Source text of the script, set by the constructor before Run reads it into the code
		/// item.
		/// </summary>
		private string Script;

		/// <summary>
		/// Returns true only when the script compiles and its Main returns without throwing; the
		/// engine is closed before each return that follows compilation.
		/// </summary>
		private bool Run(SolvaRo.Project Project)
		{
  	  string AssemblyPath;
	    Microsoft.Vsa.IVsaCodeItem CodeItem;
	    Microsoft.Vsa.IVsaGlobalItem global_item;
	    Microsoft.Vsa.IVsaItems items;
	    System.Reflection.MethodInfo method_info;
	    System.Type script_type;
	    Microsoft.Vsa.IVsaReferenceItem reference_item;
	    bool result = false;
	    Assembly script_assembly;
	    VsaEngine engine = new VsaEngine();
	    ScriptDrawVsaSite site = new ScriptDrawVsaSite();

	    // Create the VSA engine
	    engine.SetOption("ApplicationBase", AppDomain.CurrentDomain.BaseDirectory);
	    // Add the Project object

	    site.AddObject("Project", Project);

	    // The root moniker and site are set before InitNew, which needs both to initialise the
	    // engine.
	    engine.RootMoniker = "DW://Script/Project";
	    engine.Site = site;
	    engine.InitNew();

	    engine.RootNamespace = "IsoCodeScript";
	    engine.RevokeCache();
	    engine.GenerateDebugInfo = true;
	    items = engine.Items;

	    // Adding System.dll reference
	    reference_item = (Microsoft.Vsa.IVsaReferenceItem)items.CreateItem("system.dll", Microsoft.Vsa.VsaItemType.Reference, Microsoft.Vsa.VsaItemFlag.None);
	    reference_item.AssemblyName = "system.dll";

	    // Adding mscorlib.dll reference
	    reference_item = (Microsoft.Vsa.IVsaReferenceItem)items.CreateItem("mscorlib.dll", Microsoft.Vsa.VsaItemType.Reference, Microsoft.Vsa.VsaItemFlag.None);
	    reference_item.AssemblyName = "mscorlib.dll";

	    // Adding system.drawing.dll reference
	    reference_item = (Microsoft.Vsa.IVsaReferenceItem)items.CreateItem("system.drawing.dll", Microsoft.Vsa.VsaItemType.Reference, Microsoft.Vsa.VsaItemFlag.None);
	    reference_item.AssemblyName = "system.drawing.dll";

	    // Add reference to the SolvaRo assembly
			AssemblyPath = Assembly.GetAssembly(typeof(SolvaRo.Project)).Location;
	    reference_item = (Microsoft.Vsa.IVsaReferenceItem)items.CreateItem(AssemblyPath,
	                     Microsoft.Vsa.VsaItemType.Reference, Microsoft.Vsa.VsaItemFlag.None);
	    reference_item.AssemblyName = AssemblyPath;

	    // Add the Project object as a global object
	    global_item = (Microsoft.Vsa.IVsaGlobalItem)items.CreateItem("Project", 
	                Microsoft.Vsa.VsaItemType.AppGlobal, Microsoft.Vsa.VsaItemFlag.Class);
	    // Declares the global's type for the compiler; at run time the engine fetches the instance
	    // named "Project" from the site, which holds the object added above.
	    global_item.TypeString = "SolvaRo.Project";

	    // Adding assemblies from the application directory

	    try
	    {
	        // A failure while listing the directory only shows a warning; compilation goes on with
	        // the references already added.
	        System.IO.DirectoryInfo di;
	        di = new DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory);
	        Microsoft.Vsa.IVsaReferenceItem referenceitem;

	        // Load MW_ Dlls
	        foreach (FileInfo fi in di.GetFiles("MW_*.dll"))
	        {
	            referenceitem = (Microsoft.Vsa.IVsaReferenceItem)items.CreateItem(fi.Name, Microsoft.Vsa.VsaItemType.Reference, Microsoft.Vsa.VsaItemFlag.None);
	            // The item is named by file name, e.g. "MW_Tools.dll", while the assembly name
	            // drops the extension, giving "MW_Tools".
	            referenceitem.AssemblyName = System.IO.Path.GetFileNameWithoutExtension(fi.Name);
	        }
	    }
	    catch (Exception)
	    {
	        Microsoft.VisualBasic.Interaction.MsgBox("Warning: reference engine error.", Microsoft.VisualBasic.MsgBoxStyle.Critical, null);
	    }

	    CodeItem = (Microsoft.Vsa.IVsaCodeItem)items.CreateItem("HandleIsoCode", Microsoft.Vsa.VsaItemType.Code, Microsoft.Vsa.VsaItemFlag.None);
	    CodeItem.SourceText = Script;
	    engine.Compile();
	    // Compile errors have already been shown to the user through the site's OnCompilerError.
	    if (!engine.IsCompiled)
	    {
	        engine.Close();
	        return result;
	    }
	    try
	    {
	        engine.Run();
	        script_assembly = engine.Assembly;
	        // With RootNamespace "IsoCodeScript" this looks up "IsoCodeScript.HandleIsoCode", so
	        // the script must declare a class HandleIsoCode with a parameterless static Main,
	        // since Invoke passes no target and no arguments; if either is missing, the resulting
	        // exception lands in the catch below.
	        script_type = script_assembly.GetType(engine.RootNamespace + ".HandleIsoCode");

	        method_info = script_type.GetMethod("Main");
	        method_info.Invoke(null, null);
	        engine.Close();
	        result = true;
	    }
	    catch (Exception ex)
	    {
	        Microsoft.VisualBasic.Interaction.MsgBox(ex.Message, Microsoft.VisualBasic.MsgBoxStyle.OkOnly, null);
	        engine.Close();
	        result = false;
	    }
	    return result;
		}

		/// <summary>
		/// Returns the whole file as text, or "" after showing the error when the file can't be
		/// read.
		/// </summary>
		private string GetFile(string file_name)
		{
			try
			{
				System.IO.StreamReader sr;    

				sr = new System.IO.StreamReader(file_name);    
				string retVal = sr.ReadToEnd();
				sr.Close();
				return retVal;
			}
			catch (Exception ex)
			{
				Microsoft.VisualBasic.Interaction.MsgBox(ex.Message, Microsoft.VisualBasic.MsgBoxStyle.OkOnly, null);
				return "";
			}
		}
		/// <summary>
		/// Construction does all the work; an unreadable or empty file skips Run, and Run's result
		/// is not kept.
		/// </summary>
		public ExecuteScript(string ScriptFilename, SolvaRo.Project Project)
		{
			Script = "";
				try
				{
		  	  Script = GetFile(ScriptFilename);
		  	  if (Script == "")
						return;
					Run(Project);
					
				}
				catch (Exception ex)
				{
					Microsoft.VisualBasic.Interaction.MsgBox(ex.Message, Microsoft.VisualBasic.MsgBoxStyle.OkOnly, null);
				
				}

		}
	}
}
