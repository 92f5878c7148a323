using System;

namespace Lizenzierung
{
	/// <summary>The activation of a licence (LicenseInfo.ActivationInfo).</summary>
	[Serializable]
	internal sealed class ActivationRecord
	{
	}

	/// <summary>The renewal of a licence (LicenseInfo.RenewalInfo).</summary>
	[Serializable]
	internal sealed class RenewalRecord
	{
	}

	/// <summary>The details of a layout node (LayoutNode.Details).</summary>
	internal sealed class NodeDetails
	{
	}
}
