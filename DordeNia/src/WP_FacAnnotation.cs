using System.Runtime.InteropServices;
namespace DordeNia
{
	public partial class WP_FacAnnotation : CIFacAnnotation
	{
		public unsafe CalteVik.sk* pSPReference;
		public CIFacAnnotation m_Object;
		/// <summary>
		/// The attribute lets this method catch corrupted-state exceptions; the finally still runs
		/// base disposal if CleanUp throws.
		/// </summary>
		[System.Runtime.ExceptionServices.HandleProcessCorruptedStateExceptions]
		protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool a_bDisposing)
		{
			if (a_bDisposing)
			{
				try
				{
					CleanUp();
				}
				finally
				{
					// Base disposal always follows CleanUp, even when it fails.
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
