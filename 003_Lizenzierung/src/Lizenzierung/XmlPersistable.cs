/*
 * Base class for items that persist themselves as one XML element and raise change events.
 * ReadXmlElement checks the element name and type attribute, restores the key and hands off to
 * ReadXmlContent, while ReadChildren dispatches nested elements of the same name. Binary
 * serialization and cloning both reuse this XML round trip. Setters validate the parent context
 * before raising Changed with the property name.
 */
using System;
using System.Collections.Generic;
using System.Text;
using System.Xml;
using System.Runtime.Serialization;
using System.Runtime.InteropServices;
using System.ComponentModel;
using System.IO;
using System.Diagnostics;
using System.Security;
using System.Security.Permissions;
using System.Globalization;

namespace Lizenzierung
{
	[Serializable]
	[ComVisible(true)]
	internal abstract partial class XmlPersistable : ICloneable, IComparable, IDisposable, ISerializable, RangeItemBase
	{	 
		/// <summary>
		/// Not serialized, so a deserialized instance has no parent until Context is set.
		/// </summary>
		[NonSerialized]
		internal LicenseInfo2 ParentContext;
		internal string TypeNameOverride;
		internal RangeChangedHandler ChangedHandlers;
		internal bool Loaded;
		internal string Label;
		internal ItemCollection Items;
		internal RangeChangedHandler ExtraChangedHandlers;
		internal ItemCollection CollectionStore;
		internal bool Dirty;
		internal static IObjectResolver DefaultResolver;
		internal readonly string InstanceId=Guid.NewGuid().ToString();
		/// <summary>
		/// Each instance gets a new GUID key; ReadXmlElement replaces it with the stored key
		/// attribute when one is present.
		/// </summary>
		internal string KeyValue=Guid.NewGuid().ToString(global::T.U(408));
		protected XmlPersistable(){}
		/// <summary>
		/// Parses the XML string stored by GetObjectData as an element fragment, with DTDs
		/// prohibited and no resolver, and then reads it like any other element. The instance id is
		/// always new and never restored.
		/// </summary>
		private XmlPersistable(SerializationInfo info,StreamingContext context)
		{ 
			InstanceId=Guid.NewGuid().ToString();
			KeyValue=Guid.NewGuid().ToString(global::T.U(408));
			XmlTextReader reader=new XmlTextReader(info.GetString(global::T.U(598)),XmlNodeType.Element,null);
			reader.DtdProcessing=DtdProcessing.Prohibit;
			reader.XmlResolver=null;
			ReadXmlElement(reader);}
		event RangeChangedHandler RangeItemBase.Changed{add{lock(this){ChangedHandlers+=value;}}
		remove{lock(this){ChangedHandlers-=value;}}}
		protected void RaiseNamedChanged(string name){if(ChangedHandlers!=null){LicenseChangedEventArgs args=new
LicenseChangedEventArgs(name,this);ChangedHandlers(this,args);}}
		protected void RaiseChanged(LicenseChangedEventArgs args){if(ChangedHandlers!=null){ChangedHandlers(this,args);}}
		public void Dispose(){Dispose(true);GC.SuppressFinalize(this);}
		internal void DisposeInternal(bool disposing){Dispose(disposing);}
		~XmlPersistable(){Dispose(false);}
		public bool Alignment{get{return
Loaded;}}
		public string Key
		{get{return KeyValue;}
		// Validates the parent context first, ignores assignment of the current value, rejects
		// null, and only then raises a change named after the property.
		set{ValidateContext();if(KeyValue!=value){if(value==null)throw new ArgumentNullException(ResourceFormatter.Format(global::T.U(649),global::T.U(1384)));KeyValue=value;RaiseNamedChanged(global::T.U(1384));}}}
		public string Caption
		{get;}
		public LicenseInfo2 Context
		{get{return ParentContext;}
		// Unlike Key, raises the change even when the same context is assigned again, and does so
		// before AttachContext runs.
		set{ValidateContext();ParentContext=value;RaiseNamedChanged(global::T.U(436));AttachContext(value);}}
		public virtual string TypeName
		{get{if(TypeNameOverride!=null)return TypeNameOverride;return
GetType().AssemblyQualifiedName;}}
		private void OnChildChanged(object sender,LicenseChangedEventArgs args){RaiseChanged(args);}
		public ItemCollection Collection{get{return
CollectionStore;}}
		public bool HasItems
		{get{return Items!=null && Items.Count>0;}}
		public virtual string Description
		{get{return null;}}
		public abstract string DisplayName
		{get;}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public bool IsDirty
		{get{return Dirty;}}
		[Browsable(false)]
		public virtual string Tag
		{get{return null;}}
		[Browsable(false)]
		public virtual IList<string> Categories
		{get{return null;}}
		[DebuggerHidden, DebuggerStepThrough]
		public virtual ConnectionState Evaluate(EvaluationContext context)
		{ArgumentGuard.NotNull(context,global::T.U(401));return OnEvaluate(context);}
		public virtual ConnectionState EvaluateWithContext(EvaluationContext context)
		{ArgumentGuard.NotNull(context,global::T.U(401));return OnEvaluateWithContext(context);}
		public virtual ValidationOutcome Execute(EvaluationContext context)
		{return OnExecute(context);}
		/// <summary>
		/// Returns false without reading if the element has another name. A missing type attribute,
		/// or one that differs from GetTypeKey() even only in case, throws LicenseException. The
		/// result is false whenever ReadXmlContent returns false.
		/// </summary>
		internal bool ReadXmlElement(XmlReader reader) 
		{ArgumentGuard.NotNull(reader,global::T.U(471));reader.MoveToContent();if(reader.Name!=global::T.U(598))return
 false;var typeKey=reader.GetAttribute(global::T.U(513));if(typeKey==null)throw new LicenseException(global::T.U(472),global::T.U(513),global::T.U(598));if(string.Compare(typeKey,GetTypeKey(),false,CultureInfo.InvariantCulture)!=0)throw
 new LicenseException(global::T.U(1342),typeKey,global::T.U(513));KeyValue=reader.GetAttribute(global::T.U(424));if(KeyValue==null)KeyValue=Guid.NewGuid().ToString(global::T.U(408));if(!ReadXmlContent(reader))return
 false;return true;}
		/// <summary>
		/// An empty element is consumed and counts as success. Otherwise matching start elements go
		/// to ReadChild, and a false result stops reading at once. Other start elements are only
		/// stepped into. The first node that is not a start element is read past and ends the loop.
		/// </summary>
		protected bool ReadChildren(XmlReader reader)
		{if(reader.IsEmptyElement){reader.Read();return
 true;}reader.Read();reader.MoveToContent();while(!reader.EOF){if(reader.IsStartElement())
 {if(reader.Name==global::T.U(598)){if(!ReadChild(reader))return
 false;}else reader.Read();}else{reader.Read();break;}}return true;}
		protected void ValidateContext()
		{if(ParentContext!=null)ParentContext.Validate();}
		public static IObjectResolver Resolver
		{get{return
DefaultResolver;}set{DefaultResolver=value;}}
		protected object GetValueWithMode(string name,ValidationResult mode){return
GetValue(name,null,mode);}
		protected object GetDefaultValue(string name){return
GetValue(name,null,ValidationResult.Default);}
		protected void SetValue(string name,object value){SetValue(name,value,ValidationResult.Default);}
		void RangeItemBase.MakeReadOnly(){MakeReadOnly();}
		public override string ToString(){return DisplayName;}
		/// <summary>
		/// Returning 1 sorts null before this item; any non-XmlPersistable throws
		/// InvalidCastException.
		/// </summary>
		int IComparable.CompareTo(object obj)
		{if(obj==null)return 1;if(!(obj is XmlPersistable))throw new InvalidCastException();return CompareTo(obj as XmlPersistable);}
		object ICloneable.Clone(){XmlPersistable copy=CreateDeepCopy();return copy;}
		/// <summary>
		/// Example: if the walks number the original's items 0 to 2, each copy item with the same
		/// index is mapped to that original, and each copy then receives this copy-to-original map
		/// in FixupReferences. Both walks must yield the same count and order, or the index lookup
		/// throws.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		protected virtual XmlPersistable CreateDeepCopy()
		{XmlPersistable copy=Activator.CreateInstance(GetType())as XmlPersistable;StringBuilder buffer=new
StringBuilder();using(StringWriter stringWriter=new StringWriter(buffer))
{XmlTextWriter xmlWriter=new XmlTextWriter(stringWriter);WriteXml(xmlWriter,SigningKey.None);xmlWriter.Close();}{XmlTextReader
xmlReader=new XmlTextReader(buffer.ToString(),XmlNodeType.Element,null);copy.ReadXmlElement(xmlReader);xmlReader.Close();CopyTo(copy);var
originals=new Dictionary<int,XmlPersistable>();{int index=0;CollectItems(originals,this,ref index);var copies=new Dictionary<int,XmlPersistable>();index=0;CollectItems(copies,copy,ref
index);var mapping=new Dictionary<XmlPersistable,XmlPersistable>();foreach(var original in
originals)mapping[copies[original.Key]]=original.Value;foreach(var pair in
mapping)pair.Key.FixupReferences(mapping);return copy;}}}
		protected virtual void FixupReferences(IDictionary<XmlPersistable,XmlPersistable> mapping){}
		/// <summary>
		/// Writes unsigned XML under the same name the serialization constructor reads, so the pair
		/// round-trips an item through one string entry.
		/// </summary>
		[SecurityCritical]
		[SecurityPermission(SecurityAction.LinkDemand,Flags=SecurityPermissionFlag.SerializationFormatter)]
		void ISerializable.GetObjectData(SerializationInfo info,StreamingContext
context)
		{using(StringWriter stringWriter=new
StringWriter()){XmlTextWriter xmlWriter=new
XmlTextWriter(stringWriter);WriteXml(xmlWriter,SigningKey.None);info.AddValue(global::T.U(598),stringWriter.ToString());}}
		/// <summary>
		/// Resolver that answers every name with null.
		/// </summary>
		private class NullObjectResolver : IObjectResolver{public NullObjectResolver(){}public XmlPersistable Resolve(string
name){return
null;}}public interface IObjectResolver{XmlPersistable Resolve(string name);}}
}
