/*
 * Builds a remote command from the Server setting and one of two text boxes, runs it through the
 * shell, pauses, then starts a VNC viewer on the same server. The radio buttons pick which box is
 * editable, and Form1_Load applies that rule at startup.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
namespace WindowsApplication1
{
	public partial class Form1
	{
	private static List<WeakReference> __ENCList = new List<WeakReference>();
	[DebuggerNonUserCode()]
	private static void __ENCAddToList(object value)
	{
		lock (__ENCList)
		{
			// Dead references are dropped only when Count reaches Capacity, and Capacity then
			// shrinks to the live count before the new entry is added.
			if (__ENCList.Count == __ENCList.Capacity)
			{
				int newIndex = 0;
				int index = 0;
				while (index <= __ENCList.Count - 1)
				{
					if (__ENCList[index].IsAlive)
					{
						if (index != newIndex)
						{
							__ENCList[newIndex] = __ENCList[index];
						}
						newIndex++;
					}
					checked { index++; }
				}
				__ENCList.RemoveRange(newIndex, __ENCList.Count - newIndex);
				__ENCList.Capacity = __ENCList.Count;
			}
			__ENCList.Add(new WeakReference(RuntimeHelpers.GetObjectValue(value)));
		}
	}
		private void Form1_Load(object sender, EventArgs e)
		{
			if (RadioButton1.Checked)
			{
				TextBox1.Enabled = true;
				TextBox2.Enabled = false;
			}
			if (RadioButton2.Checked)
			{
				TextBox1.Enabled = false;
				TextBox2.Enabled = true;
			}
		}

		/// <summary>
		/// Null or empty passes; otherwise only letters, digits, ':' and '.' are allowed, so "10.1"
		/// passes and "0 1" fails at the space.
		/// </summary>
		private static bool IsSafeArgument(string value)
		{
			if (string.IsNullOrEmpty(value))
			{
				return true;
			}
			foreach (char c in value)
			{
				if (!char.IsLetterOrDigit(c) && c != ':' && c != '.')
				{
					return false;
				}
			}
			return true;
		}

		private void Button1_Click(object sender, EventArgs e)
		{
			string rshCommand = "cmd /k c:\\ext\\rsh.exe ";
			string rootLogin = " -l root ";
			string vncCommand = "vnc ";
			string x11vncAuth = "x11vnc -auth /var/lib/gdm/:";
			string xauthDisplay = ".Xauth -display :";
			string display = TextBox1.Text;
			string macAddress = TextBox2.Text;
			string server = My.MySettingsProperty.Settings.Server;
			// If either entry fails the character check, the click returns without launching
			// anything.
			if (!IsSafeArgument(display) || !IsSafeArgument(macAddress))
			{
				return;
			}
			// An empty display selects the MAC path; any non-empty display selects the x11vnc
			// path, even if a MAC is also typed.
			if (Operators.CompareString(display, "", false) == 0)
			{
				Interaction.Shell(rshCommand + server + rootLogin + vncCommand + macAddress, AppWinStyle.MinimizedFocus, false, -1);
				
                // Counts from 1 past 1,000,000,000 as a pause before the viewer starts, blocking
                // the UI thread meanwhile.
                int delay = 1;
				do
				{
					delay = checked(delay + 1);
				}
				while (delay <= 1000000000);
				Interaction.Shell("C:\\Program Files\\UltraVNC\\vncviewer.exe " + server, AppWinStyle.MinimizedFocus, false, -1);
			}
			else
			{
				// With display 0 the command ends in "x11vnc -auth /var/lib/gdm/:0.Xauth -display
				// :0".
				Interaction.Shell(string.Concat(new string[]
				{
					rshCommand,
					server,
					rootLogin,
					x11vncAuth,
					display,
					xauthDisplay,
                    display
				}), AppWinStyle.Hide, false, -1);
				int delay = 1;
				do
				{
					delay = checked(delay + 1);
				}
				while (delay <= 1000000000);
				Interaction.Shell("C:\\Program Files\\UltraVNC\\vncviewer.exe " + server, AppWinStyle.MinimizedFocus, false, -1);
			}
		}

		private void RadioButton2_CheckedChanged(object sender, EventArgs e)
		{
			TextBox1.Text = "";
			// Choosing the MAC path clears the display box and fills the MAC box with a fixed
			// starting text.
			TextBox2.Text = "0003ba";
			TextBox1.Enabled = false;
			TextBox2.Enabled = true;
		}

		private void RadioButton1_CheckedChanged(object sender, EventArgs e)
		{
			TextBox2.Text = "";
			TextBox1.Enabled = true;
			TextBox2.Enabled = false;
		}
	}
}
