using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Net;
using System.ServiceProcess;
using System.Threading;

namespace WindowsService1
{
    // IP Gyűjtögató, fájlba ír.
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated]
    public class Service1 : ServiceBase
    {
        private IContainer components;

        public static IPHostEntry hostEntry = Dns.GetHostByName(Dns.GetHostName());

        private static readonly ManualResetEvent stopping = new ManualResetEvent(false);

        [DebuggerNonUserCode]
        public Service1()
        {
            this.InitializeComponent();
        }

        [DebuggerNonUserCode]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
                    components.Dispose();
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        [DebuggerNonUserCode]
        [MTAThread]
        public static void Main()
        {
            ServiceBase[] servicesToRun = new ServiceBase[] { new Service1() };
            ServiceBase.Run(servicesToRun);
        }

        // The following procedure is required by the Component Designer.
        [DebuggerStepThrough]
        private void InitializeComponent()
        {
            components = new System.ComponentModel.Container();
            this.ServiceName = "Service1";
        }

        protected override void OnStart(string[] args)
        {
            Thread t = new Thread(TaskLoop);
            t.Start();
        }

        public static void TaskLoop()
        {
            while (true)
            {
                ScheduledTask();
                if (stopping.WaitOne(TimeSpan.FromSeconds(20)))
                    return;
            }
        }

        public static void ScheduledTask()
        {
            string myAddress, myOSLine, myOS, myMerged;
            myOS = Environment.OSVersion.Version.ToString();
            myAddress = hostEntry.AddressList.GetValue(0).ToString() + "\t";
            myOSLine = myOS + "\r\n";
            myMerged = myAddress + myOSLine;
            Microsoft.VisualBasic.FileIO.FileSystem.WriteAllText("e:\\0\\ip.txt", myMerged, true);
        }

        protected override void OnStop()
        {
            stopping.Set();
        }
    }
}
