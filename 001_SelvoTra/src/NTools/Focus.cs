/*
 * Offers a static mSet that takes a base form and does nothing with it.
 */
using SelvoTra.NControls;

namespace SelvoTra.NTools
{
	/// <summary>
	/// Summary description for Focus.
	/// </summary>
	public class Focus
	{
		public Focus()
		{
			
		}
		
		public static void mSet(SelvoTra.NControls.Form pForm)
		{
		}
	}
}
