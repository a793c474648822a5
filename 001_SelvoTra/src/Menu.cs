/*
 * Start menu screen on the shared base form.
 */
using System.Windows.Forms;
using Microsoft.CompactFramework.Design;

namespace SelvoTra
{
	/// <summary>
	/// Startmenu
	/// </summary>
	public class Menu : SelvoTra.NControls.Form
	{
		public Menu()
		{
		}
		
		/// <summary>
		/// Always returns false.
		/// </summary>
		public bool pClosed
		{
			get
			{
				return false;
			}
		}
	
		protected override void Dispose(bool disposing) {}
	}
}
