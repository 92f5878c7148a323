using System;
using System.Collections;
using System.Drawing;
using System.Globalization;
using System.IO;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Text;
using System.Threading;
using System.Windows.Forms;

/// <summary>Argument and value checks of the licensing code.</summary>
internal static class ArgumentGuard
{
	internal static void NotNull(object value, string name)
	{
		if (value == null)
			throw new ArgumentNullException(name);
	}

	internal static void AssertNotNull(object value, string name)
	{
		NotNull(value, name);
	}

	/// <summary>Checks a text value: no control characters; null only where allowed.</summary>
	internal static void CheckText(string value, bool allowNull)
	{
		if (value == null)
		{
			if (!allowNull)
				throw new ArgumentNullException("value");
			return;
		}
		foreach (char c in value)
		{
			if (char.IsControl(c) && c != '\r' && c != '\n' && c != '\t')
				throw new ArgumentException("The text contains a control character.", "value");
		}
	}

	internal static void CheckMinimum(int value, int minimum, string name)
	{
		if (value < minimum)
			throw new ArgumentOutOfRangeException(name);
	}

	/// <summary>True when the file is a strong-named assembly.</summary>
	internal static bool T(string assemblyPath)
	{
		try
		{
			byte[] key = AssemblyName.GetAssemblyName(assemblyPath).GetPublicKey();
			return key != null && key.Length > 0;
		}
		catch (Exception)
		{
			return false;
		}
	}

	/// <summary>True when the type comes from an assembly loaded from a file.</summary>
	internal static bool T(Type type)
	{
		return type != null && !(type.Assembly is System.Reflection.Emit.AssemblyBuilder) && type.Assembly.Location.Length > 0;
	}

	/// <summary>True when the process runs with a user interface.</summary>
	internal static bool T()
	{
		return Environment.UserInteractive;
	}

	/// <summary>Whether values of unknown origin are accepted: never.</summary>
	internal static bool ArbitraryValuesAccepted()
	{
		return false;
	}

	/// <summary>Encodes bytes [offset, offset+count) as hexadecimal text.</summary>
	internal static string EncodeBytes(byte[] bytes, string separator, int groupSize, int offset, int count, bool upperCase)
	{
		StringBuilder builder = new StringBuilder();
		for (int ii = 0; ii < count; ii++)
		{
			if (ii > 0 && separator != null && groupSize > 0 && ii % groupSize == 0)
				builder.Append(separator);
			builder.Append(bytes[offset + ii].ToString(upperCase ? "X2" : "x2", CultureInfo.InvariantCulture));
		}
		return builder.ToString();
	}

	/// <summary>A hash of the text that stays the same between runs (FNV-1a).</summary>
	internal static int GenerateHashCode(string text)
	{
		unchecked
		{
			int hash = (int)2166136261;
			foreach (char c in text)
				hash = (hash ^ c) * 16777619;
			return hash;
		}
	}

	internal static void SetData(string format, object data)
	{
		Clipboard.SetData(format, data);
	}

	internal static object GetData(string format)
	{
		return Clipboard.GetData(format);
	}
}

namespace Lizenzierung
{
	/// <summary>Formats the texts of the licensing code.</summary>
	internal static class ResourceFormatter
	{
		internal static string Format(string format, params object[] args)
		{
			if (format == null)
				return "";
			if (args == null || args.Length == 0)
				return format;
			try
			{
				return string.Format(CultureInfo.CurrentCulture, format, args);
			}
			catch (FormatException)
			{
				return format;
			}
		}
	}

	/// <summary>Fills the {name} fields of a template.</summary>
	internal static class TemplateFormatter
	{
		internal static string Fill(string template, string[] names, string[] values)
		{
			StringBuilder builder = new StringBuilder(template ?? "");
			for (int ii = 0; ii < names.Length && ii < values.Length; ii++)
				builder.Replace("{" + names[ii] + "}", values[ii]);
			return builder.ToString();
		}
	}

	/// <summary>Runs a block under the invariant culture.</summary>
	internal sealed class CultureScope : IDisposable
	{
		internal readonly CultureInfo Previous;

		public CultureScope()
		{
			Previous = Thread.CurrentThread.CurrentCulture;
			Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture;
		}

		public void Dispose()
		{
			Thread.CurrentThread.CurrentCulture = Previous;
		}
	}

	/// <summary>The lock objects of static state.</summary>
	internal static class SyncLockHolder
	{
		internal static readonly object SyncRoot = new object();
	}

	internal static class Constants
	{
		/// <summary>Prefix of a file name in isolated storage.</summary>
		internal const string SHARED_FILES_PREFIX = "isolated:";
		/// <summary>Directory of the licence files in isolated storage.</summary>
		internal const string DIRECTORY_PATH = "Licenses";
	}

	/// <summary>Names and attributes of assemblies and types.</summary>
	internal static class AssemblyInspector
	{
		/// <summary>The type name with the simple assembly name ("Type, Assembly").</summary>
		internal static string T(Type type)
		{
			return type.FullName + ", " + type.Assembly.GetName().Name;
		}

		internal static Type T(string typeName, bool throwOnError)
		{
			return Type.GetType(typeName, throwOnError);
		}

		internal static AssemblyDetails GetDetails(Assembly assembly)
		{
			return new AssemblyDetails(assembly);
		}
	}

	/// <summary>The informational attributes of an assembly.</summary>
	internal sealed class AssemblyDetails
	{
		internal readonly Assembly Assembly;

		public AssemblyDetails(Assembly assembly)
		{
			Assembly = assembly;
		}

		/// <summary>The value of the named assembly attribute (e.g. "Company" for AssemblyCompanyAttribute), or "".</summary>
		internal string GetAttributeValue(string name)
		{
			foreach (object attribute in Assembly.GetCustomAttributes(false))
			{
				Type type = attribute.GetType();
				if (type.Name != "Assembly" + name + "Attribute")
					continue;
				foreach (PropertyInfo property in type.GetProperties())
				{
					if (property.PropertyType == typeof(string))
						return (string)property.GetValue(attribute, null);
				}
			}
			return "";
		}
	}

	/// <summary>An error of the licensing code (its own, not System.ComponentModel's).</summary>
	[Serializable]
	internal class LicenseException : Exception
	{
		public LicenseException(string message)
			: base(message)
		{
		}

		public LicenseException(string message, params object[] args)
			: base(ResourceFormatter.Format(message, args))
		{
		}

		public LicenseException(string message, Exception inner, NoticeType notice, object related)
			: base(message, inner)
		{
		}

		protected LicenseException(System.Runtime.Serialization.SerializationInfo info, System.Runtime.Serialization.StreamingContext context)
			: base(info, context)
		{
		}
	}
}
