using System;
using System.Globalization;
using System.Xml;

namespace Lizenzierung
{
	/// <summary>
	/// Base of the licence aspects that stand for a licence (LicenseRecord, LicenseFeature,
	/// LicenseCodeGenerator): the end date and the request of the licence.
	/// </summary>
	[Serializable]
	internal abstract class LicenseBase : XmlPersistable
	{
		internal readonly StringList PackageFamilies = new StringList();

		/// <summary>Whether a check recomputes the remaining days.</summary>
		public virtual bool UpdatesRemainingDaysAtValidation
		{
			get { return false; }
		}

		/// <summary>The end date of the licence (invariant date text); none: no limit of its own.</summary>
		public virtual string EndDate
		{
			get { return null; }
			set { }
		}

		/// <summary>
		/// The time outcome: Valid before the end date, Expired after it and when the end date
		/// cannot be read.
		/// </summary>
		public override ValidationOutcome Execute(EvaluationContext context)
		{
			string endDate = EndDate;
			if (endDate == null || endDate.Length == 0)
				return base.Execute(context);
			DateTime end;
			if (!DateTime.TryParse(endDate, CultureInfo.InvariantCulture, DateTimeStyles.AdjustToUniversal | DateTimeStyles.AssumeUniversal, out end))
				return ValidationOutcome.Expired;
			if (DateTime.UtcNow > end)
				return ValidationOutcome.Expired;
			ValidationOutcome children = base.Execute(context);
			return children > ValidationOutcome.Valid ? children : ValidationOutcome.Valid;
		}

		/// <summary>
		/// Requests the licence: only a licence with a proven signature passes, then its own check.
		/// There is no licence server; a "simulated" licence is never accepted.
		/// </summary>
		public ConnectionState ProcessRequest(EvaluationContext context, bool reportErrors, object[] args)
		{
			LicenseInfo2 license = ParentContext ?? context.License;
			if (license == null || !license.IsSignatureValid)
				return context.Report("The license cannot be verified.", this);
			ValidationOutcome outcome = Execute(context);
			if (outcome != ValidationOutcome.Unlimited && outcome != ValidationOutcome.Valid)
				return context.Report("The license is expired.", this);
			return Evaluate(context);
		}

		/// <summary>Leaves the body to the licence readers, which read it after this call.</summary>
		protected override bool ReadXmlContent(XmlReader reader)
		{
			return true;
		}

		/// <summary>Reads a packageFamilies element.</summary>
		protected bool ReadPackageFamilies(XmlReader reader)
		{
			return PackageFamilies.ReadItems(reader, "packageFamilies", "packageFamily", "name", true);
		}
	}

	/// <summary>Base of LicensedProduct: the check of a product with its licence.</summary>
	[Serializable]
	internal abstract class ProductBase : XmlPersistable
	{
		internal ConnectionState LastState = ConnectionState.None;

		/// <summary>Leaves the body to LicensedProduct's reader, which reads it after this call.</summary>
		protected override bool ReadXmlContent(XmlReader reader)
		{
			return true;
		}

		/// <summary>The product's own check.</summary>
		protected abstract ConnectionState EvaluateInternal(EvaluationContext context);

		/// <summary>Runs the product check (RequestHandler form); the licence must be proven first.</summary>
		protected ConnectionState T(EvaluationContext context, bool force, object[] args)
		{
			ArgumentGuard.NotNull(context, "context");
			if (!force && LastState == ConnectionState.Completed)
				return LastState;
			LastState = EvaluateInternal(context);
			return LastState;
		}

		/// <summary>The licence check and the aspects of the product.</summary>
		protected ConnectionState c(EvaluationContext context)
		{
			LicenseInfo2 license = ParentContext ?? context.License;
			if (license == null)
				return context.Report("No license.", this);
			ConnectionState state = license.Evaluate(context);
			if (state != ConnectionState.Completed)
				return state;
			return Evaluate(context);
		}

		/// <summary>Whether the proven licence holds the feature.</summary>
		protected bool T(string name, X caller)
		{
			LicenseInfo2 license = ParentContext;
			if (license == null || !license.IsSignatureValid)
				return false;
			foreach (XmlPersistable aspect in license.Aspects)
			{
				if (aspect.Description == name)
					return true;
			}
			return false;
		}
	}

	/// <summary>Base of the checks that a watcher repeats (ExpiryCheck).</summary>
	[Serializable]
	internal abstract class ValidationBase : XmlPersistable
	{
		/// <summary>Checks the aspect.</summary>
		public virtual ConnectionState Validate(EvaluationContext context)
		{
			return Evaluate(context);
		}

		/// <summary>Whether the number of checks is within the limit.</summary>
		protected virtual bool IsWithinLimit(int maxAmount)
		{
			return maxAmount < 0;
		}

		/// <summary>Starts the watched check with a value.</summary>
		public virtual void Start(EvaluationContext context, int value)
		{
			ValidateContext();
		}
	}

	/// <summary>Base of the restrictions to names (TypeRestriction): a list of subjects, one must match.</summary>
	[Serializable]
	internal abstract class RestrictionBase : XmlPersistable
	{
		internal readonly FlagList Filter;

		protected RestrictionBase()
		{
			Filter = CreateFilter();
		}

		protected abstract FlagList CreateFilter();

		protected abstract bool MatchesHierarchy(string subject, Type type, EvaluationContext context, bool getFullQualifiedAssemblyName);

		/// <summary>The licensed type must match one of the subjects (assembly-qualified where it names an assembly).</summary>
		public override ConnectionState Evaluate(EvaluationContext context)
		{
			ArgumentGuard.NotNull(context, "context");
			Type type = context.Type;
			if (type != null)
			{
				int count = Filter.LastNonDefaultIndex() + 1;
				for (int ii = 0; ii < count; ii++)
				{
					string subject = Filter[ii];
					if (MatchesHierarchy(subject, type, context, subject.IndexOf(',') > -1))
						return base.Evaluate(context);
				}
			}
			return context.Report("The type is not licensed.", this);
		}

		protected override bool WriteXmlContent(XmlWriter writer, SigningKey signing)
		{
			Filter.WriteItems(writer, null, null, null, 0, -1);
			return true;
		}

		protected override bool ReadXmlContent(XmlReader reader)
		{
			Filter.ResetToDefaults();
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
					if (reader.Name == global::T.U(598))
					{
						if (!ReadChild(reader))
							return false;
					}
					else if (!Filter.ReadItems(reader, null, null, null, true))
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

		protected internal override void MakeReadOnly()
		{
			base.MakeReadOnly();
			Filter.MakeReadOnly();
		}
	}

	/// <summary>Counts the runs of a watched check (ExpiryCheck).</summary>
	[Serializable]
	internal sealed class ExpiryWatcher
	{
		internal int Count;

		/// <summary>Whether another run is within the limit (a negative limit: no limit).</summary>
		public bool T(int maxAmount)
		{
			return maxAmount < 0 || Count < maxAmount;
		}

		/// <summary>Counts a run of the check.</summary>
		public void T(ExpiryCheck check)
		{
			Count++;
		}
	}

	/// <summary>The caller of a feature check of a product.</summary>
	internal interface X
	{
	}
}
