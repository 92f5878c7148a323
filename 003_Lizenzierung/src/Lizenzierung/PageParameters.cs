using System.Collections;

namespace Lizenzierung
{
    /// <summary>
    /// Values handed to a child page, and the result it navigated to when it returned.
    /// </summary>
    internal class PageParameters
    {
        internal readonly Hashtable Values = new Hashtable();
        internal LicenseState ResultValue;

        public object this[string name]
        {
            get { return Values[name]; }
            set { Values[name] = value; }
        }

        public LicenseState Result
        {
            get { return ResultValue; }
            set { ResultValue = value; }
        }
    }
}
