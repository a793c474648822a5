/*
 * Declares the Browser screen on the shared base form, with a parameterless constructor and a
 * Dispose override that does nothing.
 */
using System.Windows.Forms;
using Microsoft.WindowsCE.Forms;
using System.Diagnostics;
using Microsoft.CompactFramework.Design;
using sdtGecko = System.Diagnostics.Trace;

// eigener Namesraum
namespace SelvoTra.NForms
{
	/// <summary>
	/// WebBrowser
	/// </summary>
	public class Browser : SelvoTra.NControls.Form
	{              		
		public Browser()
		{
		}

		protected override void Dispose(bool disposing) {}
	}
}
