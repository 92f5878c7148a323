namespace Lizenzierung
{
    /// <summary>
    /// The licensed product that the support and progress pages are opened for: the progress page runs its check,
    /// the support page fills the support template with the fields named in FieldNames.
    /// </summary>
    internal class LicenseDocument : LicensedProduct
    {
        /// <summary>
        /// names of the fields of the support template: name, e-mail and country
        /// </summary>
        internal static readonly string[] FieldNames = new string[] { "Name", "Email", "Country" };
    }
}
