/*
 * Event handler signature taking a sender and an r argument.
 */
namespace Lizenzierung
{
	internal delegate void LicenseEventHandler(object sender, r e);
}
