/*
 * Declares the Device screen on the shared base form, with no members.
 */
using System.Windows.Forms;
using Microsoft.CompactFramework.Design;

// own namespace
namespace SelvoTra.NForms
{
	public class Device : SelvoTra.NControls.Form
	{
		public Device()
		{
		}
		
		protected override void Dispose(bool disposing) {}
	}
}
