using System;
namespace DordeNia
{
	/// <summary>
	/// Helper class for all hand written ispace binding classes.
	/// </summary>
	public class CWrapperHelper : IDisposable
	{
		/// <summary>
		/// Object has been disposed (can only be set in Dispose(), otherwise undefined)
		/// </summary>
		protected bool m_disposed;

		/// <summary>
		/// Signal that this object has already been disposed
		/// </summary>
		/// <exception cref="System.ObjectDisposedException"></exception>
		protected void ThrowIfDisposed()
		{
			// ToString() becomes the object name in the exception, so a subclass override of
			// ToString shows up in the message.
			if(m_disposed)
			{
				throw new System.ObjectDisposedException(ToString());
			}
		}

		#region IDisposable Members

		/// <summary>
		/// Object classes are procected as they should only be called by a dedicated derived object in order that they
		/// can be fully destroyed.
		/// </summary>
		/// <param name="disposing">Used to fork whether or no reclaim managed (.NET) memory.</param>
		protected virtual void Dispose(bool disposing)
		{
			// All cleanup sits behind this flag, so an override should test m_disposed before
			// releasing anything.
			if(!this.m_disposed)
			{
				// disposing is true only when called from Dispose(); the finalizer passes false,
				// and then other managed objects may already be finalized.
				if(disposing)
				{
					// Dispose (reclaim) managed memory ...
				}
			}
		}

		/// <summary>
		/// Dispose of an object. Only call directly if not using the hosting .NET framework.
		/// </summary>
		public void Dispose()
		{
			this.Dispose(true);
			// This runs after Dispose(true), so the finalizer still runs if Dispose(true) throws.
			GC.SuppressFinalize(this);
		}

	    ///<summary>
		/// Finalize an object. Only called by the Garbage Collector(GC). 
	    ///</summary> 
		~CWrapperHelper()
		{
			// Passes false so that only unmanaged state is touched.
			this.Dispose(false);
		}

		#endregion

	}
}
