using System;
using System.Xml;

namespace Lizenzierung
{
	/// <summary>
	/// A licence of a licence file: its key name, signature and aspects (XmlPersistable).
	/// A licence is valid only with a signature that can be checked. The key to check one is not part
	/// of the sources, so every licence is denied here, unsigned or not; nothing here makes or signs one.
	/// </summary>
	[Serializable]
	internal sealed class LicenseInfo2 : IDisposable
	{
		/// <summary>The licence state in which its aspects are written to a file.</summary>
		internal const int edq = 1;

		internal string KeyNameValue;
		internal string SignatureValue;
		internal readonly ItemCollection Aspects = new ItemCollection();

		public LicenseInfo2()
		{
		}

		public string KeyName
		{
			get { return KeyNameValue; }
		}

		public bool IsSigned
		{
			get { return SignatureValue != null && SignatureValue.Length > 0; }
		}

		/// <summary>
		/// Whether the signature is proven. The public key to prove it is not part of the sources:
		/// no signature can be proven, so the answer is always no (fail closed).
		/// </summary>
		public bool IsSignatureValid
		{
			get { return false; }
		}

		/// <summary>The check of XmlPersistable.ValidateContext: nothing locks a licence here, so nothing is refused.</summary>
		public void Validate()
		{
		}

		public bool IsFromKey(string keyName)
		{
			return string.Compare(KeyNameValue, keyName, StringComparison.OrdinalIgnoreCase) == 0;
		}

		/// <summary>Checks the licence: without a proven signature it is denied.</summary>
		public ConnectionState Evaluate(EvaluationContext context)
		{
			ArgumentGuard.NotNull(context, "context");
			if (!IsSigned)
				return context.Report("The license is not signed.", this);
			if (!IsSignatureValid)
				return context.Report("The signature of the license cannot be verified.", this);
			foreach (XmlPersistable aspect in Aspects)
			{
				ConnectionState state = aspect.Evaluate(context);
				if (state != ConnectionState.Completed)
					return state;
			}
			return ConnectionState.Completed;
		}

		/// <summary>Writes the licence. Signing is not available: a request for it fails.</summary>
		public bool Save(XmlWriter writer, SigningKey signing, string elementName)
		{
			if (signing == SigningKey.Sign)
				throw new LicenseException("Licenses cannot be signed here.");
			writer.WriteStartElement(elementName ?? "License");
			if (KeyNameValue != null)
				writer.WriteAttributeString("Key-Name", KeyNameValue);
			if (SignatureValue != null)
				writer.WriteAttributeString("Signature", SignatureValue);
			foreach (XmlPersistable aspect in Aspects)
			{
				if (!aspect.WriteXml(writer, signing))
					return false;
			}
			writer.WriteEndElement();
			return true;
		}

		/// <summary>Reads a licence element; a child that cannot be read fails the whole licence.</summary>
		public bool Load(XmlReader reader)
		{
			Aspects.Clear();
			KeyNameValue = reader.GetAttribute("Key-Name");
			SignatureValue = reader.GetAttribute("Signature");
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
					LicenseHolder holder = new LicenseHolder(this);
					if (!holder.ReadOne(reader))
						return false;
				}
				else
				{
					reader.Read();
					break;
				}
			}
			return true;
		}

		public void Dispose()
		{
			foreach (XmlPersistable aspect in Aspects)
				aspect.Dispose();
		}

		/// <summary>Reads the aspects of a licence through XmlPersistable's own child reading.</summary>
		private sealed class LicenseHolder : XmlPersistable
		{
			internal readonly LicenseInfo2 Owner;

			public LicenseHolder(LicenseInfo2 owner)
			{
				Owner = owner;
				ParentContext = owner;
			}

			public override string DisplayName
			{
				get { return null; }
			}

			internal bool ReadOne(XmlReader reader)
			{
				if (!ReadChild(reader))
					return false;
				XmlPersistable aspect = Items[0];
				Items.Clear();
				Owner.Aspects.Add(aspect);
				return true;
			}
		}
	}
}
