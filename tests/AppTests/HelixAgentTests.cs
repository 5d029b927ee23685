/*
 * Checks Service1 from outside. xUnit builds a new instance for each test, so each test gets a
 * fresh random temporary working folder holding e:/0, where ip.txt is read. One test runs
 * ScheduledTask twice and expects two identical lines, each the first host address, a tab and the
 * OS version. The other stops a new service and expects TaskLoop to return within five seconds.
 */
using System;
using System.IO;
using System.Net;
using System.Threading.Tasks;
using WindowsService1;
using Xunit;

public class HelixAgentTests
{
    private readonly string dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());

    public HelixAgentTests()
    {
        Directory.CreateDirectory(Path.Combine(dir, "e:", "0"));
        Environment.CurrentDirectory = dir;
    }

    [Fact]
    public void ScheduledTaskAppendsAddressAndOsVersionLines()
    {
        Service1.ScheduledTask();
        Service1.ScheduledTask();

        string line = Dns.GetHostByName(Dns.GetHostName()).AddressList[0] + "\t" + Environment.OSVersion.Version + "\r\n";
        Assert.Equal(line + line, File.ReadAllText(Path.Combine(dir, "e:", "0", "ip.txt")));
    }

    [Fact]
    public void StopEndsTheTaskLoop()
    {
        new Service1().Stop();

        Assert.True(Task.Run(Service1.TaskLoop).Wait(TimeSpan.FromSeconds(5)));
    }
}
