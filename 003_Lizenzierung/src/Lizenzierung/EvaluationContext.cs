using System;
using System.Collections;
using System.Net;

namespace Lizenzierung
{
	/// <summary>
	/// The circumstances of one licence check: the licence, the licensed type, the addresses of the
	/// machine, the records of the check and the validations running in the background.
	/// </summary>
	internal sealed class EvaluationContext
	{
		internal readonly LicenseInfo2 LicenseValue;
		internal readonly Type TypeValue;
		internal IPAddress[] AddressList;
		internal readonly ValidationRecordCollection RecordList = new ValidationRecordCollection();
		internal readonly ArrayList RunningList = new ArrayList();

		public EvaluationContext(LicenseInfo2 license, Type type)
		{
			LicenseValue = license;
			TypeValue = type;
		}

		public EvaluationContext(LicenseInfo2 license, Type type, params IPAddress[] addresses)
			: this(license, type)
		{
			AddressList = addresses;
		}

		public LicenseInfo2 License
		{
			get { return LicenseValue; }
		}

		/// <summary>The licensed type.</summary>
		public Type Type
		{
			get { return TypeValue; }
		}

		/// <summary>The addresses of this machine (of the host's request where it names them).</summary>
		public IPAddress[] Addresses
		{
			get
			{
				if (AddressList == null)
				{
					try
					{
						AddressList = Dns.GetHostAddresses(Dns.GetHostName());
					}
					catch (Exception)
					{
						AddressList = new IPAddress[0];
					}
				}
				return AddressList;
			}
		}

		public ValidationRecordCollection Records
		{
			get { return RecordList; }
		}

		/// <summary>Records why the check failed and gives the failed state.</summary>
		public ConnectionState Report(string message, object related, params object[] args)
		{
			lock (RecordList)
				RecordList.Add(message, related, args);
			return ConnectionState.None;
		}

		/// <summary>Records an error of a check.</summary>
		public void Report(string message, object related, Exception exception, RecordSeverity severity)
		{
			lock (RecordList)
				RecordList.Add(message, related, exception, severity);
		}

		/// <summary>Registers a validation that runs in the background.</summary>
		public void T(ValidationThread thread)
		{
			lock (RunningList)
				RunningList.Add(thread);
		}

		/// <summary>Unregisters a finished background validation.</summary>
		public void U(ValidationThread thread)
		{
			lock (RunningList)
				RunningList.Remove(thread);
		}
	}
}
