/*
 * Keeps a listing block whose editable content is a div with the id 'body'. Create adds that div
 * only if it is missing, so existing content survives. SetEditMode calls Create first if needed,
 * then switches contentEditable and a sky-blue background.
 */
using TelvoVan.DotNetHelp;
using System.Windows.Forms;

public class KeywordsList : HtmlBlockComponent
{
    private HtmlElement bod;

    public KeywordsList()
    {
    }

    public override void Create()
    {
        if (!base.ElementContains("body"))
        {
            base.LinkedElement.InnerHtml = "<div id='body'  class='listingbody' >яяя</div>";
        }
        this.bod = base.GetSubElement("body");
    }

    internal override void SetEditMode(bool state)
    {
        if (this.bod == null)
        {
            this.Create();
        }
        this.bod.SetAttribute("contentEditable", state.ToString());
        if (state)
        {
            base.LinkedElementDOM.style.background = "LightSkyBlue";
        }
        else
        {
            base.LinkedElementDOM.style.background = "";
        }
    }
}
