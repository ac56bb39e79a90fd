/*
 * Two wrapper classes share one disposal pattern: a true flag runs CleanUp and then base disposal,
 * while a false flag runs base disposal alone.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.ExceptionServices;
using CalteVik;

namespace DordeNia
{
	public partial class WP_FacHistogram : CIFacHistogram
	{
		public unsafe CalteVik.ma* pSPReference;
		public CIFacHistogram m_Object;
		[HandleProcessCorruptedStateExceptions]
		protected unsafe override void Dispose([MarshalAs(UnmanagedType.U1)] bool flag)
		{
			if (flag)
			{
				try
				{
					// CleanUp runs first, so its work finishes before the base class releases its
					// own state.
					CleanUp();
				}
				finally
				{
					base.Dispose(true);
				}
			}
			else
			{
				// With flag false, CleanUp is skipped and only base cleanup runs.
				base.Dispose(false);
			}
		}
	}
	public partial class WP_FacDataHistogram : CWIFacData
	{
		public unsafe CalteVik.ma* pSPReference;
		public CWIFacData m_Object;
		[HandleProcessCorruptedStateExceptions]
		protected unsafe override void Dispose([MarshalAs(UnmanagedType.U1)] bool flag)
		{
			if (flag)
			{
				try
				{
					CleanUp();
				}
				finally
				{
					// The finally makes base disposal run even when CleanUp throws; the exception
					// still propagates afterwards.
					base.Dispose(true);
				}
			}
			else
			{
				base.Dispose(false);
			}
		}
	}
}
