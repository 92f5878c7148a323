/*
 * XmlPersistable is a tree of aspects, each holding its child aspects in Items. Dispose,
 * MakeReadOnly, evaluation, execution and XML writing all recurse through that tree. Reading
 * builds the tree: ReadChild picks a type from the element's type attribute, lets that child read
 * itself, and adds it to a lazily created collection whose changes go to OnChildChanged. Named
 * values are kept in a Hashtable; every SetValue marks the aspect dirty.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Reflection;
using System.Xml;

namespace Lizenzierung
{
	// The other half of XmlPersistable: the members that its subclasses override and call.
	internal abstract partial class XmlPersistable
	{
		/// <summary>
		/// Excluded from binary serialization, so the value table is null after deserialization
		/// until SetValue recreates it.
		/// </summary>
		[NonSerialized]
		internal Hashtable Values;

		/// <summary>The type id of the aspect: the value of its type attribute.</summary>
		protected string GetTypeKey()
		{
			// CreateItem compares this key against the type attribute when it searches for a type.
			return Description;
		}

		protected virtual void Dispose(bool disposing)
		{
			if (disposing && Items != null)
			{
				foreach (XmlPersistable item in Items)
					item.Dispose();
			}
		}

		private void AttachContext(LicenseInfo2 context)
		{
			if (Items == null)
				return;
			foreach (XmlPersistable item in Items)
				item.ParentContext = context;
		}

		/// <summary>Forwards a change of a child collection under the given name.</summary>
		protected void ForwardChange(object sender, string name, LicenseChangedEventArgs e)
		{
			if (ChangedHandlers == null)
				return;
			// The new args name the changed collection and use this aspect as the source. The
			// child's original args are pushed onto their UndoStack.
			LicenseChangedEventArgs args = new LicenseChangedEventArgs(name, this, e.Item, e.Action);
			args.UndoStack.Push(e);
			ChangedHandlers(this, args);
		}

		/// <summary>Makes the aspect and its children read-only.</summary>
		protected internal virtual void MakeReadOnly()
		{
			if (Items != null)
				Items.MakeReadOnly();
		}

		/// <summary>Checks the aspect: every child must be fulfilled.</summary>
		protected virtual ConnectionState OnEvaluate(EvaluationContext context)
		{
			if (Items != null)
			{
				foreach (XmlPersistable item in Items)
				{
					ConnectionState state = item.Evaluate(context);
					// The first child that is not Completed decides the result; null or empty
					// Items give Completed.
					if (state != ConnectionState.Completed)
						return state;
				}
			}
			return ConnectionState.Completed;
		}

		protected virtual ConnectionState OnEvaluateWithContext(EvaluationContext context)
		{
			if (Items != null)
			{
				foreach (XmlPersistable item in Items)
				{
					ConnectionState state = item.EvaluateWithContext(context);
					if (state != ConnectionState.Completed)
						return state;
				}
			}
			return ConnectionState.Completed;
		}

		/// <summary>The time outcome of the aspect: the strictest outcome of its children.</summary>
		protected virtual ValidationOutcome OnExecute(EvaluationContext context)
		{
			ValidationOutcome outcome = ValidationOutcome.Unlimited;
			if (Items != null)
			{
				foreach (XmlPersistable item in Items)
				{
					ValidationOutcome child = item.Execute(context);
					// The greatest enum value among the children wins, starting from Unlimited.
					// With no children the result is Unlimited.
					if (child > outcome)
						outcome = child;
				}
			}
			return outcome;
		}

		/// <summary>Reads the attributes and children of the element.</summary>
		protected virtual bool ReadXmlContent(XmlReader reader)
		{
			return ReadChildren(reader);
		}

		/// <summary>Writes the attributes and children of the element.</summary>
		protected virtual bool WriteXmlContent(XmlWriter writer, SigningKey signing)
		{
			return true;
		}

		/// <summary>Writes the whole element of the aspect and its children.</summary>
		internal bool WriteXml(XmlWriter writer, SigningKey signing)
		{
			ArgumentGuard.NotNull(writer, global::T.U(471));
			writer.WriteStartElement(global::T.U(598));
			writer.WriteAttributeString(global::T.U(513), GetTypeKey());
			writer.WriteAttributeString(global::T.U(424), KeyValue);
			// A false from the content or from any child returns at once, before the end element
			// is written.
			if (!WriteXmlContent(writer, signing))
				return false;
			if (Items != null)
			{
				foreach (XmlPersistable item in Items)
				{
					if (!item.WriteXml(writer, signing))
						return false;
				}
			}
			writer.WriteEndElement();
			return true;
		}

		/// <summary>Reads one child aspect; an unknown type fails the read.</summary>
		protected bool ReadChild(XmlReader reader)
		{
			// A missing, empty or unknown type attribute, or a child that fails to read itself,
			// makes this method return false.
			XmlPersistable item = CreateItem(reader.GetAttribute(global::T.U(513)));
			if (item == null || !item.ReadXmlElement(reader))
				return false;
			if (Items == null)
			{
				// The collection and its change handler are created once, on the first child.
				Items = new ItemCollection();
				Items.Changed += new RangeChangedHandler(OnChildChanged);
			}
			// The child takes this aspect's context and learns which collection holds it.
			item.ParentContext = ParentContext;
			item.CollectionStore = Items;
			Items.Add(item);
			return true;
		}

		private static XmlPersistable CreateItem(string typeKey)
		{
			if (typeKey == null || typeKey.Length == 0)
				return null;
			// A set resolver takes the place of the assembly scan.
			if (DefaultResolver != null)
				return DefaultResolver.Resolve(typeKey);
			foreach (Type type in typeof(XmlPersistable).Assembly.GetTypes())
			{
				// Candidates are concrete subclasses with a parameterless constructor. Each one is
				// created just to read its key, and the first match is returned.
				if (type.IsAbstract || !type.IsSubclassOf(typeof(XmlPersistable)) || type.GetConstructor(Type.EmptyTypes) == null)
					continue;
				XmlPersistable item = (XmlPersistable)Activator.CreateInstance(type);
				if (item.GetTypeKey() == typeKey)
					return item;
			}
			return null;
		}

		protected object GetValue(string name, string[] inherit, ValidationResult mode)
		{
			if (Values == null)
				return null;
			object value = Values[name];
			if (value == null && inherit != null)
			{
				// The inherited names are tried in order, and only when the name itself has no
				// value.
				foreach (string other in inherit)
				{
					value = Values[other];
					if (value != null)
						break;
				}
			}
			return value;
		}

		protected void SetValue(string name, object value, ValidationResult mode)
		{
			if (Values == null)
				Values = new Hashtable();
			// A null value removes the entry. Dirty is set either way, even when nothing changed.
			if (value == null)
				Values.Remove(name);
			else
				Values[name] = value;
			Dirty = true;
		}

		public int CompareTo(XmlPersistable other)
		{
			if (other == null)
				return 1;
			// A null other sorts first. Otherwise DisplayName is compared by ordinal value.
			return string.CompareOrdinal(DisplayName, other.DisplayName);
		}

		protected virtual void CopyTo(XmlPersistable copy)
		{
			copy.TypeNameOverride = TypeNameOverride;
			copy.Label = Label;
			copy.ParentContext = ParentContext;
		}

		private static void CollectItems(Dictionary<int, XmlPersistable> items, XmlPersistable item, ref int index)
		{
			// Numbering is depth-first in preorder. Example: root 0, its first child 1, that
			// child's child 2, the root's second child 3.
			items[index++] = item;
			if (item.Items == null)
				return;
			foreach (XmlPersistable child in item.Items)
				CollectItems(items, child, ref index);
		}
	}
}
