using System;
using System.Diagnostics;
using System.IO;
using System.Threading;
using WindowsApplication1;
using WindowsApplication1.My;
using Xunit;

// The tests change the working folder and PATH of the whole process: one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

// Drives Form1 as MyApplication creates it, with Server at 127.0.0.1 and the stand-ins for cmd and
// the UltraVNC viewer laid out as stubs/sunvnc.sh lays them out.
public class SunVncTests : IDisposable
{
    /// <summary>
    /// Exposes the protected OnCreateMainForm, so the form is created exactly as the application
    /// creates it, without starting Run.
    /// </summary>
    private class App : MyApplication
    {
        public Form1 CreateMainForm()
        {
            OnCreateMainForm();
            return (Form1)MainForm;
        }
    }

    private readonly Form1 form;
    private readonly string log;

    public SunVncTests()
    {
        string stubs = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/bin"));
        string run = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());
        // With / as separator this becomes nested folders below the run folder, starting with one
        // named C:.
        Directory.CreateDirectory(Path.Combine(run, "C:/Program Files/UltraVNC"));
        Environment.CurrentDirectory = run;
        // Backslash is no separator on Linux, so the second spelling is a single file name in the
        // run folder; a relative path in either spelling then reaches the linked program.
        foreach (string viewer in new[] { "C:/Program Files/UltraVNC/vncviewer.exe", "C:\\Program Files\\UltraVNC\\vncviewer.exe" })
        {
            Process.Start("ln", "-s '" + stubs + "/vncviewer.exe' '" + viewer + "'").WaitForExit();
        }
        // PATH is colon-separated here; stubs/bin first means programs started by bare name, such
        // as cmd, are found there.
        Environment.SetEnvironmentVariable("PATH", stubs + ":" + Environment.GetEnvironmentVariable("PATH"));
        MySettings.Default["Server"] = "127.0.0.1";
        log = Path.Combine(run, "stand-in.log");
        form = new App().CreateMainForm();
        // Show raises Load, which sets the initial radio button and field states checked below.
        form.Show();
    }

    public void Dispose()
    {
        form.Close();
    }

    // The stand-ins run on their own: waits until they have written the lines it expects.
    private string[] LogLines(int count)
    {
        // Polls up to 50 times at 100 ms, about five seconds, and returns whatever is there,
        // possibly fewer lines than asked.
        for (int i = 0; i < 50 && (!File.Exists(log) || File.ReadAllLines(log).Length < count); i++)
        {
            Thread.Sleep(100);
        }
        return File.Exists(log) ? File.ReadAllLines(log) : new string[0];
    }

    [Fact]
    public void LoadEnablesOnlyTheDisplayField()
    {
        Assert.True(form.RadioButton1.Checked);
        Assert.True(form.TextBox1.Enabled);
        Assert.False(form.TextBox2.Enabled);
    }

    [Fact]
    public void RadioButtonsSwitchTheFields()
    {
        form.TextBox1.Text = "3";
        form.RadioButton2.Checked = true;
        // Choosing the second button empties and disables TextBox1 and prefills TextBox2 with
        // 0003ba.
        Assert.Equal(new object[] { "", false, "0003ba", true }, new object[] { form.TextBox1.Text, form.TextBox1.Enabled, form.TextBox2.Text, form.TextBox2.Enabled });

        form.RadioButton1.Checked = true;
        Assert.Equal(new object[] { true, "", false }, new object[] { form.TextBox1.Enabled, form.TextBox2.Text, form.TextBox2.Enabled });
    }

    [Fact]
    public void DisplayNumberStartsX11vncThenTheViewer()
    {
        form.TextBox1.Text = "3";
        form.Button1.PerformClick();
        Assert.Equal(new[] { "cmd /k c:\\ext\\rsh.exe 127.0.0.1 -l root x11vnc -auth /var/lib/gdm/:3.Xauth -display :3", "vncviewer 127.0.0.1" }, LogLines(2));
    }

    [Fact]
    public void MacAddressStartsVncThenTheViewer()
    {
        form.RadioButton2.Checked = true;
        // Appends to the prefilled 0003ba, giving the 0003ba1f2e3d seen in the command.
        form.TextBox2.Text += "1f2e3d";
        form.Button1.PerformClick();
        Assert.Equal(new[] { "cmd /k c:\\ext\\rsh.exe 127.0.0.1 -l root vnc 0003ba1f2e3d", "vncviewer 127.0.0.1" }, LogLines(2));
    }

    [Fact]
    public void UnsafeValueStartsNothing()
    {
        form.TextBox1.Text = "3;x";
        form.Button1.PerformClick();
        // Waits the full five seconds, since no line should arrive.
        Assert.Empty(LogLines(1));
    }
}
