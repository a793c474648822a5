/*
 * Declares the Language screen on the shared base form, with a nested SLanguage type.
 */
using System.Windows.Forms;
using Microsoft.CompactFramework.Design;
using System.Resources;

namespace SelvoTra.NForms
{
	/// <summary>
	/// Summary description for Language.
	/// </summary>
	public class Language : SelvoTra.NControls.Form
	{
		public class SLanguage
		{
			/// <summary>
			/// Takes an LCID and display text but stores neither.
			/// </summary>
			public SLanguage(int LCID, string Text) {}
		}
		
		public Language()
		{
		}
		
		protected override void Dispose(bool disposing) {}
	}
}
