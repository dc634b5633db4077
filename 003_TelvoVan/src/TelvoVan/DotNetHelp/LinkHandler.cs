/*
 * Callback signature that takes a single link string and returns nothing.
 */
namespace TelvoVan.DotNetHelp
{
    public delegate void LinkHandler(string link);
}
