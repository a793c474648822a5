/*
 * Shared base form for every screen here: it adds an OnShown event and a virtual hOnShown hook,
 * and overrides Dispose and OnPaint with empty bodies.
 */
using System;
using System.Windows.Forms;
using Microsoft.CompactFramework.Design;

namespace SelvoTra.NControls
{
	[DesktopCompatibleAttribute(true)]
	public class Form : System.Windows.Forms.Form
	{
		public delegate void OnShownEventHandler(object sender, EventArgs e);
		
		public event OnShownEventHandler OnShown;
		
		protected override void Dispose(bool disposing) {}
		
		protected virtual void hOnShown(object sender, EventArgs e) {}
		
		protected override void OnPaint(PaintEventArgs e) {}
	}
}
