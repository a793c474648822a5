/*
 * Stand-in for the device's Microsoft.WindowsCE.Forms assembly of the .NET Compact Framework,
 * which no package registry serves: SystemSettings answers as a generic Windows CE device whose
 * screen is not rotated.
 */
namespace Microsoft.WindowsCE.Forms
{
	public enum WinCEPlatform
	{
		WinCEGeneric,
		PocketPC,
		Smartphone
	}

	public enum ScreenOrientation
	{
		Angle0,
		Angle90,
		Angle180,
		Angle270
	}

	public static class SystemSettings
	{
		public static WinCEPlatform Platform
		{
			get { return WinCEPlatform.WinCEGeneric; }
		}

		public static ScreenOrientation ScreenOrientation
		{
			get { return ScreenOrientation.Angle0; }
		}
	}
}
