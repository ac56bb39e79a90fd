/*
 * Wraps a native CalteVik.CRenderFont pointer; its only constructor copies an existing 6672-byte
 * object, disposing and rethrowing if copying fails.
 */
using System;
using CalteVik;

namespace DordeNia
{
  public class CRenderFont : CWrapperHelper
  {
    public unsafe CalteVik.CRenderFont* Reference;
    public unsafe CRenderFont( IntPtr Arg )
    {
      try
      {
        Reference = 
    	  (CalteVik.CRenderFont*) CopyObject( Arg.ToPointer(), 
    	      6672 );
      }
      catch
      {
        Dispose( true );
        throw;
      }
    }
  }
}
