/*
 * Declares the TaskMgr screen on the shared base form, adding no behaviour of its own.
 */
using System.Windows.Forms;
using Microsoft.CompactFramework.Design;

namespace SelvoTra.NForms
{
	/// <summary>
	/// Summary description for TaskMgr.
	/// </summary>
	public class TaskMgr : SelvoTra.NControls.Form
	{
		public TaskMgr()
		{
		}
		
		protected override void Dispose(bool disposing) {}
	}
}
