using System;
using System.IO;
using System.Net;
using WindowsService1;
using Xunit;

public class HelixAgentTests
{
    [Fact]
    public void ScheduledTaskAppendsAddressAndOsVersionLines()
    {
        string dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());
        Directory.CreateDirectory(Path.Combine(dir, "e:", "0"));
        Environment.CurrentDirectory = dir;

        Service1.ScheduledTask();
        Service1.ScheduledTask();

        string line = Dns.GetHostByName(Dns.GetHostName()).AddressList[0] + "\t" + Environment.OSVersion.Version + "\r\n";
        Assert.Equal(line + line, File.ReadAllText(Path.Combine(dir, "e:", "0", "ip.txt")));
    }
}
