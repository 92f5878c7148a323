/*
 * Describes an XML-persisted license source whose Tag is either a custom name or the first of two
 * fixed location names, Local and Remote, which also serve as its Categories. The static
 * constructor fills the shared Names list before any instance is used, so Tag and Categories can
 * rely on it. Writing XML emits nothing and reports success, while reading hands off to the
 * inherited child reader.
 */
#pragma warning disable 1591

using System.Collections.Generic;
using System.CodeDom.Compiler;
using System.Xml;
using System.Xml.Serialization;

namespace Lizenzierung
{
    using System;
    using System.Xml;
    using System.Collections;
    using System.CodeDom;
    using System.CodeDom.Compiler;
    using Microsoft.Win32;
    using System.Resources;

    internal class LicenseSourceProvider :
					XmlPersistable
    {
		#region -U .................................. Property : Collection (string)
		public override string DisplayName
		{
			get
			{
				return ResourceFormatter.Format("Definiert ein Validierungssystem für die Struktur");
			}
		}
		#endregion

		#region -U ............................... Property : HasItems (string)
		public override string Description
		{
			get
			{
				return "z,*)";
			}
		}
		#endregion

		#region -a ........................................ Property : Tag (string)
		public override string Tag
		{
			get
			{
				// Falls back to Names[0], which is "Local" after the static constructor, only when
				// CustomName is null; an empty CustomName is still returned.
				return CustomName != null ? CustomName : Names[0];
			}
		}
		#endregion

		#region -T ................................................... Property : Alignment
		public override IList<string> Categories
		{
			get
			{
				// Returns the shared list itself, so a caller that changes it also changes Names
				// for every instance and for Tag.
				return Names;
			}
		}
		#endregion

		#region -i ........................... Field : (private static readonly) Names
		internal static readonly List<string> Names;
		#endregion

		#region -i ................................. Field : (private) CustomName
		internal string CustomName;
		#endregion

		#region -i ........................................ Constructor : (static)
		static LicenseSourceProvider()
		{
			Names = new List<string>();
			// Order matters: Tag reads index 0, so Local must be added first.
			Names.Add(LocationNames.LocalName);
			Names.Add(LocationNames.RemoteName);
		}
		#endregion

		#region -S ............................................... Class : LocationNames
		internal class LocationNames
		{
			internal const string LocalName = "Local";
			internal const string RemoteName = "Remote";
		}

		#endregion

		#region -T ......................................... Method : (protected) IsWinCEPlatform
		protected virtual bool IsWinCEPlatform(EvaluationContext action)
		{
			// True only when the platform value shares a bit with PlatformID.WinCE and the native
			// call with 4096 returns non-zero; the action argument is not read.
			return (Environment.OSVersion.Platform & PlatformID.WinCE) != 0 && (NativeFileApi.T(4096) != 0);
		}
		#endregion

		#region -U ..................................... Method : (protected) WriteElement
		protected override bool WriteXmlContent(XmlWriter writer, SigningKey signing)
		{
			return true;
		}
		#endregion

		#region -T ...................................... Method : (protected) ReadElement
		protected override bool ReadXmlContent(XmlReader reader)
		{
			return ReadChildren(reader);
		}
		#endregion
	}
}

#pragma warning restore 1591
