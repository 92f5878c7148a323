using System;

namespace Lizenzierung
{
	/// <summary>Handler of the change notifications of licence objects and collections.</summary>
	internal delegate void RangeChangedHandler(object sender, LicenseChangedEventArgs e);

	/// <summary>A validation that a ValidationThread runs in the background.</summary>
	internal delegate ConnectionState RequestHandler(EvaluationContext context, bool reportErrors, object[] args);

	/// <summary>An item of a licence object tree: it reports changes and can be made read-only.</summary>
	internal interface RangeItemBase
	{
		event RangeChangedHandler Changed;
		void MakeReadOnly();
	}

	/// <summary>A licence aspect that holds a list of entries.</summary>
	internal interface W
	{
	}

	/// <summary>A licence aspect with a validity period.</summary>
	internal interface U
	{
	}

	/// <summary>Arguments of a LicenseEventHandler.</summary>
	internal interface r
	{
	}

	/// <summary>A handler for licences that are reached through an URI.</summary>
	internal interface IBrowserHandler
	{
	}

	/// <summary>A licence object that can be activated.</summary>
	internal interface IActivatable
	{
	}

	/// <summary>A licence object with a name and a key.</summary>
	internal interface ILicenseNode
	{
	}
}
