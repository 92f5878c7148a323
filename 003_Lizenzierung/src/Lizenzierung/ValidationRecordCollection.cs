using System;

namespace Lizenzierung
{
    [Serializable]
    internal sealed partial class ValidationRecordCollection : RangeCollectionBase
    {
        public ValidationRecordCollection() : base()
        {
        }

        public ValidationRecordCollection(params ValidationRecord[] records)
        {
            this.AddRange(records);
        }

        #region public methods

        /// <summary>
        /// reports a list record
        /// </summary>
        /// <param name="errorCodeOrMessage">message or resource identifier</param>
        /// <param name="objectRelated">object that the message is about, or null </param>
        /// <param name="exception">exception that is the source of the message, or null</param>
        /// <param name="iLevel">severity of the report</param>
        /// <param name="args">arguments to construct message from resource</param>
        /// <returns>returns a reference to the record</returns>
        public ValidationRecord Add(string errorCodeOrMessage, object objectRelated, Exception exception, RecordSeverity iLevel, params object[] args)
        {
            ValidationRecord checkRecord = new ValidationRecord(errorCodeOrMessage, objectRelated, exception, iLevel, args);
            this.Add(checkRecord);
            return checkRecord;
        }

        public ValidationRecord Add(string errorCodeOrMessage, object objectRelated, params object[] args)
        {
            return this.Add(errorCodeOrMessage, objectRelated, null, RecordSeverity.NotSet, args);
        }

        public ValidationRecord Add(string errorCodeOrMessage, params object[] args)
        {
            return this.Add(errorCodeOrMessage, null, null, RecordSeverity.NotSet, args);
        }

        public ValidationRecord Add(string errorCodeOrMessage, object objectRelated, Exception exception, params object[] args)
        {
            return this.Add(errorCodeOrMessage, objectRelated, exception, RecordSeverity.NotSet, args);
        }

        public void AddRange(ValidationRecord[] checkRecordArray)
        {
            if (checkRecordArray == null)
            {
                return;
            }
            for (int ii = 0; ii < checkRecordArray.Length; ii++)
            {
                this.Add(checkRecordArray[ii]);
            }
        }

        public void AddRange(ValidationRecordCollection checkRecordCollection)
        {
            if (checkRecordCollection == null)
            {
                return;
            }
            foreach (ValidationRecord checkRecord in checkRecordCollection)
            {
                this.Add(checkRecord);
            }
        }

        /// <summary>
        /// formats the error messages of the list
        /// </summary>
        public override string ToString()
        {
            return this.Format(null);
        }

        #endregion
    }
}
