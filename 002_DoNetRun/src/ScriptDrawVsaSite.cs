/*
 * Supplies the VSA engine with host objects by name. The host registers them with AddObject before
 * the engine starts, and the engine later asks for globals and event sources through
 * GetGlobalInstance and GetEventSourceInstance, which both read the same table. Compiler errors
 * are shown to the user as two message boxes.
 */
using System;
using System.Collections;

namespace DoNetRun
{
	public class ScriptDrawVsaSite: Microsoft.Vsa.IVsaSite
	{
		private Hashtable m_Objects;

		public ScriptDrawVsaSite()
		{
			m_Objects = new Hashtable();
		}

		public void AddObject(string object_name, Object object_reference)
		{
			// Hashtable.Add throws on a duplicate name, so each object name can be registered only
			// once.
			m_Objects.Add(object_name, object_reference);
		}

		public void GetCompiledState(ref byte[] pe, ref byte[] debugInfo)
		{
			// Notify VSA engine that compiled state is ignored
			System.Diagnostics.Trace.WriteLine("IVsaSite.GetCompiledState()");
			pe = null; 
			debugInfo = null;
		}

		public object GetEventSourceInstance(string itemName, string eventSourceName)
		{
			System.Diagnostics.Trace.WriteLine(String.Format("IVsaSite.GetEventSourceInstance('{0}', '{1}')", itemName, eventSourceName));

			try
			{
				return m_Objects[eventSourceName];
			}
			catch (Exception)
			{
				throw new Microsoft.Vsa.VsaException(Microsoft.Vsa.VsaError.EventSourceInvalid);
			}
		}

		public object GetGlobalInstance(string name)
		{
			try
			{
				// A name not in the table yields null from the Hashtable indexer; only an
				// exception, such as for a null name, becomes GlobalInstanceInvalid.
				return m_Objects[name];
			}
			catch (Exception)
			{
				throw new Microsoft.Vsa.VsaException(Microsoft.Vsa.VsaError.GlobalInstanceInvalid);
			}
		}

		public void Notify(string notify, object info)
		{
		}

		public bool OnCompilerError(Microsoft.Vsa.IVsaError error)
		{
			string strMessage;

			strMessage = "Error on line " + error.Line + "\r\r";
			Microsoft.VisualBasic.Interaction.MsgBox(strMessage, Microsoft.VisualBasic.MsgBoxStyle.OkOnly, null);
			strMessage = error.LineText + "\r";
			Microsoft.VisualBasic.Interaction.MsgBox(strMessage, Microsoft.VisualBasic.MsgBoxStyle.OkOnly, null);
			// Returning true tells the engine to keep reporting further errors.
			return true;
		}
	}
}
