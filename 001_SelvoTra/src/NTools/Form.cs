/*
 * Offers a static mRegister that takes a base form and does nothing with it.
 */
using SelvoTra.NControls;

namespace SelvoTra.NTools
{
	/// <summary>
	/// Summary description for Form.
	/// </summary>
	public class Form
	{
		public Form()
		{
		}
		
		public static void mRegister(SelvoTra.NControls.Form pForm)
		{
		}
	}
}
