/*
 * Declares a sealed ProcessCE with only a constructor, and a ProcessInfo whose Kill does nothing
 * and whose properties always return zero or an empty string.
 */
using System;
using System.Windows.Forms;
using Microsoft.CompactFramework.Design;

namespace SelvoTra.CFScript.PInvoke
{
	public sealed class ProcessCE
	{
		public ProcessCE()
		{
		}
	}
	
	public class ProcessInfo
	{
		public ProcessInfo() {}
		public void Kill() {}
		public int BaseAddress { get { return 0; } }
		public int ThreadCount { get { return 0; } }
		public UIntPtr Pid { get { return UIntPtr.Zero; } }
		public string FullPath { get { return ""; } }
		public int ParentProcessID { get { return 0; } }
	}
}
