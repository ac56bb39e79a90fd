/*
 * Holds a CWIFacData object and an unmanaged pointer, and overrides Dispose so explicit disposal
 * calls CleanUp before base disposal.
 */
using System.Runtime.InteropServices;
namespace DordeNia
{
	public partial class WP_FacDataAnnotation : CWIFacData
	{
		public unsafe CalteVik.sk* pSPReference;
		public CWIFacData m_Object;
		[System.Runtime.ExceptionServices.HandleProcessCorruptedStateExceptions]
		protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool a_bDisposing)
		{
			if (a_bDisposing)
			{
				try
				{
					// On finalizer calls CleanUp is skipped; only base disposal runs.
					CleanUp();
				}
				finally
				{
					// Runs in finally, so base disposal still happens when CleanUp throws.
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
