/*
 * Renders a code-listing block with a language selector, a read-only caption, a copy link and an
 * editable body. Create rebuilds the markup and carries over any body text and selected language
 * from an earlier build, so it can run again without losing content. Outside edit mode SetEditMode
 * shows the caption in place of the selector, and link_MouseOver forwards hover and click on other
 * anchors.
 */
using System;
using System.Windows.Forms;
using PublicLib.Properties;
using mshtml;
using TelvoVan.DotNetHelp;

public class ContentListing : HtmlBlockComponent
{
    HtmlElement listingBody;
    HtmlElement listingLang;
    HtmlElement listingLangCapt;



    internal override void SetEditMode(bool state)
    {
        // Any failure below is swallowed, so base.SetEditMode still runs. Leaving edit mode copies
        // the chosen option's text into the caption, for example "Visual C#" when index 1 is
        // selected.
        try
        {
            listingBody.SetAttribute("contentEditable", state.ToString());
            listingLang.SetAttribute("classname", state ? "" : "invisible");
            listingLangCapt.SetAttribute("classname", state ? "invisible" : "");
            IHTMLSelectElement oSel = (IHTMLSelectElement)listingLang.DomElement;
            if (oSel.selectedIndex >= 0)
                listingLangCapt.InnerText = ((HTMLOptionElementClass)oSel.item(oSel.selectedIndex, null)).IHTMLElement_get_innerText();
        }
        catch { }
        base.SetEditMode(state);
    }

    public override void Create()
    {
        listingBody = GetSubElement("Listingbody");
        listingLang = GetSubElement("Select1");

        // These are the defaults on a first build: an empty body and index 0, which selects the
        // first option, Visual Basic.Net.
        string body = "";
        string lang = "";
        int index = 0;
        if (listingBody != null)
            body = listingBody.InnerHtml;
        if (listingLang != null)
        {
            index = ((IHTMLSelectElement)listingLang.DomElement).selectedIndex;
            lang = listingLang.InnerHtml;
        }
        string html = "<div style='width: 100%' class='Listing' contenteditable='false' hidefocus='hideFocus' unselectable='on'>" +
            "<table class='listinghead' width='100%' border='0' cellpadding='0' cellspacing='0'>" +
            "<tr>" +
                "<td><select id='Select1' style='width: 192px'><option selected='selected'>Visual Basic.Net</option><option>Visual C#</option><option>ASP.Net</option><option>XML</option><option>MS SQL</option><option>Visual Basic 6</option></select><b><span id='LangCapt' ></span></b></td>" +
                "<td align='right'><a href='cmd:subcopy' id='lnkcopy' title='Копировать листинг'>копировать</a></td>" +
            "</tr>" +
            "</table>" +
            "<div id='listingbody' class='listingbody' contenteditable='true' prop='contenteditable,copy' style='width: 100%' nowrap='nowrap'><P></P></div>" +
            "</div>";
        LinkedElement.InnerHtml = html;
        // The outer block itself is not editable; only the listing body inside it is.
        LinkedElement.SetAttribute("contenteditable", "false");
        LinkedElement.SetAttribute("hideFocus", "hideFocus");
        LinkedElement.SetAttribute("unselectable", "on");
        LinkedElementDOM.style.width = "100%";

        listingBody = GetSubElement("listingbody");
        listingBody.InnerHtml = body;

        listingLang = GetSubElement("Select1");

        IHTMLSelectElement Selector = (IHTMLSelectElement)listingLang.DomElement;
        // Restores the earlier selection before the caption reads it.
        Selector.selectedIndex = index;

        listingLangCapt = GetSubElement("LangCapt");
        listingLangCapt.InnerText = ((HTMLOptionElementClass)Selector.item(Selector.selectedIndex, null)).IHTMLElement_get_innerText();
        GetSubElement("LnkCopy").Click += new HtmlElementEventHandler(CopyBody);
    }

    void CopyBody(object sender, HtmlElementEventArgs e)
    {
        // An empty listing has no text to copy, and SetText refuses one.
        if (string.IsNullOrEmpty(listingBody.InnerText))
            return;
        Clipboard.Clear();
        Clipboard.SetText(listingBody.InnerText, TextDataFormat.UnicodeText);
    }

    /// <summary>
    /// Outside edit mode, anchors other than the copy link report a mouseover with LinkOver(href),
    /// a mouse-up with LinkClicked(href), and any other event with LinkOver("").
    /// UnauthorizedAccessException is ignored, and other exceptions propagate.
    /// </summary>
    internal override void link_MouseOver(object sender, HtmlElementEventArgs e)
    {
        try
        {
            if (!EditMode)
            {
                IHTMLAnchorElement el = (IHTMLAnchorElement)((HtmlElement)sender).DomElement;
                if (el.href != "cmd:subcopy")
                    if (e.EventType == "mouseover")
                        LinkOver(el.href);
                    else
                        if (e.EventType == "mouseup")
                            LinkClicked(el.href);
                        else
                            LinkOver("");
            }
        }
        catch (UnauthorizedAccessException) { }
        catch (Exception ex)
        {
            throw ex;
        }
    }
}
