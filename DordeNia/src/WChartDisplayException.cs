/*
 * Exception that carries a message and, from the pointer constructor, native diagnostic details
 * stored in Data under fixed keys.
 */
using System;
using System.Runtime.InteropServices;

namespace DordeNia
{
	/// <summary>
	/// Zusammenfassung für ChartDisplayException.
	/// </summary>
	public class WChartDisplayException : System.Exception
	{
		public unsafe WChartDisplayException([MarshalAs(UnmanagedType.U1)] bool bRepaired, string Message, sbyte* pCondition, sbyte* pFile, sbyte* pTimestamp, int iLine, sbyte* pInfo) : base(Message)
		{
			Data.Add("Repaired", bRepaired);
			// Each sbyte pointer is read as a null-terminated string; a null pointer gives an
			// empty string.
			Data.Add("Cond", new string(pCondition));
			Data.Add("File", new string(pFile));
			Data.Add("Line", iLine);
			Data.Add("Time", new string(pTimestamp));
			Data.Add("Info", new string(pInfo));
		}
		public WChartDisplayException(string MyText)
			: base(MyText)
		{
		}
	}
}
