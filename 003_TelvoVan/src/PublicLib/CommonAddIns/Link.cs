/*
 * Pairs a display name with an href; ToString returns only the name.
 */
using PublicLib.Properties;
using System.Windows.Forms;
using TelvoVan.DotNetHelp;

namespace PublicLib.CommonAddIns
{
    public struct Link
    {
        public string name;
        public string href;
        public override string ToString()
        {
            return name;
        }
    }
}
