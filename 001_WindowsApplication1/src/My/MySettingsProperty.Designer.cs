using Microsoft.VisualBasic;
using System.Diagnostics;
using System.ComponentModel.Design;
using System.Runtime.CompilerServices;
using System.CodeDom.Compiler;
namespace WindowsApplication1.My
{
	[DebuggerNonUserCode, HideModuleName, Microsoft.VisualBasic.CompilerServices.StandardModule]
	internal sealed class MySettingsProperty
	{
		[HelpKeyword("My.Settings")]
		internal static MySettings Settings
		{
			get
			{
				return MySettings.Default;
			}
		}
	}
}
