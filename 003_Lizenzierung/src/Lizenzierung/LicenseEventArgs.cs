/*
 * Event data that carries a license, its evaluation context and a validation record. Handlers set
 * Handled to report back to whoever raised the event.
 */
using System;
using System.Windows.Forms;

namespace Lizenzierung
{
	internal class LicenseEventArgs : EventArgs
	{
		internal LicenseInfo2 LicenseValue;
		internal EvaluationContext ContextValue;
		internal ValidationRecord ValidationValue;
		internal bool HandledFlag;

		public LicenseEventArgs(LicenseInfo2 license, EvaluationContext context, ValidationRecord validationRecord) : base()
		{
			ContextValue = context;
			LicenseValue = license;
			ValidationValue = validationRecord;
		}

		/// <summary>
		/// This constructor sets only the context, so License and Validation stay null.
		/// </summary>
		public LicenseEventArgs(EvaluationContext context) : base()
		{
			ContextValue = context;
		}

        public LicenseInfo2 License
		{
			get
			{
				return LicenseValue;
			}
		}

        public EvaluationContext Context
		{
			get
			{
				return ContextValue;
			}
		}

		public ValidationRecord Validation
		{
			get
			{
				return ValidationValue;
			}
		}

		/// <summary>
		/// Starts false. A handler sets it to true and the raiser reads it afterwards.
		/// </summary>
		public bool Handled
		{
			get
			{
				return HandledFlag;
			}
			set
			{
				HandledFlag = value;
			}
		}
	}
}
