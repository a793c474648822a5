/*
 * Declares the Restart screen on the shared base form, adding no behaviour of its own.
 */
using System.Windows.Forms;
using Microsoft.CompactFramework.Design;

namespace SelvoTra.NForms
{
	/// <summary>
	/// Summary description for Restart.
	/// </summary>
	public class Restart : SelvoTra.NControls.Form
	{
		public Restart()
		{
		}
		
		protected override void Dispose(bool disposing) {}
	}
}
