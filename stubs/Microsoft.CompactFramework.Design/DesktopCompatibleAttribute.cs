/*
 * Stand-in for the .NET Compact Framework's design-time attribute that marks a control as usable
 * in the desktop designer; the desktop designer is not used here, so it only has to exist.
 */
using System;

namespace Microsoft.CompactFramework.Design
{
	[AttributeUsage(AttributeTargets.Class)]
	public sealed class DesktopCompatibleAttribute : Attribute
	{
		public DesktopCompatibleAttribute(bool desktopCompatible)
		{
		}
	}
}
