using System;
namespace DordeNia
{
  /// <summary>
  /// Base for the wrappers: Dispose and the finalizer both funnel into Dispose(bool), so
  /// ExplicitUnload runs at most once per instance.
  /// </summary>
  internal class CWrapperHelper : IDisposable
  {
    #region IDisposable Member

    private bool ifDisposed;
    public void Dispose()
    {
      Dispose(true);
      GC.SuppressFinalize(this);
    }

    #endregion

    ~CWrapperHelper()
    {
      Dispose(false);
    }

    public virtual void Dispose(bool disposing)
    {
      if (disposing)
      {
        //Managed member löschen
      }
      // The flag makes a second Dispose or a later finalizer skip ExplicitUnload.
      if (!ifDisposed)
      {
        ExplicitUnload();
        ifDisposed = true;
      }
    }
    public virtual void ExplicitUnload()
    {
      //Unmanaged member löschen
    }
  }
}
