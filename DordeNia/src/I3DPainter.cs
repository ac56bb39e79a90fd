/*
 * Wraps a native CalteVik.I3DPainter, keeping the pointer CopyObject returns for the given handle
 * and size 8.
 */
using System;

using CalteVik;

namespace DordeNia
{
	public class I3DPainter : CWrapperHelper
	{
		public unsafe CalteVik.I3DPainter* Reference;

		unsafe public I3DPainter(IntPtr Arg)
		:base()
		{
			try
			{
				Reference = (CalteVik.I3DPainter*) CopyObject(Arg.ToPointer(), 8);
			}
			catch (Exception e)
			{
				// If the copy throws, the base helper is disposed before the exception is
				// rethrown.
				base.Dispose(true);
				throw;
			}
		}
	}
}
