using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.CodeDom.Compiler;
using System.ComponentModel.Design;
using System.Diagnostics;
namespace WindowsApplication1.My
{
	[GeneratedCode("MyTemplate", "10.0.0.0"), HideModuleName, StandardModule]
	internal sealed class MyProject
	{
		private static MyApplication m_MyApplication;

		[HelpKeyword("My.Application")]
		internal static MyApplication Application
		{
			[DebuggerHidden]
			get
			{
				if (m_MyApplication == null)
				{
					m_MyApplication = new MyApplication();
				}
				return m_MyApplication;
			}
		}
	}
}
