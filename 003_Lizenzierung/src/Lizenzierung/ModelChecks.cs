using System;
using System.CodeDom;
using System.CodeDom.Compiler;
using System.Collections;
using System.IO;
using System.Net;
using System.Reflection;
using System.Text;

namespace Lizenzierung
{
	// The missing halves of the licence aspects: the checks that their files call.

	internal partial class IpRangeLicense
	{
		/// <summary>Whether an address of the machine lies in one of the ranges; no range: no address.</summary>
		internal bool IsAddressAllowed(EvaluationContext context, bool report)
		{
			ArgumentGuard.NotNull(context, "context");
			foreach (IPAddress address in context.Addresses)
			{
				foreach (IpRange range in Ranges)
				{
					if (range.Contains(address))
						return true;
				}
			}
			if (report)
				context.Report("The address of this machine is not licensed.", this);
			return false;
		}

		private void OnRangesChanged(object sender, LicenseChangedEventArgs e)
		{
			RaiseChanged(e);
		}
	}

	internal partial class ActivationPolicy
	{
		/// <summary>Whether the licence names one of the supported documentation keys.</summary>
		internal bool T(EvaluationContext context, bool report)
		{
			LicenseInfo2 license = ParentContext ?? context.License;
			if (license != null && license.KeyName != null && EntryList.Contains(license.KeyName))
				return true;
			if (report)
				context.Report("The documentation key is not supported.", this);
			return false;
		}
	}

	internal partial class LicenseBundle
	{
		/// <summary>Whether the licence is one of the bundle's entries.</summary>
		internal bool T(EvaluationContext context)
		{
			LicenseInfo2 license = ParentContext ?? context.License;
			return license != null && license.KeyName != null && EntryCollection.Contains(license.KeyName);
		}

		/// <summary>Writing for a file: the licence must not be locked.</summary>
		internal void T(int state)
		{
			ValidateContext();
		}
	}

	internal partial class OptionalValidation
	{
		internal ConnectionState T(EvaluationContext context, bool withContext)
		{
			return withContext ? base.EvaluateWithContext(context) : base.Evaluate(context);
		}
	}

	internal partial class ServerConnection
	{
		/// <summary>Only the listed applications connect (Limited); any other is refused.</summary>
		internal ConnectionState T(EvaluationContext context, string application)
		{
			if (application != null && LinkValue.Contains(application))
				return ConnectionState.Limited;
			return context.Report(AddressValue ?? "The application is not allowed.", this);
		}
	}

	internal partial class AccessRules
	{
		/// <summary>Whether no loaded module is named by a rule of the deny list.</summary>
		internal bool T(EvaluationContext context)
		{
			foreach (Assembly assembly in AppDomain.CurrentDomain.GetAssemblies())
			{
				AssemblyName name = assembly.GetName();
				foreach (AccessRule rule in DenyList)
				{
					if (rule.Matches(name))
						return false;
				}
			}
			return true;
		}
	}

	internal partial class ExpiryCheck
	{
		/// <summary>The watcher of the check, made on first use.</summary>
		internal ExpiryWatcher T()
		{
			if (Watcher == null)
				Watcher = new ExpiryWatcher();
			return Watcher;
		}

		/// <summary>The platform check: a licence for another platform is not found (0).</summary>
		internal ConnectionState b(EvaluationContext context)
		{
			if (!ActiveFlag)
				return ConnectionState.Completed;
			bool mono = Type.GetType("Mono.Runtime") != null;
			if (WarnFlag || StrictFlag != mono)
				return ConnectionState.Unknown;
			return ConnectionState.Completed;
		}
	}

	internal partial class LicenseEntry
	{
		/// <summary>Whether the entry names remote hosts to keep the connection to.</summary>
		internal bool T(EvaluationContext context)
		{
			return Handlers.Count > 0;
		}
	}

	internal sealed partial class LicenseCodeGenerator
	{
		/// <summary>Compiles the validation code into LoadedType (authoring of a licence only).</summary>
		internal void T(bool throwOnError)
		{
			if (LoadedType != null)
				return;
			CodeCompileUnit unit = new CodeCompileUnit();
			string className = "Validation" + Guid.NewGuid().ToString("N");
			using (CodeDomProvider provider = CreateProvider(unit, className))
			{
				CompilerParameters parameters = new CompilerParameters();
				parameters.GenerateInMemory = true;
				parameters.ReferencedAssemblies.Add(typeof(LicenseCodeGenerator).Assembly.Location);
				foreach (string assembly in AssemblyList)
					parameters.ReferencedAssemblies.Add(assembly);
				CompilerResults results = provider.CompileAssemblyFromDom(parameters, unit);
				if (results.Errors.HasErrors)
				{
					if (throwOnError)
						throw new LicenseException("Fehlerhafte Referenz; Methode kann nicht instantiiert werden.");
					return;
				}
				LoadedType = results.CompiledAssembly.GetType(typeof(LicenseCodeGenerator).Namespace + "." + className);
			}
		}
	}

	internal sealed partial class LayoutNode
	{
		private void OnChildrenChanged(object sender, LicenseChangedEventArgs e)
		{
			LayoutNode child = e.Item as LayoutNode;
			if (child != null)
				child.ParentNode = e.Action == System.ComponentModel.CollectionChangeAction.Remove ? null : this;
		}
	}

	internal sealed partial class ValidationRecord
	{
		private ValidationRecord(string errorCodeOrMessage, object relatedObject, Exception exception, RecordSeverity severity, bool isReadOnly, object[] args)
		{
			_errorCode = errorCodeOrMessage;
			_message = ResourceFormatter.Format(errorCodeOrMessage, args);
			_relatedObject = relatedObject;
			_exception = exception;
			_severity = severity;
			_subRecords = new ValidationRecordCollection();
			_isReadOnly = isReadOnly;
		}

		/// <summary>The messages of the exception and its inner exceptions.</summary>
		public static string FormatException(Exception ex, EvaluationContext context)
		{
			StringBuilder builder = new StringBuilder();
			for (Exception current = ex; current != null; current = current.InnerException)
			{
				if (builder.Length > 0)
					builder.Append(Environment.NewLine);
				builder.Append(current.Message);
			}
			return builder.ToString();
		}

		/// <summary>The message, its exception and the sub records, each line starting with <paramref name="indent"/>.</summary>
		public string Format(string indent)
		{
			StringBuilder builder = new StringBuilder();
			builder.Append(indent).Append(_message);
			if (_exception != null)
				builder.Append(Environment.NewLine).Append(indent).Append(FormatException(_exception, null));
			if (_subRecords.Count > 0)
				builder.Append(Environment.NewLine).Append(_subRecords.Format((indent ?? "") + "\t"));
			return builder.ToString();
		}
	}

	internal sealed partial class ValidationRecordCollection
	{
		public string Format(string indent)
		{
			StringBuilder builder = new StringBuilder();
			foreach (ValidationRecord record in this)
			{
				if (builder.Length > 0)
					builder.Append(Environment.NewLine);
				builder.Append(record.Format(indent));
			}
			return builder.ToString();
		}
	}

	internal sealed partial class LicenseAttribute
	{
		/// <summary>The licence options of the assembly's LicenseAttribute; none: the defaults.</summary>
		public static LicenseOptions ForAssembly(Assembly assembly)
		{
			if (assembly == null)
				return new LicenseOptions();
			lock (properties)
			{
				LicenseOptions options = properties[assembly] as LicenseOptions;
				if (options == null)
				{
					object[] attributes = assembly.GetCustomAttributes(typeof(LicenseAttribute), false);
					options = attributes.Length > 0 ? ((LicenseAttribute)attributes[0]).Options : new LicenseOptions();
					properties[assembly] = options;
				}
				return options;
			}
		}
	}

	internal static partial class SystemHelper
	{
		/// <summary>Opens the file or URL; null where it cannot be had.</summary>
		internal static Stream T(ref string uri, EvaluationContext context)
		{
			if (uri == null || uri.Length == 0)
				return null;
			if (File.Exists(uri))
				return new FileStream(uri, FileMode.Open, FileAccess.Read, FileShare.Read);
			Uri address;
			if (!Uri.TryCreate(uri, UriKind.Absolute, out address))
				return null;
			if (address.IsFile)
				return File.Exists(address.LocalPath) ? new FileStream(address.LocalPath, FileMode.Open, FileAccess.Read, FileShare.Read) : null;
			using (WebClient client = new WebClient())
				return new MemoryStream(client.DownloadData(address));
		}
	}
}
