/*
 * Declares a class that cannot be instantiated, whose static fields hold shared images and one
 * icon, hidden from editor completion lists.
 */
namespace Lizenzierung
{
    [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
    internal sealed partial class ImageResources
    {
        /// <summary>
        /// Each field stays null, as static reference fields do, until some code assigns it.
        /// </summary>
        internal static System.Drawing.Image Picture01;
        internal static System.Drawing.Image Picture02;
        internal static System.Drawing.Image Picture03;
        internal static System.Drawing.Image Picture04;
        internal static System.Drawing.Image Picture05;
        internal static System.Drawing.Image Picture06;
        internal static System.Drawing.Image Picture07;
        internal static System.Drawing.Image Picture08;
        internal static System.Drawing.Image Picture09;
        internal static System.Drawing.Image Picture10;
        internal static System.Drawing.Image Picture11;
        internal static System.Drawing.Image Picture12;
        internal static System.Drawing.Image Picture13;
        internal static System.Drawing.Image Picture14;
        /// <summary>
        /// Typed as Icon rather than Image, so only code expecting an Icon can use it.
        /// </summary>
        internal static System.Drawing.Icon AppIcon2;
        internal static System.Drawing.Image Picture15;
        internal static System.Drawing.Image Picture16;

        /// <summary>
        /// Private, so no code outside the class can create an instance; the fields are reached
        /// through the type name.
        /// </summary>
        private ImageResources()
        {
        }
    }
}
