/*
 * Declares an empty public class with only a parameterless constructor.
 */
using System.Windows.Forms;
using System.Security.Cryptography.X509Certificates;

namespace SelvoTra.NControls
{
	public class CertificatePolicy
	{
		public CertificatePolicy()
		{
		}
	}
}
