/*
 * Holds FieldDescriptor items in the inherited List and gives typed access to them by position or
 * by Name; both indexers share the CLR name Item.
 */
using System;

namespace Lizenzierung
{
	using System;
    using System.CodeDom.Compiler;
    using System.Timers;
    using System.Resources;

	#region ~=s .................................................. Class: LicenseCollection

	[Serializable]
    internal sealed class LicenseCollection :
						   RangeCollectionBase
	{

		public LicenseCollection()
		{
		}

		/// <summary>The licences of a licence file.</summary>
		public LicenseCollection(BlendFunction owner)
		{
		}

		#region ~Q ................................................. Property : This[Index]
		[System.Runtime.CompilerServices.IndexerName("Item")]
		public FieldDescriptor this[int index]
		{
			get
			{
				// The cast throws if the stored element is not a FieldDescriptor.
				return (FieldDescriptor)List[index];
			}
			set
			{
				List[index] = value;
			}
		}
		#endregion

		#region ~Q ................................................ Property : This[string]
		[System.Runtime.CompilerServices.IndexerName("Item")]
		public FieldDescriptor this[string index]
		{
			get
			{
				// Linear scan in enumeration order: with duplicate names the first match wins, and
				// no match gives null rather than an exception.
				foreach (FieldDescriptor descriptor in this)
				{
					if (descriptor.Name == index)
					{
						return descriptor;
					}
				}
				return null;
			}
		}
		#endregion

	}

	#endregion

}
