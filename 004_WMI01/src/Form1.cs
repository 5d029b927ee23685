/*
 * Reads a machine's inventory over WMI and shows it on the form. Button1_Click clears the list
 * controls, connects through the WbemScripting locator to root\cimv2 on the machine named in
 * TextBox10, then runs one Select * From query per class through Query and copies chosen
 * properties into text boxes and lists. Query relies on the objSWbemServices field that the click
 * sets, and it keeps each result set in the colSwbemObjectSet field. Disk sizes are formatted by
 * Gigabytes.
 */
using System;
using System.Collections;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace WMI_01
{
    public partial class Form1
    {
        [STAThread]
        public static void Main()
        {
            Application.Run(new Form1());
        }

        // Asks the machine in TextBox10 over WMI and fills the form, value by value as the WMI
        // browser (003) shows them.
        private void Button1_Click(object sender, EventArgs e)
        {
            // Sums megabytes over every memory module found.
            double memory = 0;
            // Only the lists are cleared, so a second click does not repeat rows; text boxes are
            // simply overwritten.
            ListBox2.Items.Clear();
            ListBox4.Items.Clear();
            ListView1.Items.Clear();
            ListView2.Items.Clear();
            ListView3.Items.Clear();

            objSWbemLocator = Interaction.CreateObject("WbemScripting.SWbemLocator");
            objSWbemServices = ((dynamic)objSWbemLocator).ConnectServer(TextBox10.Text, "root\\cimv2");
            // With several instances of a class, each one overwrites the boxes and the last one
            // stays shown.
            foreach (dynamic objitem in Query("Win32_OperatingSystem"))
            {
                TextBox4.Text = objitem.Description;
                TextBox1.Text = objitem.Caption;
                TextBox3.Text = objitem.CSDVersion;
            }
            foreach (dynamic objitem in Query("Win32_NetworkAdapterConfiguration"))
            {
                // An adapter without addresses keeps the previous adapter's value.
                if (objitem.IPAddress is object[] addresses)
                {
                    // Strings.Join without a delimiter puts a space between the addresses.
                    TextBox7.Text = Strings.Join(addresses);
                }
                TextBox8.Text = objitem.MACAddress;
                // TextBox9 ends up with the description of the last adapter that has DHCP enabled.
                if (Conversions.ToBoolean(objitem.DHCPEnabled))
                {
                    TextBox9.Text = objitem.Description;
                }
            }
            foreach (dynamic objitem in Query("Win32_Processor"))
            {
                // Spaces are stripped from the name; the clock speed in MHz is divided by 1000 and
                // cut to four characters, so 2660 gives 2.66 Ghz.
                TextBox6.Text = Conversions.ToString(objitem.Name).Replace(" ", "") + "   " + Strings.Left(Conversions.ToString(Conversions.ToDouble(objitem.MaxClockSpeed) / 1000), 4) + " Ghz";
            }
            foreach (dynamic objitem in Query("Win32_PhysicalMemory"))
            {
                memory += Conversions.ToDouble(objitem.Capacity) / 1048576;
            }
            // Adds one before cutting off the fraction: modules totalling 3072 MB show as 3073 MB.
            TextBox5.Text = Conversions.ToString(Conversion.Int(memory + 1)) + " MB";
            foreach (dynamic objitem in Query("Win32_DiskDrive"))
            {
                ListBox2.Items.Add(Gigabytes(objitem.Size));
            }
            foreach (dynamic objitem in Query("Win32_LogicalDisk"))
            {
                // WMI hands 64-bit sizes over as strings; a drive without a medium has none.
                if (objitem.Size is string)
                {
                    lSingleItem = ListView1.Items.Add(Gigabytes(objitem.Size));
                    lSingleItem.SubItems.Add(Gigabytes(objitem.FreeSpace));
                }
            }
            foreach (dynamic objitem in Query("Win32_NetworkConnection"))
            {
                ListBox4.Items.Add(objitem.Name);
            }
            foreach (dynamic objitem in Query("Win32_Share"))
            {
                lSingleItem = ListView3.Items.Add((string)objitem.Name);
                lSingleItem.SubItems.Add((string)objitem.Path);
            }
            foreach (dynamic objitem in Query("Win32_Printer"))
            {
                string sharename = objitem.ShareName;
                lSingleItem2 = ListView2.Items.Add((string)objitem.Caption);
                lSingleItem2.SubItems.Add((string)objitem.PortName);
                // An empty or missing share name shows a fixed text instead.
                lSingleItem2.SubItems.Add(string.IsNullOrEmpty(sharename) ? "Nincs megosztva" : sharename);
            }
        }

        /// <summary>
        /// Needs the connection made in Button1_Click; the caller's foreach enumerates the returned
        /// set.
        /// </summary>
        private IEnumerable Query(string wmiClass)
        {
            colSwbemObjectSet = ((dynamic)objSWbemServices).ExecQuery("Select * From " + wmiClass);
            return (IEnumerable)colSwbemObjectSet;
        }

        // 80026361856 bytes / 1073741824 = 74.53, + 1 = 75.53, cut to four characters: "75.5 GB".
        private static string Gigabytes(object size)
        {
            return Strings.Left(Conversions.ToString(Conversions.ToDouble(size) / 1073741824 + 1), 4) + " GB";
        }
    }
}
