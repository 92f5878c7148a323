/*
 * Holds the change-event arguments used across the licence object tree and two XML-persisted
 * licence items. LicenseEntry keeps a list of remote host names plus a timeout and a
 * keep-connection flag. It calls T(context) either before or after the base evaluation, depending
 * on that flag. LicenseCodeGenerator keeps a language name, two snippets of source and a list of
 * validations. CreateProvider turns the snippets into static methods of a CodeDOM class and picks
 * the C# or VB provider. Its XML reader and writer round-trip the same fields. Setters call
 * ValidateContext first and raise a named change only when the value actually differs.
 */
#pragma warning disable 1591

namespace Lizenzierung
{
    using System;
    using System.CodeDom;
    using System.CodeDom.Compiler;
    using System.Collections;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.IO;
    using System.Xml;
    using System.Xml.Serialization;
    using System.Reflection;
    using Microsoft.Win32;
    using System.Resources;

    /// <summary>
    /// Event args containing information about the change in state of an item.
    /// </summary>
    internal class LicenseChangedEventArgs :
						   EventArgs
    {
        /// <summary>
        /// Filled only by the constructors and setters. With the two-argument constructor,
        /// ItemValue stays null and ActionValue stays 0, which is none of CollectionChangeAction's
        /// named values. That marks a property change rather than a collection change.
        /// </summary>
        internal string NameValue;
        internal object ElementValue;
        internal object ItemValue;
        internal CollectionChangeAction ActionValue;

        /// <summary>
        /// A stack of functions needed to undo this event.
        /// </summary>
        internal Stack PendingStack = new Stack();

        /// <summary>
        /// Default constructor.
        /// </summary>
        public LicenseChangedEventArgs(string name, object element)
        {
            NameValue = name;
            ElementValue = element;
        }

        /// <summary>
        /// Constructor used when the action is on an item in a collection.
        /// </summary>
        public LicenseChangedEventArgs(string name, object element, object item, CollectionChangeAction action)
        {
            NameValue = name;
            ElementValue = element;
            ItemValue = item;
            ActionValue = action;
        }

        /// <summary>
        /// The name of the property that changed.
        /// </summary>
        public string Name
        {
            get
            {
                return NameValue;
            }
            set
            {
                NameValue = value;
            }
        }

        /// <summary>
        /// The element on which the item changed.
        /// </summary>
        public object Element
        {
            get
            {
                return ElementValue;
            }
            set
            {
                ElementValue = value;
            }
        }

        /// <summary>
        /// If this is a collection event, the item that was acted upon, otherwise, null.
        /// </summary>
        public object Item
        {
            get
            {
                return ItemValue;
            }
            set
            {
                ItemValue = value;
            }
        }

        /// <summary>
        /// If this is a collection event, the action that was taken.
        /// </summary>
        public CollectionChangeAction Action
        {
            get
            {
                return ActionValue;
            }
            set
            {
                ActionValue = value;
            }
        }

        /// <summary>
        /// A stack of functions needed to undo this event.
        /// </summary>
        public Stack UndoStack
        {
            get
            {
                // Returns the same live stack on every call and has no setter, so anything pushed
                // onto it stays with this event object.
                return PendingStack;
            }
        }
    }

    /// <summary>
    ///   Describes a license loader entry and the remote hosts it uses.</summary>
    internal partial class LicenseEntry :
					   XmlPersistable
    {
        /// <summary>Initializes a new instance of the
        /// <see cref="LicenseEntry" /> class.</summary>

        public LicenseEntry()
        {
            // -1 is the timeout when none is set, the same value the XML reader uses when the
            // timeout attribute is missing.
            PriorityValue = -1;
            Handlers = new StringList();
            // The host list is a separate object, so its edits reach this entry's listeners only
            // through this subscription, forwarded under the name "Hosts".
            Handlers.Changed += new RangeChangedHandler(OnHostsChanged);
        }

		#region -W .......................... Property : Collection (string)

		public override string DisplayName
		{
			get
			{
				// With no arguments, ResourceFormatter.Format returns the text unchanged.
				return ResourceFormatter.Format("Liste der von diesem Loader zu verarbeitenden Remotehosts");
			}
		}
		#endregion

        #region -i .................................. Field : (private readonly) Handlers
        internal readonly StringList Handlers;
        #endregion
        
        #region -a .............................................. Property : Alignment
        /// <summary>
        /// List of hosts that this loader will use.
        /// </summary>
        public StringList Alignment
        {
            get
            {
                return Handlers;
            }
        }
        #endregion

		#region -W .................... Property : HasItems (string)

		public override string Description
		{
			get
			{
				return "xz";
			}
		}
		#endregion

        #region -i .................................................. Field : (private) PriorityValue
        // The timeout on individual items.
        internal int PriorityValue;
        #endregion

        #region -a ................................................ Property : Priority (int)
        /// <summary>
        ///   Defines a timeout interval, in milliseconds,
        ///   for license content retrieval.</summary>
        public int Priority
        {
            get
            {
                return PriorityValue;
            }
            set
            {
                // ValidateContext runs before the equality check, so it is applied even when the
                // value does not change.
                ValidateContext();
                if(PriorityValue == value) return;
                PriorityValue = value;
                // Listeners see this change under the name "Timeout", the same name as the XML
                // attribute, not as Priority.
                RaiseNamedChanged("Timeout");
            }
        }
        #endregion

        #region -i ............................................ Field : (private) IsDefaultValue
        internal bool IsDefaultValue;
        #endregion

        #region -a ............................................ Property : IsDefault (bool)
        /// <summary>
        ///   States whether to keep the connection open or not, e.g.
        ///   whether the connection is rather persistent or not.</summary>
        public bool IsDefault
        {
            get
            {
                return IsDefaultValue;
            }
            set
            {
                ValidateContext();
                if(IsDefaultValue == value) return;
                IsDefaultValue = value;
                // Reported as "KeepConnection", matching the keep-connection attribute rather than
                // the property name.
                RaiseNamedChanged("KeepConnection");
            }
        }
        #endregion

        #region T ................................. Method : (private) OnHostsChanged
        private void OnHostsChanged(object sender, LicenseChangedEventArgs e)
        {
            ForwardChange(sender, "Hosts", e);
        }
        #endregion

        #region -V ............................................... Method : (protected) ReadElement
        protected override bool ReadXmlContent(XmlReader reader)
        {
            // The list and both fields are reset first, so reading into a used entry does not
            // merge with old values. A missing timeout gives -1. Keep-connection is true only for
            // the exact text "true".
            Handlers.Clear();
            string timeout = reader.GetAttribute("timeout");
            PriorityValue = timeout == null ? -1 : SystemHelper.ParseIntText(timeout);
            IsDefaultValue = reader.GetAttribute("keep-connection") == "true";

            // An empty element has no children: read past it and report success.
            if(reader.IsEmptyElement)
            {
                reader.Read();
                return true;
            }

            reader.Read();
            while(!reader.EOF)
            {
                if(reader.IsStartElement())
                {
                    switch(reader.Name)
                    {
                    // The hosts and license children are consumed by their own readers, so the
                    // loop continues without an extra Read. A failing ReadChild aborts the whole
                    // read with false.
                    case "hosts":
                        Handlers.ReadItems(reader, "hosts", "host", "name", false);
                        continue;
                    case "license":
                        if(!ReadChild(reader)) return false;
                        continue;
                    }
                    reader.Read();
                }
                else
                {
                    // A non-start node here is the entry's closing tag: read past it and stop.
                    reader.Read();
                    break;
                }
            }
            return true;
        }
        #endregion

        #region -V .............................................. Method : (protected) W
        protected internal override void MakeReadOnly()
        {
            base.MakeReadOnly();
            // The host list is locked as well, because base.MakeReadOnly does not reach this
            // separate object.
            Handlers.MakeReadOnly();
        }
        #endregion

        #region -U ..................................... Method : (public) Evaluate
        public override ConnectionState Evaluate(EvaluationContext context)
        {
            // With IsDefault true, T(context) runs here, before the base evaluation and whatever
            // its outcome. EvaluateWithContext then skips it.
            if(IsDefaultValue) T(context);
            return base.Evaluate(context);
        }
        #endregion

        #region -U ................................... Method : (public) EvaluateWithContext
        public override ConnectionState EvaluateWithContext(EvaluationContext context)
        {
            ConnectionState state = base.EvaluateWithContext(context);
            // With IsDefault false, T(context) runs only after the base returned Completed. For
            // example, a base result of anything else is returned unchanged without calling T.
            if(state != ConnectionState.Completed) return state;
            if(IsDefaultValue == false) T(context);
            return ConnectionState.Completed;
        }
        #endregion
    }

	#region -=s ................................................... Class: LicenseCodeGenerator


    [Serializable]
    internal sealed partial class LicenseCodeGenerator :
							  LicenseBase
    {
        #region -i ................... Field : (private) LoadedType (Type)
        /// <summary>
        /// LoadedType and AssemblyImage are derived from the snippets. The TypeName and
        /// ValidateCode setters clear both, so they are rebuilt for the new code.
        /// </summary>
        internal Type LoadedType;
        #endregion

        #region -i ........................... Field : (private) AssemblyImage (string)
        /// <summary>
        /// Base64 image of the assembly file, stored in and read from the client-checksum element.
        /// </summary>
        internal string AssemblyImage;
        #endregion

        #region -i ................. Field : (private) FactoryMethod
        internal MethodInfo FactoryMethod;
        #endregion

        #region -i ................. Field : (private) CheckMethod
        internal MethodInfo CheckMethod;
        #endregion

        #region -i .................................... Field : (private) LanguageValue
        /// <summary>
        /// Null or one of the six names accepted by Language, in any casing.
        /// </summary>
        internal string LanguageValue;
        #endregion

        #region -i ......................................... Field : (private) TypeNameValue
        /// <summary>
        /// Source statements that CreateProvider places verbatim as the body of the generated
        /// method "es". ValidateCodeValue does the same for "gs".
        /// </summary>
        internal string TypeNameValue;
        #endregion
        #region -i ......................................... Field : (private) ValidateCodeValue
        // Der die Gültigkeit überprüfende Code des Validierungssystems
        // The code of the validation system
        internal string ValidateCodeValue;
        #endregion

        #region -i .................................... Field : (private) IncludeAssemblyValue
        /// <summary>
        /// Written as the trust-level attribute. When true, the writer also emits the assembly
        /// image.
        /// </summary>
        internal bool IncludeAssemblyValue;
        #endregion

        #region -i .............................. Field : (private) AssemblyList

        internal MessageList AssemblyList;
        #endregion

        #region .... Service-logic

        /// <summary>
        /// Default constructor
        /// </summary>
        public LicenseCodeGenerator()
        {
            AssemblyList = new MessageList();
            // Edits of the validation list are forwarded under the name "Validations".
            AssemblyList.Changed += new RangeChangedHandler(OnAssembliesChanged);
        }

        #endregion

        private void OnAssembliesChanged(object sender, LicenseChangedEventArgs e)
        {
            ForwardChange(sender, "Validations", e);
        }

        #region -a ................................................. Property : Language
        /// <summary>
        ///   Specifies the language of the validation code.</summary>
        public string Language
        {
            get
            {
                return LanguageValue;
            }
            set
            {
                ValidateContext();
                // This comparison is case-sensitive while the switch upper-cases, so "csharp" is
                // accepted and stored as given. Null is accepted too, and CreateProvider then uses
                // C#. The change is reported as "Append", the XML attribute name.
                if(LanguageValue == value)
                {
                    return;
                }
                if(value != null)
                {
                    switch(value.ToUpper())
                    {
                    case "CSHARP":
                    case "CSHARP_EXTERNAL":
                    case "CSHARP_INLINE":
                    case "VISUALBASIC":
                    case "VISUALBASIC_EXTERNAL":
                    case "VISUALBASIC_INLINE":
                        break;
                    default:
                        throw new LicenseException("Validierungstyp wird nicht unterstützt!");
                    }
                }
                LanguageValue = value;
                RaiseNamedChanged("Append");
            }
        }
        #endregion

        #region -a ........................................ Property : TypeName
        public string TypeName
        {
            get
            {
                return TypeNameValue;
            }
            set
            {
                ValidateContext();
                if(TypeNameValue != value)
                {
                    // Only text starting with "var" is checked: it needs a comma and a dot
                    // somewhere before that comma.
                    ValidateMethodReference(value);
                    TypeNameValue = value;
                    RaiseNamedChanged("ExtendedStructure");

                    AssemblyImage = null;
                    LoadedType = null;
                }
            }
        }
        #endregion

        #region -T .................................................. Method : (private) ValidateMethodReference
        private void ValidateMethodReference(string methodRef)
        {
            // For example, "varA.B,C" passes: the comma is at 6 and LastIndexOf('.', 6) finds 4.
            // "var x, y" throws because there is no dot before the comma.
            if(methodRef != null && methodRef.StartsWith("var"))
            {
                int comma = methodRef.IndexOf(',');
                if(comma == -1) throw new LicenseException("Fehlerhafte Referenz; Methode kann nicht instantiiert werden.");
                int dot = methodRef.LastIndexOf('.', comma);
                if(dot == -1) throw new LicenseException("Fehlerhafte Referenz; Methode kann nicht instantiiert werden.");
            }
        }
        #endregion

        #region -a .......................................... Property : ValidateCode
        public string ValidateCode
        {
            get
            {
                return ValidateCodeValue;
            }
            set
            {
                ValidateContext();
                if(ValidateCodeValue != value)
                {
                    ValidateMethodReference(value);
                    ValidateCodeValue = value;
                    // Same rule and cache reset as TypeName, reported under "Structure".
                    RaiseNamedChanged("Structure");

                    AssemblyImage = null;
                    LoadedType = null;
                }
            }
        }
        #endregion

        #region -a .............................. Property : IncludeAssembly
        public bool IncludeAssembly
        {
            get
            {
                return IncludeAssemblyValue;
            }
            set
            {
                ValidateContext();
                if(IncludeAssemblyValue != value)
                {
                    IncludeAssemblyValue = value;
                    RaiseNamedChanged("TrustLevel");
                }
            }
        }
        #endregion

        #region -a ......................................... Property : Assemblies
        public MessageList Assemblies
        {
            get
            {
                return AssemblyList;
            }
        }
        #endregion

		#region -W .......................... Property : Collection (string)
		public override string DisplayName
		{
			get
			{
				return ResourceFormatter.Format("Definiert ein Validierungssystem für das Hostcontent-Objekt");
			}
		}
		#endregion

		#region -W .................... Property : HasItems (string)

		public override string Description
		{
			get
			{
				return "Z=,({";
			}
		}
		#endregion

		#region -T ............................................. Method : (private) CreateProvider
		private CodeDomProvider CreateProvider(CodeCompileUnit unit, string className)
		{
            CodeDomProvider provider = null;
			string language = LanguageValue;
			// A null or empty language falls back to CSHARP. The _INLINE and _EXTERNAL variants
			// pick the same provider as the plain name, so the suffix does not affect the choice
			// here.
			if(language == null || language.Length == 0)
			{
				language = "CSHARP";
			}
            switch(language.ToUpper())
            {
            case "CSHARP":
            case "CSHARP_INLINE":
            case "CSHARP_EXTERNAL":
                provider = new Microsoft.CSharp.CSharpCodeProvider();
                break;
            case "VISUALBASIC":
            case "VISUALBASIC_INLINE":
            case "VISUALBASIC_EXTERNAL":
                provider = new Microsoft.VisualBasic.VBCodeProvider();
                break;
            default:
                throw new LicenseException("Validierungstyp wird nicht unterstützt!");
            }
            // The generated class lives in this class's namespace, so the snippets can name its
            // types, such as EvaluationContext and ConnectionState, without qualification.
            CodeNamespace codeNamespace = new CodeNamespace(typeof(LicenseCodeGenerator).Namespace);
            unit.Namespaces.Add(codeNamespace);

			CodeTypeDeclaration typeDeclaration = new CodeTypeDeclaration(className);
			codeNamespace.Types.Add(typeDeclaration);

			CodeMemberMethod method=  null;

			// Each non-null snippet becomes a public static method taking context, validationItem
			// and result and returning ConnectionState. The snippet is its whole body, so it must
			// return a value on every path for the unit to compile. With both snippets null, the
			// class is empty.
			if(TypeNameValue != null)
			{
				method = new CodeMemberMethod();
				method.Name = "es";
				method.Attributes = MemberAttributes.Public | MemberAttributes.Static;
				method.Parameters.Add(new CodeParameterDeclarationExpression(typeof(EvaluationContext), "context"));
                method.Parameters.Add(new CodeParameterDeclarationExpression(typeof(LicenseCodeGenerator), "validationItem"));
                method.Parameters.Add(new CodeParameterDeclarationExpression(typeof(LicenseInfo2), "result"));
				method.Statements.Add(new CodeSnippetStatement(TypeNameValue));
				method.ReturnType = new CodeTypeReference(typeof(ConnectionState));

				typeDeclaration.Members.Add(method);
            }
		    
			if(ValidateCodeValue != null)
			{
				method = new CodeMemberMethod();
				method.Name = "gs";
				method.Attributes = MemberAttributes.Public | MemberAttributes.Static;
				method.Parameters.Add(new CodeParameterDeclarationExpression(typeof(EvaluationContext), "context"));
				method.Parameters.Add(new CodeParameterDeclarationExpression(typeof(LicenseCodeGenerator), "validationItem"));
                method.Parameters.Add(new CodeParameterDeclarationExpression(typeof(LicenseInfo2), "result"));
				method.Statements.Add(new CodeSnippetStatement(ValidateCodeValue));
				method.ReturnType = new CodeTypeReference(typeof(ConnectionState));

				typeDeclaration.Members.Add(method);
			}
            // The unit is filled in place and the provider is returned. Compiling is left to the
            // caller.
            return provider;
		}
		#endregion

        #region .... private static MethodInfo ResolveMethod(string methodRef)
        /// <summary>
        /// Skips the first eight characters, takes the text up to the last dot before the comma as
        /// the outer type and the text after the comma as a nested type. For example,
        /// "12345678Ns.Host.Run,Inner" gives type "Ns.Host+Inner" and method "Run". Type.GetType
        /// throws if the type is missing. The method must be public and static, and its name is
        /// matched ignoring case.
        /// </summary>
        private static MethodInfo ResolveMethod(string methodRef)
        {
            Type type;
            int comma = methodRef.IndexOf(',');
            int dot = methodRef.LastIndexOf('.', comma);
            type = AssemblyInspector.T(methodRef.Substring(8, dot - 8) + "+" + methodRef.Substring(comma + 1), true);
            string methodName = methodRef.Substring(dot + 1, comma - dot - 1);

            MethodInfo method = type.GetMethod(methodName, BindingFlags.IgnoreCase | BindingFlags.Static | BindingFlags.Public);

            if(method == null)
            {
                throw new LicenseException("Fehlerhafte Referenz; Methode kann nicht instantiiert werden.");
            }
            return method;
        }
        #endregion

        #region -V ...................................... Method : (protected) ReadElement
        protected override bool ReadXmlContent(XmlReader reader)
        {
            // Snippets, validation list and cached type are reset, so nothing from an earlier read
            // survives.
            TypeNameValue = null;
            ValidateCodeValue = null;
            AssemblyList.Clear();
            LoadedType = null;

            IncludeAssemblyValue = reader.GetAttribute("trust-level") == "true";
            // The append value bypasses the Language setter's check. An unsupported name read from
            // XML is rejected only when CreateProvider runs.
            LanguageValue = reader.GetAttribute("append");

            if(reader.IsEmptyElement)
            {
                reader.Read();
                return true;
            }

            reader.Read();
            while(!reader.EOF)
            {
                if(reader.IsStartElement())
                {
                    switch(reader.Name)
                    {
                    case "es":
                        // Read steps inside the element, ReadString takes its text (the CDATA the
                        // writer produces), and the next Read passes the end tag.
                        reader.Read();
                        TypeNameValue = reader.ReadString();
                        reader.Read();
                        continue;
                    case "gs":
                        reader.Read();
                        ValidateCodeValue = reader.ReadString();
                        reader.Read();
                        continue;
                    case "validation":
                        AssemblyList.T(reader);
                        continue;
                    case "actions":
                        if(!ReadChild(reader)) return false;
                        continue;
                    case "client-checksum":
                        reader.Read();
                        AssemblyImage = reader.ReadString();
                        reader.Read();
                        continue;
                    }
                    reader.Read();
                }
                else
                {
                    // A non-start node is the item's closing tag: read past it and stop.
                    reader.Read();
                    break;
                }
            }
            return true;
        }
        #endregion

        #region -U ..................................... Method : (protected) WriteElement
        protected override bool WriteXmlContent(XmlWriter writer, SigningKey signing)
        {
            // Attributes must be written before any child element. A null language and a false
            // trust-level are left out, and the reader turns the missing attributes back into null
            // and false.
            if(LanguageValue != null)
            {
                writer.WriteAttributeString("append", LanguageValue);
            }
            if(IncludeAssemblyValue)
            {
                writer.WriteAttributeString("trust-level", "true");
            }
            if(TypeNameValue != null)
            {
                writer.WriteStartElement("es");
                // CDATA keeps characters such as < and & in the code as they are, without
                // escaping.
                writer.WriteCData(TypeNameValue);
                writer.WriteEndElement();
            }

            if(ValidateCodeValue != null)
            {
                writer.WriteStartElement("gs");
                writer.WriteCData(ValidateCodeValue);
                writer.WriteEndElement();
            }

            if(AssemblyList.Count > 0)
            {
                AssemblyList.Save(writer, "validation");
            }

            if(IncludeAssemblyValue == true)
            {
                // The image is built only when writing with SigningKey.Sign and none is cached
                // yet. The whole file at LoadedType.Assembly.Location is read and base64-encoded.
                // Otherwise the cached text, from an earlier signing or from client-checksum, is
                // written as is.
                if(AssemblyImage == null && signing == SigningKey.Sign)
                {
                    T(true);
                    using(FileStream stream = new FileStream(LoadedType.Assembly.Location, FileMode.Open, FileAccess.Read, FileShare.Read))
                    {
                        byte[] image = new byte[stream.Length];
                        stream.Read(image, 0, image.Length);
                        AssemblyImage = Convert.ToBase64String(image);
                    }
                }

                writer.WriteStartElement("client-checksum");
                writer.WriteString(AssemblyImage);
                writer.WriteEndElement();
            }
            // Always reports success; failures surface only as exceptions.
            return true;
        }
        #endregion
    }
	#endregion
}

#pragma warning restore 1591
