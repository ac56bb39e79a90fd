using System;

namespace DordeNia
{
	public class ViewportChangedArgs : EventArgs, IDisposable
	{
		private ViewportChangeDirection m_eChangedDir;

		private double m_dMinValue;

		private double m_dMaxValue;

		public ViewportChangeDirection ChangeDirection => m_eChangedDir;

		public double Min => m_dMinValue;

		public double Max => m_dMaxValue;

		public ViewportChangedArgs()
		{
			m_eChangedDir = ViewportChangeDirection.X;
			m_dMinValue = 0.0;
			m_dMaxValue = 1.0;
		}

		public ViewportChangedArgs(ViewportChangeDirection eChangedDir, double dMinValue, double dMaxValue)
		{
			m_eChangedDir = eChangedDir;
			m_dMinValue = dMinValue;
			m_dMaxValue = dMaxValue;
		}

		protected virtual void Dispose(bool disposing)
		{
			if (disposing)
			{
				ReleaseManagedResources();
			}
		}

		public void Dispose()
		{
			Dispose(disposing: true);
			GC.SuppressFinalize(this);
		}

		private void ReleaseManagedResources()
		{
		}
	}
	public class ZoomstateChangedArgs : EventArgs, IDisposable
	{
		private bool m_bZoomActive;

		public bool ZoomActive => m_bZoomActive;

		public ZoomstateChangedArgs()
		{
			m_bZoomActive = false;
		}

		public ZoomstateChangedArgs(bool bZoomActive)
		{
			m_bZoomActive = bZoomActive;
		}

		protected virtual void Dispose(bool disposing)
		{
			if (disposing)
			{
				ReleaseManagedResources();
			}
		}

		public void Dispose()
		{
			Dispose(disposing: true);
			GC.SuppressFinalize(this);
		}

		private void ReleaseManagedResources()
		{
		}
	}
}
