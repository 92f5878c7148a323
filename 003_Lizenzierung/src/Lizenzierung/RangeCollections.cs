using System;
using System.Collections;
using System.ComponentModel;
using System.Xml;

namespace Lizenzierung
{
	/// <summary>
	/// Base of the licence collections: reports each change and can be made read-only
	/// (then also its items).
	/// </summary>
	[Serializable]
	internal abstract class RangeCollectionBase : CollectionBase
	{
		internal bool ReadOnlyFlag;

		[field: NonSerialized]
		public event RangeChangedHandler Changed;

		public bool IsReadOnly
		{
			get { return ReadOnlyFlag; }
		}

		public int Add(object value)
		{
			return List.Add(value);
		}

		public int IndexOf(object value)
		{
			return List.IndexOf(value);
		}

		public void CopyTo(Array array, int index)
		{
			List.CopyTo(array, index);
		}

		public virtual void MakeReadOnly()
		{
			ReadOnlyFlag = true;
			foreach (object item in InnerList)
			{
				RangeItemBase node = item as RangeItemBase;
				if (node != null)
					node.MakeReadOnly();
			}
		}

		protected void EnsureWritable()
		{
			if (ReadOnlyFlag)
				throw new LicenseException(StringTable.Get(614));
		}

		protected void OnChanged(object item, CollectionChangeAction action)
		{
			if (Changed != null)
				Changed(this, new LicenseChangedEventArgs(null, this, item, action));
		}

		private void OnItemChanged(object sender, LicenseChangedEventArgs e)
		{
			if (Changed != null)
				Changed(this, e);
		}

		protected override void OnInsert(int index, object value)
		{
			EnsureWritable();
			if (value == null)
				throw new ArgumentNullException("value");
		}

		protected override void OnSet(int index, object oldValue, object newValue)
		{
			EnsureWritable();
			if (newValue == null)
				throw new ArgumentNullException("value");
		}

		protected override void OnRemove(int index, object value)
		{
			EnsureWritable();
		}

		protected override void OnClear()
		{
			EnsureWritable();
		}

		protected override void OnInsertComplete(int index, object value)
		{
			RangeItemBase node = value as RangeItemBase;
			if (node != null)
				node.Changed += new RangeChangedHandler(OnItemChanged);
			OnChanged(value, CollectionChangeAction.Add);
		}

		protected override void OnSetComplete(int index, object oldValue, object newValue)
		{
			OnRemoveComplete(index, oldValue);
			OnInsertComplete(index, newValue);
		}

		protected override void OnRemoveComplete(int index, object value)
		{
			RangeItemBase node = value as RangeItemBase;
			if (node != null)
				node.Changed -= new RangeChangedHandler(OnItemChanged);
			OnChanged(value, CollectionChangeAction.Remove);
		}

		protected override void OnClearComplete()
		{
			OnChanged(null, CollectionChangeAction.Refresh);
		}
	}

	/// <summary>A list of codes, entries or feature names.</summary>
	[Serializable]
	internal sealed class CodeList : StringList
	{
	}

	/// <summary>A list of messages or names that is written under an element name of its own.</summary>
	[Serializable]
	internal sealed class MessageList : StringList
	{
		/// <summary>Writes the list as element <paramref name="name"/>.</summary>
		public void Save(XmlWriter writer, string name)
		{
			if (Count > 0)
				WriteXml(writer, name, null, null);
		}

		/// <summary>Reads the list from the current element.</summary>
		public bool T(XmlReader reader)
		{
			return ReadItems(reader, reader.Name, null, null, true);
		}
	}

	/// <summary>A module rule of AccessRules: the simple name of a module.</summary>
	[Serializable]
	internal sealed class AccessRule
	{
		internal string NameValue;

		/// <summary>Reads the rule from a Module element.</summary>
		public bool T(XmlReader reader)
		{
			NameValue = reader.GetAttribute("name");
			if (NameValue == null || NameValue.Length == 0)
				return false;
			reader.Skip();
			return true;
		}

		/// <summary>Writes the rule as a Module element.</summary>
		public bool T(XmlWriter writer)
		{
			if (NameValue == null)
				return false;
			writer.WriteStartElement("Module");
			writer.WriteAttributeString("name", NameValue);
			writer.WriteEndElement();
			return true;
		}

		/// <summary>True when the rule names the assembly.</summary>
		public bool Matches(System.Reflection.AssemblyName name)
		{
			return NameValue != null && string.Compare(NameValue, name.Name, StringComparison.OrdinalIgnoreCase) == 0;
		}
	}

	/// <summary>A list of module rules.</summary>
	[Serializable]
	internal sealed class RuleList : RangeCollectionBase
	{
	}

	/// <summary>The named resources of a licence file.</summary>
	[Serializable]
	internal sealed class ResourceCollection : RangeCollectionBase
	{
		public void Save(XmlWriter writer, SigningKey hint)
		{
			if (Count == 0)
				return;
			writer.WriteStartElement("Resources");
			foreach (string resource in this)
			{
				writer.WriteStartElement("Resource");
				writer.WriteAttributeString("Name", resource);
				writer.WriteEndElement();
			}
			writer.WriteEndElement();
		}
	}

	// The IP address ranges of an IpRangeLicense: the members that the model calls. Its declaration
	// (with [Serializable] and its constructor) stands in RegistrationForm.cs.
	internal sealed partial class IpRangeCollection : RangeCollectionBase
	{
		protected override void OnInsertComplete(int index, object value)
		{
			((IpRange)value)._collection = this;
			base.OnInsertComplete(index, value);
		}

		protected override void OnRemoveComplete(int index, object value)
		{
			((IpRange)value)._collection = null;
			base.OnRemoveComplete(index, value);
		}
	}

	/// <summary>The child aspects of a licence object.</summary>
	[Serializable]
	internal sealed class ItemCollection : RangeCollectionBase
	{
		public XmlPersistable this[int index]
		{
			get { return (XmlPersistable)List[index]; }
		}
	}

	/// <summary>The application names that a ServerConnection lets in.</summary>
	[Serializable]
	internal sealed class t : RangeItemBase
	{
		internal readonly StringList Names = new StringList();

		public t(string application)
		{
			if (application != null)
				Names.Add(application);
			Names.Changed += new RangeChangedHandler(OnNamesChanged);
		}

		public event RangeChangedHandler Changed;

		private void OnNamesChanged(object sender, LicenseChangedEventArgs e)
		{
			if (Changed != null)
				Changed(this, e);
		}

		public bool Contains(string application)
		{
			foreach (string name in Names)
			{
				if (string.Compare(name, application, StringComparison.OrdinalIgnoreCase) == 0)
					return true;
			}
			return false;
		}

		/// <summary>Clears the list.</summary>
		public void U()
		{
			Names.Clear();
		}

		/// <summary>Reads one Application element.</summary>
		public bool T(XmlReader reader)
		{
			string name = reader.GetAttribute("name");
			if (name == null)
				return false;
			Names.Add(name);
			reader.Skip();
			return true;
		}

		/// <summary>Writes the list as Application elements.</summary>
		public void T(XmlWriter writer, SigningKey signing)
		{
			foreach (string name in Names)
			{
				writer.WriteStartElement("Application");
				writer.WriteAttributeString("name", name);
				writer.WriteEndElement();
			}
		}

		void RangeItemBase.MakeReadOnly()
		{
			Names.MakeReadOnly();
		}
	}
}
