/*
 * Runs the whole WMI_01 button handler twice against pc01.txt in stubs/WbemScripting and checks
 * every text box and list after each click. Matching results on the second pass show that the list
 * clearing keeps rows from doubling.
 */
using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using WMI_01;
using Xunit;

// Drives Form1 as Main creates it, against the WMI stand-in's example machine pc01.
public class Wmi01Tests
{
    private static string[] Rows(ListView list)
    {
        // Each row is the item's subitem texts joined with |, the first subitem being the item
        // text itself.
        return list.Items.Cast<ListViewItem>().Select(item => string.Join("|", item.SubItems.Cast<ListViewItem.ListViewSubItem>().Select(s => s.Text))).ToArray();
    }

    [Fact]
    public void ButtonFillsEveryFieldAndAgainWithoutDoubledRows()
    {
        // Set before the clicks because the locator looks the folder up on every ConnectServer
        // call.
        Environment.SetEnvironmentVariable("WBEM_REPOSITORY", Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/WbemScripting")));
        using (Form1 form = new Form1())
        {
            form.Show();
            form.TextBox10.Text = "pc01";
            for (int click = 0; click < 2; click++)
            {
                form.Button1.PerformClick();
                Assert.Equal(new[] { "PC-0117", "Microsoft Windows XP Professional", "Service Pack 3", "192.0.2.15 fe80::21b:21ff:fe3a:4f5c", "00:1B:21:3A:4F:5C", "Realtek RTL8168C PCI-E Gigabit Ethernet NIC", "Intel(R)Core(TM)2DuoCPUE6750@2.66GHz   2.66 Ghz", "3073 MB" },
                    new[] { form.TextBox4.Text, form.TextBox1.Text, form.TextBox3.Text, form.TextBox7.Text, form.TextBox8.Text, form.TextBox9.Text, form.TextBox6.Text, form.TextBox5.Text });
                Assert.Equal(new[] { "75.5 GB", "38.2 GB" }, form.ListBox2.Items.Cast<string>());
                // Logical disks without a Size are skipped, leaving one row.
                Assert.Equal(new[] { "35.5 GB|13.5 GB" }, Rows(form.ListView1));
                Assert.Equal(new[] { "\\\\fileserver\\public" }, form.ListBox4.Items.Cast<string>());
                Assert.Equal(new[] { "C$|C:\\", "Leltar|D:\\Leltar" }, Rows(form.ListView3));
                // The second printer has no share name and shows the handler's fixed text.
                Assert.Equal(new[] { "HP LaserJet 1320 PCL 6|LPT1:|HP1320", "Microsoft XPS Document Writer|XPSPort:|Nincs megosztva" }, Rows(form.ListView2));
            }
        }
    }
}
