using System;

namespace Lizenzierung
{
	/// <summary>How a licence object is written: plain, for a file, or signed (authoring only).</summary>
	internal enum SigningKey
	{
		None,
		Auto,
		Complete,
		Sign
	}

	/// <summary>Result of a validity-period check (Execute).</summary>
	internal enum ValidationOutcome
	{
		Unlimited,
		Valid,
		Expired,
		Final,
		Denied
	}

	/// <summary>Severity of a validation record.</summary>
	internal enum RecordSeverity
	{
		NotSet,
		Low,
		High
	}

	[Flags]
	internal enum Flag
	{
	}

	internal enum FieldKind
	{
	}

	internal enum ExpiryStrategy
	{
	}

	/// <summary>How LicenseFeature interprets its end date.</summary>
	internal enum FeatureMode
	{
		None,
		ExplicitDate,
		InitialDate,
		ReleaseDate
	}

	internal enum ContentNegotiation
	{
		Untrusted
	}

	[Flags]
	internal enum Disposition
	{
		Unknown = 0,
		PlatformAccessDenied = 1
	}

	internal enum LocationState
	{
		None,
		File,
		OriginalFile
	}

	internal enum LocationSaveType
	{
		File
	}

	[Flags]
	internal enum DialogOptions
	{
		NoError = 0
	}

	internal enum GradientDirection
	{
		Horizontal,
		Vertical
	}

	/// <summary>Navigation target of a licence page.</summary>
	[Flags]
	internal enum LicenseState
	{
		IDOK = 1,
		Cancel = 2,
		IDABORT = 3,
		Retry = 4,
		IDIGNORE = 5,
		Continue = 6,
		aib = 7,
		air = 8,
		RequiresElevation = 256
	}

	internal enum VisibilityMode
	{
		Hidden,
		Shown
	}

	internal enum NoticeType
	{
		Assertion
	}
}
