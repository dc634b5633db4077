/*
 * Picks an icon index for an item. Type 1 gives 0 and Type 2 gives 1. Any other type adds an
 * offset to a base: 5 for a published item whose author is the current user, 2 for another
 * author's published item, and 8 for an unpublished item.
 */
namespace TelvoVan.DotNetHelp
{
    using System;

    internal static class common
    {
        internal static int GetItemIcon(string PubAuthor, bool AllowPub, bool Delete, bool WasPubed, int Type)
        {
            if (Type == 1)
            {
                return 0;
            }
            if (Type == 2)
            {
                return 1;
            }
            int icOwn = 5;
            int icOther = 2;
            int icUnpub = 8;
            int icAdd = 0;
            if (AllowPub)
            {
                icAdd = 1;
            }
            // Delete overwrites the AllowPub offset, so having both set gives an offset of 2, not
            // 3.
            if (Delete)
            {
                icAdd = 2;
            }
            if (WasPubed)
            {
                // The comparison with the user's name (userName in the registry) ignores case.
                // Example: published, matching author and Delete gives 5 + 2 = 7. A different author
                // gives 2 + 2 = 4.
                if (string.Compare(PubAuthor, (string)Microsoft.Win32.Registry.GetValue(Common.UserRegKey, "userName", ""), true) == 0)
                {
                    return (icOwn + icAdd);
                }
                return (icOther + icAdd);
            }
            // For an unpublished item, AllowPub gives 8 + 1 = 9. With Delete the result stays at
            // 8.
            if (icAdd < 2)
            {
                return (icUnpub + icAdd);
            }
            return icUnpub;
        }
    }
}
