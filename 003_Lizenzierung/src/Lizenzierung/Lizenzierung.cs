/*
 * Holds several setting collections that each write themselves to XML and read themselves back: a
 * string list and a flag-name subclass of it, keyed property stores for colors, images and texts,
 * and two persistable items that carry a text or a command label. Each property store keeps one
 * case-insensitive hashtable, refuses writes once made read-only, and raises a change event unless
 * BeginUpdate has been called more often than EndUpdate. The readers expect the XmlReader to sit
 * on the collection's own element, and they advance it past the nodes they consume so the caller
 * can go on reading. The color store derives most of its entries from one base color and writes
 * only the entries that differ from those derived values.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Text;
using System.Threading;
using System.Windows.Forms;
using System.Xml;

namespace Lizenzierung
{
	[Serializable]
	internal partial class StringList : RangeCollectionBase
	{
		private bool _caseSensitive;

		public StringList()
		{
		}

		public string this[int index]
		{
			get { return (string)List[index]; }
			set
			{
				// Null is rejected so that WriteItems never passes a null item to
				// WriteAttributeString.
				if (value == null)
				{
					throw new ArgumentNullException();
				}

				List[index] = value;
			}
		}

		public bool CaseSensitive
		{
			get { return _caseSensitive; }
			set { _caseSensitive = value; }
		}

		public void AddRange(string[] values)
		{
			// A null array counts as nothing to add rather than as an error.
			if (values == null)
			{
				return;
			}

			foreach (string str in values)
			{
				Add(str);
			}
		}

		public void AddRange(StringList values)
		{
			if (values == null)
			{
				return;
			}

			foreach (string str in values)
			{
				Add(str);
			}
		}

		public bool Contains(string value)
		{
			// IndexOf comes from the base collection, and any non-negative position counts as
			// present.
			return (IndexOf(value) >= 0);
		}

		public void WriteXml(XmlWriter writer, string collectionName, string itemName, string attributeName)
		{
			WriteItems(writer, collectionName, itemName, attributeName, 0, Count);
		}

		public virtual void WriteItems(XmlWriter writer, string collectionName, string itemName, string attributeName, int index, int count)
		{
			// An empty request or an empty list writes nothing, not even the collection element.
			// This check runs before the writer is validated, so a null writer raises no error in
			// that case.
			if (count == 0 || Count == 0)
			{
				return;
			}

			ArgumentGuard.AssertNotNull(writer, "writer");

			// Missing names fall back to defaults, so null itemName and attributeName produce
			// elements like <Strings Value="..."/>.
			if (itemName == null)
			{
				itemName = "Strings";
			}

			if (attributeName == null)
			{
				attributeName = "Value";
			}

			// A null collectionName writes the items bare, with no wrapping element.
			if (collectionName != null)
			{
				writer.WriteStartElement(collectionName);
			}

			// The loop bound is count itself, so items at positions index through count minus one
			// are written; index 0 with count 3 writes items 0, 1 and 2.
			for (int ii = index; ii < count; ii++)
			{
				writer.WriteStartElement(itemName);
				writer.WriteAttributeString(attributeName, this[ii]);
				writer.WriteEndElement();
			}

			if (collectionName != null)
			{
				writer.WriteEndElement();
			}
		}

		/// <summary>
		/// Returns false only when a collection name is given and the reader is not on that
		/// element. Without a collection name it reads exactly one matching item, stepping over
		/// other elements until it finds one.
		/// </summary>
		public virtual bool ReadItems(XmlReader reader, string collectionName, string itemName, string attributeName, bool clear)
		{
			ArgumentGuard.AssertNotNull(reader, "reader");

			if (itemName == null)
			{
				itemName = "Strings";
			}

			if (attributeName == null)
			{
				attributeName = "Value";
			}

			if (collectionName != null)
			{
				// Returning before Clear leaves the current contents untouched when the element is
				// not the expected one.
				if (reader.Name != collectionName)
				{
					return false;
				}

				reader.Read();
			}

			if (clear)
			{
				Clear();
			}

			while (!reader.EOF)
			{
				// MoveToContent skips whitespace, comments and processing instructions, so the
				// start-element test sees the next real node.
				reader.MoveToContent();

				if (reader.IsStartElement())
				{
					if (reader.Name == itemName)
					{
						string stringValue = reader.GetAttribute(attributeName);

						// An item element without the attribute is consumed but adds nothing.
						if (stringValue != null)
						{
							Add(stringValue);
						}

						// Read only steps past the start tag, so item elements are expected to be
						// empty; any child node inside one would be visited by the loop as a
						// further node.
						reader.Read();

						if (collectionName == null)
						{
							return true;
						}
					}
					else
					{
						reader.Read();
					}
				}
				else
				{
					// Any node that is not a start element, such as the wrapper's end tag, is
					// consumed and ends the loop.
					reader.Read();
					break;
				}
			}

			// After the loop the reader sits on the node that follows the one that ended it, and
			// that node is consumed too when it carries the collection name.
			if (collectionName != null)
			{
				if (reader.Name == collectionName)
				{
					reader.Read();
				}
			}

			return true;
		}
	}

	[Serializable]
	internal abstract class PropertyStore : RangeItemBase
	{
		/// <summary>
		/// Once MakeReadOnly sets this it is never cleared, so every later SetValue, ClearItems or
		/// subclass ReadXml throws.
		/// </summary>
		private bool _isReadOnly;
		private readonly string _name;
		/// <summary>
		/// Nesting depth of BeginUpdate calls; OnChanged stays silent while it is above zero.
		/// </summary>
		private int _suspendUpdates;
		/// <summary>
		/// Backing delegate shared by Changed2 and by the explicit RangeItemBase.Changed event.
		/// </summary>
		private RangeChangedHandler Changed;
		/// <summary>
		/// Keys compare without regard to case, so "base" and "Base" address the same entry.
		/// </summary>
		private readonly Hashtable _items = new Hashtable(new CaseInsensitiveHashCodeProvider(), new CaseInsensitiveComparer());

		protected PropertyStore(string name)
		{
			_name = name;
		}

		public event RangeChangedHandler Changed2
		{
			add { Changed += value; }

			remove { Changed -= value; }
		}

		/// <summary>
		/// Subscribers through the interface are routed to Changed2, so both event forms feed the
		/// same delegate list.
		/// </summary>
		event RangeChangedHandler RangeItemBase.Changed
		{
			add { Changed2 += value; }
			remove { Changed2 -= value; }
		}

		/// <summary>
		/// Notifies listeners that the collection has changed.
		/// </summary>
		private void OnChanged(LicenseChangedEventArgs args)
		{
			// While an update is pending, notices are dropped rather than queued, and EndUpdate
			// sends a single Refresh in their place.
			if (_suspendUpdates > 0)
			{
				return;
			}

			if (Changed != null)
			{
				Changed(this, args);
			}
		}

		/// <summary>
		/// Returns a dictionary containing the collection's items.
		/// </summary>
		public IDictionary Items
		{
			get { return _items; }
		}

		internal abstract bool WriteXml(XmlWriter writer, SigningKey signing);

		internal abstract bool ReadXml(XmlReader reader);

		/// <summary>
		/// Returns an item from the collection.
		/// </summary>
		protected virtual object GetValue(string name, params string[] inherit)
		{
			// Tries the requested name first, then each fallback name in order, and returns the
			// first non-null value. For example, GetValue("A", "B", "C") with only C set returns
			// C's value; with none set it returns null.
			object value = _items[name];

			if (value != null)
			{
				return value;
			}

			if (inherit != null)
			{
				for (int ii = 0; ii < inherit.Length; ii++)
				{
					value = _items[inherit[ii]];

					if (value != null)
					{
						return value;
					}
				}
			}

			return value;
		}

		/// <summary>
		/// Sets an item in the collection.
		/// </summary>
		protected void SetValue(string name, object value)
		{
			// The read-only check comes before any change, so a frozen store stays untouched.
			EnsureWritable();

			// A null value removes the key because a hashtable cannot tell a stored null from a
			// missing entry, so readers see null either way.
			if (value == null)
			{
				_items.Remove(name);
			}
			else
			{
				_items[name] = value;
			}
			
			// The notice uses the Add action whether the key was added, replaced or removed.
			OnChanged(new LicenseChangedEventArgs(null, this, name, CollectionChangeAction.Add));
		}

		/// <summary>
		/// Clears the collection.
		/// </summary>
		public void ClearItems()
		{
			// Unlike SetValue, clearing raises no change notice.
			EnsureWritable();
			_items.Clear();
		}

		/// <summary>
		/// Raises an error if the collection is read only.
		/// </summary>
		protected void EnsureWritable()
		{
			if (_isReadOnly)
			{
				// The message names the store with a suffix, so a store created with "Color"
				// reports the 'ColorStyles' collection.
				throw new InvalidOperationException(ResourceFormatter.Format("The '{0}' collection is read-only.", new object[] { _name + "Styles" }));
			}
		}

		/// <summary>
		/// Marks the collection as read only.
		/// </summary>
		public void MakeReadOnly()
		{
			_isReadOnly = true;
		}

        /// <summary>
        /// Returns true of the collection is non-empty.
        /// </summary>
        internal virtual bool HasItems()
        {
            // ColorScheme overrides this, so there entries that equal their derived defaults do
            // not count.
            return (Items.Count > 0);
        }

		/// <summary>
		/// Call to ignore all changes until EndUpdate is called.
		/// </summary>
		public void BeginUpdate()
		{
			Interlocked.Increment(ref _suspendUpdates);
		}

		/// <summary>
		/// Ends an update started with BeginUpdate and processes the changes once no update is pending.
		/// </summary>
		public void EndUpdate()
		{
			// The counter is decremented first and the result is checked afterwards, so an
			// EndUpdate with no matching BeginUpdate takes the counter to -1 and throws.
			int count = Interlocked.Decrement(ref _suspendUpdates);

			if (count < 0)
			{
				throw new InvalidOperationException(ResourceFormatter.Format("Unlock() operation failed.", new object[0]));
			}

			// send an update message to all listners.
			if (count == 0)
			{
				// Only the outermost EndUpdate, the one that brings the count back to zero, sends
				// a Refresh notice, with "NONE" as its name.
				OnChanged(new LicenseChangedEventArgs(null, this, "NONE", CollectionChangeAction.Refresh));
			}
		}
	}

	[Serializable]
	internal class FlagList : StringList
	{
		/// <summary>
		/// Default name for each position. A null assignment and ResetToDefaults restore from it,
		/// and LastNonDefaultIndex compares against it.
		/// </summary>
		private readonly string[] _defaultNames;

		/// <summary>
		/// Number of flag slots. At most 31, so every slot maps to a bit of a non-negative int.
		/// </summary>
		private int _maxFlags;

		/// <summary>
		/// Set around writes through the indexers, during reading and during resets, and cleared in
		/// finally blocks so an exception cannot leave it set.
		/// </summary>
		private bool _skipAssert;

		public FlagList()
			: this(-1, null)
		{
		}

		public FlagList(int maxFlags, string featurePrefix)
		{
			// -1 selects the largest allowed count, 31.
			if (maxFlags == -1)
			{
				maxFlags = 31;
			}

			if (maxFlags > 31)
			{
				throw new ArgumentOutOfRangeException("Flag overflow.");
			}

			_maxFlags = maxFlags;

			if (featurePrefix == null)
			{
				featurePrefix = "Flag";
			}

			// Each slot starts as the prefix plus its position, so the defaults give Flag0 through
			// Flag30.
			_defaultNames = new string[maxFlags];

			for (int ii = 0; ii < maxFlags; ii++)
			{
				_defaultNames[ii] = featurePrefix + ii;
			}

			// The list is filled at construction, so Count equals maxFlags and positions line up
			// with bit numbers.
			AddRange(_defaultNames);
		}

		public string this[Flag flag]
		{
			// Converts the flag bit to its list position before indexing.
			get { return base[GetIndex(flag)]; }
			set
			{
				_skipAssert = true;

				try
				{
					int index = GetIndex(flag);

					// Null restores that slot's default name instead of failing the base null
					// check.
					if (value == null)
					{
						value = _defaultNames[index];
					}

					base[index] = value;
				}
				finally
				{
					_skipAssert = false;
				}
			}
		}

		private int GetIndex(Flag flag)
		{
			int index = -1;

			// Counts the right shifts needed to empty the value, which gives the position of its
			// highest set bit. Flag 1 gives 0 and flag 8 gives 3; a combined value such as 12 also
			// gives 3, and zero gives -1.
			for (int ii = (int)flag; ii != 0; ii >>= 1)
			{
				index++;
			}

			if (index > _maxFlags)
			{
				throw new ArgumentOutOfRangeException("Flag exceeds maximum.");
			}

			return index;
		}

		/// <summary>
		/// Hidden from editors. Unlike the Flag-based indexer, a null here reaches the base indexer
		/// and throws.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new string this[int index]
		{
			get { return base[index]; }
			set
			{
				_skipAssert = true;

				try
				{
					base[index] = value;
				}
				finally
				{
					_skipAssert = false;
				}
			}
		}

		public int LastNonDefaultIndex()
		{
			// Scans down from the last slot and returns the first slot whose name differs from its
			// default; if only slots 2 and 5 were renamed, the result is 5. -1 means every slot
			// still has its default.
			for (int ii = _maxFlags - 1; ii >= 0; ii--)
			{
				if (this[ii] != _defaultNames[ii])
				{
					return ii;
				}
			}

			return -1;
		}

		public void ResetToDefaults()
		{
			_skipAssert = true;

			try
			{
				for (int ii = 0; ii < _defaultNames.Length; ii++)
				{
					this[ii] = _defaultNames[ii];
				}
			}
			finally
			{
				_skipAssert = false;
			}
		}

		public override void WriteItems(XmlWriter writer, string collectionName, string itemName, string attributeName, int index, int count)
		{
			// Unlike the base, a null writer throws even when there would be nothing to write.
			if (writer == null)
			{
				throw new ArgumentNullException("writer");
			}

			if (collectionName == null)
			{
				collectionName = "Styles";
			}

			if (itemName == null)
			{
				itemName = "Flag";
			}

			if (attributeName == null)
			{
				attributeName = "Name";
			}

			// check for empty collection.
			if (count == -1)
			{
				// Passing -1 for count writes only up to the last renamed slot and leaves out
				// trailing defaults; if slot 5 is the last renamed one, six items are written.
				count = LastNonDefaultIndex() + 1;
			}

			if (count == -1)
			{
				return;
			}

			// write starting element.
			writer.WriteStartElement(collectionName);

			// write items.
			for (int ii = index; ii < count; ii++)
			{
				// Default-named slots below that point are written as well, so item order keeps
				// matching bit positions when read back.
				string stringValue = this[ii];

				// A name containing ';' is refused because FormatFlags and ParseFlags use ';' as
				// their default separator, and such a name would split when parsed.
				if (stringValue.IndexOf(';') > -1)
				{
					throw new LicenseException("Feature name cannot contain a comma.");
				}

				writer.WriteStartElement(itemName);
				writer.WriteAttributeString(attributeName, this[ii]);
				writer.WriteEndElement();
			}

			// write ending element.
			writer.WriteEndElement();
		}

		/// <summary>
		/// Reads by position: the n-th item element fills slot n, so file order decides which bit
		/// each name belongs to. An item beyond the slot count fails in the base indexer.
		/// </summary>
		public override bool ReadItems(
			XmlReader reader,
			string collectionName,
			string itemName,
			string attributeName,
			bool clear)
		{
			if (reader == null)
			{
				throw new ArgumentNullException("reader");
			}

			if (collectionName == null)
			{
				collectionName = "Styles";
			}

			if (itemName == null)
			{
				itemName = "Flag";
			}

			if (attributeName == null)
			{
				attributeName = "Name";
			}

			// clear any existing values.
			if (clear)
			{
				// Clearing means restoring default names, not emptying the list, because the slot
				// count must stay fixed.
				ResetToDefaults();
			}

			// setup initial value.
			int index = 0;
			// skip over unknown elements.
			reader.MoveToContent();

			// handle empty collection.
			if (reader.IsEmptyElement)
			{
				// The wrapper's name is not checked against collectionName. An empty element such
				// as <Styles/> resets all names even when clear is false.
				ResetToDefaults();
				reader.Read();
				return true;
			}

			_skipAssert = true;

			try
			{
				// advance to first child.
				reader.Read();

				// loop until done.
				while (!reader.EOF)
				{
					// skip over unknown elements.
					reader.MoveToContent();

					// found an element.
					if (reader.IsStartElement())
					{
						// found target element.
						if (reader.Name == itemName)
						{
							// read element.
							string stringValue = reader.GetAttribute(attributeName);
							// A matching item without the name attribute stops the read with
							// false; slots already filled keep their new names, and the reader is
							// left inside the collection.
							if (stringValue == null)
							{
								return false;
							}

							// store value at the next position.
							base[index++] = stringValue;

							// advance to next element.
							reader.Skip();
						}
						// skip unrecognized elements.
						else
						{
							// Skip consumes the whole element, children included.
							reader.Skip();
						}
					}
					// exit loop.
					else
					{
						// The wrapper's end tag ends the loop and is consumed.
						reader.Read();
						break;
					}
				}
			}
			finally
			{
				_skipAssert = false;
			}

			return true;
		}

		public string FormatFlags(Flag flags)
		{
			return FormatFlags(flags, null);
		}

		public string FormatFlags(Flag flags, string list)
		{
			return FormatFlags(flags, list, null);
		}

		public string FormatFlags(Flag flags, string list, string delimiter)
		{
			if (list == null)
			{
				// Separator placed between names; ParseFlags uses the same default.
				list = ";";
			}

			StringBuilder buffer = new StringBuilder();
			int mask = (int)flags;

			// Walks the low _maxFlags bits from bit 0 upward and, for each set bit, appends list
			// before the name (except the first) and delimiter after it. With default names, flags
			// 5 gives "Flag0;Flag2", and delimiter "!" gives "Flag0!;Flag2!".
			for (int ii = 0; ii < _maxFlags; ii++)
			{
				if ((mask & 0x01) == 0x01)
				{
					if (buffer.Length > 0)
					{
						buffer.Append(list);
					}

					buffer.Append(this[ii]);
					buffer.Append(delimiter);
				}

				// Bits at or above _maxFlags are never examined.
				mask >>= 1;
			}

			return buffer.ToString();
		}

		public Flag ParseFlags(string values)
		{
			return ParseFlags(values, null);
		}

		public Flag ParseFlags(string values, string list)
		{
			Flag flags = default(Flag);

			// Null or empty input yields no flags.
			if (values == null || values.Length == 0)
			{
				return flags;
			}

			if (list == null)
			{
				list = ";";
			}

			// Empty pieces from doubled separators are dropped, and each remaining piece is
			// trimmed before lookup.
			string[] namedValues = values.Split(new string[] { list }, StringSplitOptions.RemoveEmptyEntries);

			foreach (string name in namedValues)
			{
				int index = IndexOf(name.Trim());

				// Unknown names are ignored. A known name sets the bit at the position IndexOf
				// reports, so "Flag0; Flag2" with default names gives 5.
				if (index != -1)
				{
					flags |= (Flag)(1 << index);
				}
			}

			return flags;
		}
	}

	[Serializable]
	internal sealed class ColorScheme : PropertyStore
	{
		public ColorScheme()
			: base("Color")
		{
		}

		public Color this[string name]
		{
			get
			{
				object color = GetValue(name);

				// An unset name reads as Color.Empty rather than null.
				if (color == null)
				{
					return System.Drawing.Color.Empty;
				}

				return (Color)color;
			}

			set
			{
				// Setting the base also re-derives the dependent colors. Entries that still equal
				// the values derived from the old base are cleared and refilled from the new base,
				// while colors changed by hand are kept.
				if (String.Compare(name, "Base", true) == 0)
				{
					ApplyBaseColor(value, false);
					SetValue(name, value);
				}
				else
				{
					// For any other name, Color.Empty removes the entry, so both the getter and
					// the refill logic in ApplyBaseColor treat it as unset.
					if (value == System.Drawing.Color.Empty)
					{
						SetValue(name, null);
					}
					else
					{
						SetValue(name, value);
					}
				}
			}
		}

		public Color this[string name, params string[] components]
		{
			get
			{
				// Tries name first, then each component name in order, and returns the first color
				// that is set.
				object color = GetValue(name, components);

				if (color == null)
				{
					return System.Drawing.Color.Empty;
				}

				return (Color)color;
			}
		}

		internal override bool WriteXml(XmlWriter writer, SigningKey signing)
		{
			// Colors are written as attributes of one Colors element, and only those that differ
			// from what the base color would produce. The base itself is written only when it
			// differs from the default base.
			if (!HasItems())
			{
				return true;
			}

			Color baseColor = this["Base"];

			// An unset base counts as the default base.
			if (baseColor == Color.Empty)
			{
				baseColor = ColorDefaults.DefaultBaseColor;
			}

			ColorScheme defaults = new ColorScheme();

			// A fresh scheme filled from the same base supplies the values to compare against.
			defaults.ApplyBaseColor(baseColor, true);

			writer.WriteStartElement("Colors");

			if (baseColor != ColorDefaults.DefaultBaseColor)
			{
				writer.WriteAttributeString("Base", ImageTools.ToDisplayString(baseColor));
			}

			foreach (DictionaryEntry entry in Items)
			{
				Color value = (Color)entry.Value;
				string name = entry.Key as string;

				// A stored non-empty Base equals the Base of the comparison scheme, so it is not
				// written a second time here.
				if (defaults[name] != value)
				{
					writer.WriteAttributeString(name, ImageTools.ToDisplayString(value));
				}
			}

			writer.WriteEndElement();
			return true;
		}

		/// <summary>
		/// Tells whether WriteXml has anything to write: a non-default base, or any entry that
		/// differs from the colors derived from that base. An empty store returns false.
		/// </summary>
		internal override bool HasItems()
		{
			// make sure the base color is not empty.
			Color baseColor = this["Base"];

			if (baseColor == Color.Empty)
			{
				baseColor = ColorDefaults.DefaultBaseColor;
			}

			// check for an overridden default base color.			
			if (baseColor != ColorDefaults.DefaultBaseColor)
			{
				return true;
			}

			// check for a different calculated color.
			ColorScheme defaults = new ColorScheme();

			defaults.ApplyBaseColor(baseColor, true);
			
			foreach (DictionaryEntry entry in Items)
			{
				Color value = (Color)entry.Value;
				string name = entry.Key as string;

				if (defaults[name] != value)
				{
					return true;
				}
			}

			return false;
		}

		internal override bool ReadXml(XmlReader reader)
		{
			ArgumentGuard.AssertNotNull(reader, "reader");
			EnsureWritable();
			// The store is cleared before the element name is checked, so a call on the wrong
			// element still leaves it empty and returns false.
			Items.Clear();

			if (reader.Name != "Colors")
			{
				return false;
			}

			// Every attribute becomes an entry keyed by its name, including Base. Entries go
			// straight into Items, so no change notice is raised, and derived colors missing from
			// the file stay unset.
			if (reader.MoveToFirstAttribute())
			{
				do
				{
					Items[reader.Name] = ImageTools.ParseColor(reader.Value);
				}
				while (reader.MoveToNextAttribute());
			}

			// Moves past the element; Colors is expected to carry only attributes.
			reader.Read();
			return true;
		}

		public void ApplyBaseColor(Color baseColor, bool allValues)
		{
			// With allValues true every derived color is overwritten. With false, entries still
			// equal to what the current base produced are cleared first, and then only empty
			// entries are filled.
			if (!allValues)
			{
				ColorScheme defaults = new ColorScheme();

				// The old derived values are computed from the current base before it is replaced.
				defaults.ApplyBaseColor(this["Base"], true);

				// The clearing pass is batched, so listeners get one Refresh instead of one notice
				// per cleared color.
				BeginUpdate();

				foreach (DictionaryEntry entry in defaults.Items)
				{
					// Base is skipped so that the clearing pass leaves it in place.
					if (String.Compare(entry.Key as string, "Base", true) != 0)
					{
						if (this[entry.Key as string] == (Color)entry.Value)
						{
							this[entry.Key as string] = Color.Empty;
						}
					}
				}

				EndUpdate();
			}

			SetValue("Base", baseColor);

			// Each derived color below follows the same pattern: it is overwritten when allValues
			// is set, and otherwise filled only if empty.
			if (allValues || this["ControlHighlight"] == Color.Empty)
			{
				this["ControlHighlight"] = ImageTools.Lighten(baseColor, 32);
			}

			if (allValues || this["ControlShadow"] == Color.Empty)
			{
				this["ControlShadow"] = ImageTools.Lighten(baseColor, 64);
			}

			if (allValues || this["LongColor0"] == Color.Empty)
			{
				this["LongColor0"] = ImageTools.Darken(baseColor, 32);
			}

			if (allValues || this["LongColor1"] == Color.Empty)
			{
				this["LongColor1"] = ImageTools.Darken(baseColor, 64);
			}

			if (allValues || this["LongColor2"] == Color.Empty)
			{
				this["LongColor2"] = ImageTools.Darken(baseColor, 160);
			}

			if (allValues || this["MenuTextColor"] == Color.Empty)
			{
				this["MenuTextColor"] = ControlPaint.Dark(baseColor, 0.05f);
			}

			if (allValues || this["MenuShadowColor"] == Color.Empty)
			{
				this["MenuShadowColor"] = ControlPaint.Dark(baseColor, 0.30f);
			}

			if (allValues || this["ControlSelectedHighlight"] == Color.Empty)
			{
				this["ControlSelectedHighlight"] = ImageTools.Lighten(baseColor, 192);
			}

			if (allValues || this["TextDefault"] == Color.Empty)
			{
				this["TextDefault"] = Color.White;
			}

			if (allValues || this["TextContrast"] == Color.Empty)
			{
				this["TextContrast"] = Color.Black;
			}

			if (allValues || this["ListBoxSelectionColor"] == Color.Empty)
			{
				this["ListBoxSelectionColor"] = baseColor;
			}

			if (allValues || this["ListBoxSelectionTextColor"] == Color.Empty)
			{
				this["ListBoxSelectionTextColor"] = Color.Black;
			}

			if (allValues || this["PanelGradientA"] == Color.Empty)
			{
				this["PanelGradientA"] = SystemColors.ControlLightLight;
			}

			if (allValues || this["PanelGradientB"] == Color.Empty)
			{
				this["PanelGradientB"] = SystemColors.Control;
			}

			if (allValues || this["ControlOuterPanel"] == Color.Empty)
			{
				this["ControlOuterPanel"] = Color.FromArgb(240, 240, 240);
			}

			if (allValues || this["ScrollBarButtonPressed"] == Color.Empty)
			{
				this["ScrollBarButtonPressed"] = baseColor;
			}

			if (allValues || this["ScrollBarButtonBorder"] == Color.Empty)
			{
				this["ScrollBarButtonBorder"] = Color.Black;
			}

			if (allValues || this["ScrollBarButtonBackground"] == Color.Empty)
			{
				// Reads the TextDefault assigned above, so this step must stay after it.
				this["ScrollBarButtonBackground"] = this["TextDefault"];
			}

			// VisitedLinkColor is derived only when LinkColor has been set, and this method never
			// sets LinkColor itself.
			if (this["LinkColor"] != Color.Empty)
			{
				if (allValues || this["VisitedLinkColor"] == Color.Empty)
				{
					this["VisitedLinkColor"] = ImageTools.Lighten(this["LinkColor"], 32);
				}
			}
		}
	}

	[Serializable]
	internal partial class TextItem : XmlPersistable
	{
		internal string Content;
		/// <summary>
		/// Default alignment. It is never written to XML, and ReadXmlContent restores it when the
		/// Align attribute is absent.
		/// </summary>
		internal ContentNegotiation AlignmentKind = ContentNegotiation.Untrusted;

		public TextItem()
		{
		}

		static internal readonly string[] KnownNames = new string[]
		{
			"en",
			"alt",
			"google",
			"aa",
			"ab",
			"af",
			"ak",
			"sq",
			"am",
			"ar",
			"an",
			"hy",
			"as",
			"av",
			"ae",
			"ay",
			"az",
			"bm",
			"ba"
		};

		public string Text
		{
			get { return Content; }
			set
			{
				// ValidateContext runs before the comparison, so assigning the same value is still
				// validated.
				ValidateContext();

				// A change notice is raised only when the text actually changes.
				if (Content != value)
				{
					Content = value;
					RaiseNamedChanged("Text");
				}
			}
		}

		public override string DisplayName
		{
			get { return ResourceFormatter.Format("Text", new object[0]); }
		}

		public override string Description
		{
			get { return "TextItem"; }
		}

		public ContentNegotiation Alignment
		{
			get { return AlignmentKind; }
			set
			{
				ValidateContext();

				if (AlignmentKind != value)
				{
					AlignmentKind = value;
					RaiseNamedChanged("Alignment");
				}
			}
		}

		protected override bool WriteXmlContent(XmlWriter writer, SigningKey signing)
		{
			if (AlignmentKind != ContentNegotiation.Untrusted)
			{
				// Alignment is stored as its integer value, and only when it differs from the
				// default.
				writer.WriteAttributeString("Align", ((int)AlignmentKind).ToString());
			}

			// Text is written as CDATA inside a Text child element; null text writes no child at
			// all.
			if (Content != null)
			{
				writer.WriteStartElement("Text");
				writer.WriteCData(Content);
				writer.WriteEndElement();
			}

			return true;
		}

		protected override bool ReadXmlContent(XmlReader reader)
		{
			// Reset first, so a missing Text child leaves the content null rather than keeping an
			// earlier value.
			Content = null;

			string alignment = reader.GetAttribute("Align");

			if (alignment != null)
			{
				// The attribute holds the integer written by WriteXmlContent.
				AlignmentKind = (ContentNegotiation)SystemHelper.ParseIntText(alignment);
			}
			else
			{
				AlignmentKind = ContentNegotiation.Untrusted;
			}

			if (reader.IsEmptyElement)
			{
				reader.Read();
				return true;
			}

			reader.Read();

			while (!reader.EOF)
			{
				if (reader.IsStartElement())
				{
					switch (reader.Name)
					{
						case "Text":
						{
							// Steps into the Text element, reads its character content, then steps
							// past the end tag.
							reader.Read();
							Content = reader.ReadString();
							reader.Read();
							continue;
						}

						case "Items":
						{
							// Nested items are handed to ReadChild, and a failure there fails the
							// whole read.
							if (ReadChild(reader))
							{
								continue;
							}

							return false;
						}

						default:
						{
							reader.Skip();
							break;
						}
					}
				}
				else
				{
					// The element's end tag ends the loop and is consumed.
					reader.Read();
					break;
				}
			}

			return true;
		}
	}

	[Serializable]
	internal sealed class ImageCollection : PropertyStore
	{
		/// <summary>
		/// Maps an external source path to its loaded bitmap, or to a plain object placeholder when
		/// loading failed, so a missing file is not retried on every lookup.
		/// </summary>
		private readonly Hashtable _externalImages = new Hashtable();

		public ImageCollection()
			: base("Image")
		{
		}

		/// <summary>
		/// Returns an item from the collection.
		/// </summary>
		public Bitmap this[string name]
		{
			get { return GetValue(name) as Bitmap; }
			set
			{
				// When the entry being replaced referred to an external source, that source's
				// cached image is dropped first.
				string source = GetTextValue(name);

				if (source != null)
				{
					_externalImages.Remove(source);
				}

				base.SetValue(name, value);
			}
		}

		/// <summary>
		/// Returns an item from the collection.
		/// </summary>
		public Bitmap this[string name, params string[] components]
		{
			get { return GetValue(name, components) as Bitmap; }
		}

		internal override bool WriteXml(XmlWriter writer, SigningKey signing)
		{
			ArgumentGuard.AssertNotNull(writer, "writer");

            if (!HasItems())
            {
                return true;
            }

			writer.WriteStartElement("Images");

			foreach (DictionaryEntry entry in Items)
			{
				// An entry is either a bitmap, written as base64 PNG data in CDATA, or a source
				// string, written as an attribute. Entries of any other type are skipped.
				Image image   = entry.Value as Image;
				string source = entry.Value as string;
				string name   = entry.Key as string;

				if (image != null || source != null)
				{
					writer.WriteStartElement("Image");
					writer.WriteAttributeString("Name", name);

					if (source != null)
					{
						writer.WriteAttributeString("Source", source);
					}
					else
					{
						// The capacity is only a starting size, since a MemoryStream grows as
						// needed.
						MemoryStream buffer = new MemoryStream(image.Width*image.Height);

						try
						{
							// write out binary data in PNG format.
							image.Save(buffer, ImageFormat.Png);
							buffer.Flush();

							// convert to base64.
							string encodedString = System.Convert.ToBase64String(buffer.ToArray());
							writer.WriteCData(encodedString);
						}
						finally
						{
							buffer.Close();
						}
					}

					writer.WriteEndElement();
				}
			}

			writer.WriteEndElement();
			return true;
		}

		internal override bool ReadXml(XmlReader reader)
		{
			ArgumentGuard.AssertNotNull(reader, "reader");
			EnsureWritable();
            Items.Clear();

			if (reader.Name != "Images")
			{
				return false;
			}

			if (reader.IsEmptyElement)
			{
				reader.Read();
				return true;
			}

			reader.Read();

			while (!reader.EOF)
			{
				reader.MoveToContent();

				if (reader.IsStartElement())
				{
					switch (reader.Name)
					{
						case "Image":
						{
							// read name attribute.
							string name = reader.GetAttribute("Name");
							if (name == null)
							{
								return false;
							}

							// Names are trimmed, and Items.Add throws if the same name, compared
							// without case, appears twice.
							name = name.Trim();

							// read source attribute.
							string source = reader.GetAttribute("Source");
							// A Source attribute stores the path string unresolved, and the image
							// is loaded on first access through ResolveImage.
							if (source != null)
							{
								Items.Add(name, source);
								reader.Read();
								break;
							}

							// An element with neither a source nor content fails the read.
							if (reader.IsEmptyElement)
							{
								return false;
							}

							reader.Read();

							// read attributes.
							byte[]       data   = Convert.FromBase64String(reader.ReadString());
							MemoryStream buffer = new MemoryStream(data);

							try
							{
								using (Image loaded = Image.FromStream(buffer))
								{
									Image image = new Bitmap(loaded);
									Items.Add(name, image);
								}
							}
							finally
							{
								buffer.Close();
							}

							reader.Read();
							break;
						}

						default:
						{
							reader.Skip();
							break;
						}
					}
				}
				else
				{
					reader.Read();
					break;
				}
			}

			return true;
		}

		/// <summary>
		/// Stores a source path instead of a bitmap, to be resolved lazily; null removes the entry.
		/// </summary>
		public void SetValue(string name, string source)
		{
			base.SetValue(name, source);
		}

		protected override object GetValue(string name, params string[] inherit)
		{
			// Uses the same fallback order as the base, but each candidate passes through
			// ResolveImage, so a fallback is used when an earlier entry's source cannot be loaded.
			object value = ResolveImage(Items[name]);

			if (value != null)
			{
				return value;
			}

			if (inherit != null && inherit.Length > 0)
			{
				for (int ii = 0; ii < inherit.Length; ii++)
				{
					value = ResolveImage(Items[inherit[ii]]);

					if (value != null)
					{
						return value;
					}
				}
			}

			return null;
		}

		private object ResolveImage(object value)
		{
			// Values that are not strings pass straight through and are returned only if they are
			// bitmaps.
			string source = value as string;
			
			if (source != null)
			{
				// Hashtable stores null references as KeyNotFound; must use special flag to indicate 
				// failure to resolve a reference to an external image file.
				value = _externalImages[source];
				
				if (value == null)
				{
					value = SystemHelper.LoadImage(source, null);

					// do not cache images stored in the data storage directory.
					if (!source.StartsWith("Storage\\"))
					{						
						if (value == null)
						{
							_externalImages[source] = new object();
						}
						else
						{
							_externalImages[source] = value;
						}
					}
				}
			}

			// The failure placeholder is not a Bitmap, so this cast turns it into null.
			return value as Bitmap;
		}

		public string GetTextValue(string name, params string[] inherit)
		{
			// The first set entry decides the result: a bitmap found there yields null without
			// trying later fallbacks.
			object value = Items[name];
			
			if (value != null)
			{
				return value as string;
			}
			
			if (inherit != null && inherit.Length > 0)
			{
				for (int ii = 0; ii < inherit.Length; ii++)
				{
					value = Items[inherit[ii]];
					
					if (value != null)
					{
						return value as string;
					}
				}
			}
			
			return null;
		}
	}

	internal class CommandItem : XmlPersistable
	{
		internal string Label2;
		internal bool Locked;

		public CommandItem()
		{
		}

		public override string DisplayName
		{
			get { return ResourceFormatter.Format("Command", new object[0]); }
		}

		public string Label
		{
			get { return Label2; }
			set
			{
				ValidateContext();

				// An unchanged value returns early, so no change notice is raised.
				if (Label2 == value)
				{
					return;
				}

				Label2 = value;
				RaiseNamedChanged("Label");
			}
		}

		public override string Description
		{
			get { return "CommandItem"; }
		}

		public bool IsLocked
		{
			get { return Locked; }
			set
			{
				ValidateContext();

				if (Locked == value)
				{
					return;
				}

				Locked = value;
				RaiseNamedChanged("Locked");
			}
		}

		public override ConnectionState Evaluate(EvaluationContext context)
		{
			// A locked command reports nothing and returns the default state; otherwise it reports
			// its label, or a generic name when it has none.
			if (Locked)
			{
				return default(ConnectionState);
			}

			return context.Report("{0}", this, new object[] { Label2 ?? ResourceFormatter.Format("Unnamed command", new object[0]) });
		}

		public override ConnectionState EvaluateWithContext(EvaluationContext context)
		{
			if (Locked)
			{
				return default(ConnectionState);
			}

			return context.Report("{0}", this, new object[] { Label2 ?? ResourceFormatter.Format("Unnamed command", new object[0]) });
		}

		protected override bool WriteXmlContent(XmlWriter writer, SigningKey signing)
		{
			if (Label2 != null)
			{
				writer.WriteAttributeString("Label", Label2);
			}

			// Locked is written only when true, and reading treats any value other than the exact
			// string "true" as unlocked.
			if (Locked)
			{
				writer.WriteAttributeString("Locked", "true");
			}

			return true;
		}

		protected override bool ReadXmlContent(XmlReader reader)
		{
			// Attributes are read before ReadChildren moves the reader away from the element.
			Label2 = reader.GetAttribute("Label");
			Locked = reader.GetAttribute("Locked") == "true";
			return ReadChildren(reader);
		}
	}

	[Serializable]
	internal sealed class StringMap : PropertyStore
	{
		public StringMap()
			: base("Text")
		{
		}

		public string this[string name]
		{
			get { return GetValue(name) as string; }
			// A null value removes the entry.
			set { SetValue(name, value); }
		}

		public string this[string name, params string[] components]
		{
			get { return GetValue(name, components) as string; }
		}

		internal override bool WriteXml(XmlWriter writer, SigningKey signing)
		{
			ArgumentGuard.AssertNotNull(writer, "writer");

            if (!HasItems())
            {
                return true;
            }

			// Entries are written as Text elements nested inside a Text wrapper, which is the
			// layout ReadXml expects.
			writer.WriteStartElement("Text");

			foreach (DictionaryEntry entry in Items)
			{
				if (entry.Value != null)
				{
					writer.WriteStartElement("Text");
					writer.WriteAttributeString("Name", entry.Key as string);
					writer.WriteAttributeString("Value", entry.Value as string);
					writer.WriteEndElement();
				}
			}

			writer.WriteEndElement();
			return true;
		}

		internal override bool ReadXml(XmlReader reader)
		{
			ArgumentGuard.AssertNotNull(reader, "reader");
			EnsureWritable();
			// The store is cleared before the element name is checked, so a wrong element still
			// leaves it empty.
			Items.Clear();

			if (reader.Name != "Text")
			{
				return false;
			}

			if (reader.IsEmptyElement)
			{
				reader.Read();
				return true;
			}

			reader.Read();

			while (!reader.EOF)
			{
				reader.MoveToContent();
				
				if (reader.IsStartElement())
				{
					switch (reader.Name)
					{
						case "Text":
						{
							string name  = reader.GetAttribute("Name");
							string value = reader.GetAttribute("Value");

							// An entry missing either attribute fails the whole read and leaves
							// the earlier entries in place.
							if (name == null || value == null)
							{
								return false;
							}

							// Indexer assignment, unlike Add, lets a later duplicate name
							// overwrite an earlier one, and it raises no change notice.
							Items[name] = value;
							reader.Read();
							break;
						}

						default:
						{
							reader.Skip();
							break;
						}
					}
					
				}
				else
				{
					reader.Read();
					break;
				}
			}

			return true;
		}
	}
}
