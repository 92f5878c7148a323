using System;

namespace Lizenzierung
{
	[Serializable]
	internal sealed partial class ValidationRecord
	{
		private string _errorCode;
		private string _message;
		private object _relatedObject;
		private RecordSeverity _severity;
		private Exception _exception;
		private ValidationRecordCollection _subRecords;
		private bool _isReadOnly;

        /// <summary>
        /// Sets the content of the record from an error code or message.
        /// </summary>
        public ValidationRecord(string errorCodeOrMessage) : this(errorCodeOrMessage, null, null, RecordSeverity.NotSet, new object[0])
		{
		}

		/// <summary>
		/// Sets the content of the record, and specifies complete record content.
		/// </summary>
		public ValidationRecord(string errorCodeOrMessage, object relatedObject, Exception exception, RecordSeverity severity, params object[] args) : this (errorCodeOrMessage, relatedObject, exception, severity, false, args)
		{
		}

		/// <summary>
		/// identifies the error
		/// </summary>
		public string ErrorCode
		{
			get
			{
				return _errorCode;
			}
		}

		/// <summary>
		/// message describing the problem
		/// </summary>
		public string Message
		{
			get
			{
				return _message;
			}
		}

		/// <summary>
		/// object the record relates to
		/// </summary>
		public object RelatedObject
		{
			get
			{
				return _relatedObject;
			}
			set
			{
                ThrowIfReadOnly();
				_relatedObject = value;
			}
		}

		public RecordSeverity Severity
		{
			set
			{
                ThrowIfReadOnly();
				_severity = value;
			}
		}

		/// <summary>
		/// references original exception
		/// </summary>
		public Exception Exception
		{
			get
			{
				return _exception;
			}
			set
			{
                ThrowIfReadOnly();
				_exception = value;
			}
		}

		/// <summary>
		/// a list of related records that are packed together in this record
		/// </summary>
		public ValidationRecordCollection SubRecords
		{
			get
			{
				return _subRecords;
			}
		}

		/// <summary>
		/// true when the record has been made read only
		/// </summary>
		public bool IsReadOnly
		{
			get
			{
				return _isReadOnly;
			}
		}

		#region public methods

		public static string FormatException(Exception ex)
		{
			return FormatException(ex, null);
		}

		/// <summary>
		/// formats the message text
		/// </summary>
		public override string ToString()
		{
			return this.Format(null);
		}

		public void MakeReadOnly()
		{
			_isReadOnly = true;
			foreach (ValidationRecord record in _subRecords)
			{
				record.MakeReadOnly();
			}
			_subRecords.MakeReadOnly();
		}

		#endregion

		#region private methods

		internal void ThrowIfReadOnly()
		{
			if (_isReadOnly)
			{
				string message = StringTable.Get(413);
				throw new LicenseException(message, new object[] { StringTable.Get(846) });
			}
		}

        #endregion
    }
}
