/*
 * Wraps a message and shows it in a WPF OK/Cancel box titled "WChart RepairedError"; Cancel turns
 * off the shared s_bEnableBox flag.
 */
using System.Windows;

namespace DordeNia
{
	/// <summary>
	/// Zusammenfassung für WCdMessageBox.
	/// </summary>
	public class WCdMessageBox
	{
		public WCdMessageBox(string Message)
		{
			m_Message = Message;
		}
		public string	m_Message;

		/// <summary>enable/disable that MessageBox</summary>
		public static bool s_bEnableBox = true;
		public void Show()
		{
		    if(MessageBox.Show(m_Message, "WChart RepairedError", MessageBoxButton.OKCancel) == MessageBoxResult.Cancel)
			{
		        // The flag is static, so this affects every instance, and Show itself never reads
		        // it.
		        s_bEnableBox = false;
			}
		}
	}
}
