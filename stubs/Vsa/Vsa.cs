// Stand-in for the VSA script engine (Microsoft.Vsa): the interfaces and enums DoNetRun uses.
// The engine itself (Microsoft.VisualBasic.Vsa.VsaEngine) hands compiling to Roslyn.
using System;

namespace Microsoft.Vsa
{
    public enum VsaItemType { Reference = 0, AppGlobal = 1, Code = 2 }

    /// <summary>
    /// The real enum also has Module, left out here.
    /// </summary>
    public enum VsaItemFlag { None = 0, Class = 2 }

    /// <summary>Error codes, valued as in the original engine (HRESULTs 0x80133xxx).</summary>
    public enum VsaError
    {
        EngineNotInitialized = unchecked((int)0x8013300D),
        EngineNotCompiled = unchecked((int)0x80133013),
        EventSourceInvalid = unchecked((int)0x8013301D),
        GlobalInstanceInvalid = unchecked((int)0x8013301F),
        ItemNameInUse = unchecked((int)0x80133025),
        ItemTypeNotSupported = unchecked((int)0x80133029),
        RootMonikerNotSet = unchecked((int)0x80133050),
        SiteNotSet = unchecked((int)0x80133055),
    }

    [Serializable]
    public class VsaException : Exception
    {
        /// <summary>
        /// The real class also has an ErrorCode property; here only HResult holds the code.
        /// </summary>
        public VsaException(VsaError error) : base("VSA error 0x" + ((int)error).ToString("X8") + " (" + error + ")")
        {
            HResult = (int)error;
        }
    }

    public interface IVsaSite
    {
        void GetCompiledState(ref byte[] pe, ref byte[] debugInfo);
        object GetEventSourceInstance(string itemName, string eventSourceName);
        object GetGlobalInstance(string name);
        void Notify(string notify, object info);
        bool OnCompilerError(IVsaError error);
    }

    /// <summary>
    /// The real interface also has description, number, severity and columns.
    /// </summary>
    public interface IVsaError
    {
        int Line { get; }
        string LineText { get; }
    }

    public interface IVsaItem
    {
        string Name { get; }
        VsaItemType ItemType { get; }
    }

    public interface IVsaCodeItem : IVsaItem
    {
        string SourceText { get; set; }
    }

    public interface IVsaReferenceItem : IVsaItem
    {
        string AssemblyName { get; set; }
    }

    public interface IVsaGlobalItem : IVsaItem
    {
        string TypeString { get; set; }
    }

    public interface IVsaItems : System.Collections.IEnumerable
    {
        IVsaItem this[string name] { get; }
        IVsaItem CreateItem(string name, VsaItemType itemType, VsaItemFlag itemFlag);
    }
}
