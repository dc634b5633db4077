/*
 * Page-body block that tints its element's background WhiteSmoke while editing and White
 * otherwise; Create adds nothing.
 */
using System.Windows.Forms;

namespace  TelvoVan.DotNetHelp
{
    public class Body : HtmlBlockComponent
    {

        internal override void SetEditMode(bool state)
        {
            
            LinkedElementDOM.style.background = state ? "WhiteSmoke" : "White";
        }

        public override void Create()
        {
            
        }
    }
}
