/*
 * Declares the Suggwords screen on the shared base form, adding no behaviour of its own.
 */
using System.Windows.Forms;
using Microsoft.CompactFramework.Design;

namespace SelvoTra.NForms
{
	/// <summary>
	/// Summary description for Suggwords.
	/// </summary>
	public class Suggwords : SelvoTra.NControls.Form
	{
		public Suggwords()
		{
		}
		
		protected override void Dispose(bool disposing) {}
	}
}
