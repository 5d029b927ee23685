using System.ComponentModel;
using System.Configuration.Install;
using System.Runtime.CompilerServices;
using System.ServiceProcess;

namespace WindowsService1
{
	[RunInstaller(true)]
	public class ProjectInstaller: Installer
	{
		private IContainer components;

		private System.ServiceProcess.ServiceProcessInstaller _ServiceProcessInstaller1;

		private ServiceInstaller _ServiceInstaller1;

		private ServiceStartMode _StartType;

		[System.Diagnostics.DebuggerNonUserCode()]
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

		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.ServiceProcessInstaller1 = new System.ServiceProcess.ServiceProcessInstaller();
			this._ServiceInstaller1 = new ServiceInstaller();
			this._ServiceProcessInstaller1.Account = ServiceAccount.LocalSystem;
			this._ServiceProcessInstaller1.Password = null;
			this._ServiceProcessInstaller1.Username = null;
			this._ServiceInstaller1.Description = "IPVerzio";
			this._ServiceInstaller1.DisplayName = "Helix Agent";
			this._ServiceInstaller1.ServiceName = "Helix IP Versio";
			this._ServiceInstaller1.StartType = ServiceStartMode.Automatic;
			this.Installers.AddRange(new Installer[2] { this._ServiceProcessInstaller1, this._ServiceInstaller1 });
		}

		internal virtual System.ServiceProcess.ServiceProcessInstaller ServiceProcessInstaller1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._ServiceProcessInstaller1;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
            {
                var value2 = new System.Configuration.Install.InstallEventHandler(ServiceProcessInstaller1_AfterInstall);
                if (_ServiceProcessInstaller1 != null)
                    _ServiceProcessInstaller1.AfterInstall -= value2;
                
                _ServiceProcessInstaller1 = value;
                
                if (_ServiceProcessInstaller1 != null)
                    _ServiceProcessInstaller1.AfterInstall += value2;
            }
		}

        internal virtual ServiceInstaller ServiceInstaller1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._ServiceInstaller1;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._ServiceInstaller1 = value;
			}
		}

        public ServiceStartMode StartType
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._StartType;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			set
			{
				this._StartType = value;
			}
		}

		public ProjectInstaller()
		{
			this.InitializeComponent();
		}

		private void ServiceProcessInstaller1_AfterInstall(object sender, InstallEventArgs e)
		{
			ServiceInstaller1.StartType = ServiceInstaller1.StartType;
		}
	}
}
