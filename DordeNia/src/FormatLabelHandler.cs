/*
 * Declares a void callback type that takes a sender and FormatLabelArgs.
 */
namespace DordeNia
{
    public delegate void FormatLabelHandler(object sender, FormatLabelArgs e);
}
