using System.Runtime.ExceptionServices;
using System.Runtime.InteropServices;
using CalteVik;

namespace DordeNia
{
	public partial class WP_FacData2Dim3DSurface : CWIFacData2Dim
	{
		public unsafe sj* pSPReference;

		public CWIFacData2Dim m_Object;

		/// <summary>
		/// Explicit disposal runs CleanUp first and base disposal afterwards, even when CleanUp throws.
		/// </summary>
		[HandleProcessCorruptedStateExceptions]
		protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
		{
			if (A_0)
			{
				try
				{
					CleanUp();
				}
				finally
				{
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
