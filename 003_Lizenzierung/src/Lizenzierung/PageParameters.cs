namespace Lizenzierung
{
    /// <summary>
    /// Values handed to a child page, and the result it navigated to when it returned.
    /// </summary>
    internal class PageParameters
    {
        internal LicenseState ResultValue;

        public LicenseState Result
        {
            get { return ResultValue; }
            set { ResultValue = value; }
        }
    }
}
