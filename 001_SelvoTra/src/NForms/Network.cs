/*
 * Declares the Network dialog on the shared base form, adding no behaviour of its own.
 */
using System.Windows.Forms;
using Microsoft.CompactFramework.Design;

namespace SelvoTra.NForms
{
	/// <summary>
	/// Network Dialog
	/// </summary>
	public class Network : SelvoTra.NControls.Form
	{
		public Network()
		{
		}
		
		protected override void Dispose(bool disposing) {}
	}
}
