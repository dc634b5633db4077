/*
 * Renders a bold heading above an editable "editBody" div, keeping whatever the div held when
 * Create runs again, and ties the div's editability and the block's visibility to edit mode.
 * Outside edit mode, hovering over or releasing the mouse on a link reports its href through the
 * base class's link events.
 */
using System;
using System.Windows.Forms;
using TelvoVan.DotNetHelp;

public class ContentParamList : HtmlBlockComponent
{
    internal override void SetEditMode(bool state)
    {
        // bool.ToString gives "True" or "False". elemBody is set by Create, so this must run after
        // LinkToElement.
        elemBody.SetAttribute("contentEditable", state.ToString());
        base.SetEditMode(state);
        SetVis();
    }
    private HtmlElement elemBody = null;
    public override void Create()
    {
        // The old body content is read before InnerHtml is replaced below, so edited text survives
        // a re-create. On the first call no editBody exists, so value stays empty.
        string value = "";
        elemBody = GetSubElement("editBody");
        if (elemBody != null)
            value=elemBody.InnerHtml;
        string InnerHtml = "<b>Параметры:</b>" +
            "<div id='editBody' class='ListParameters' style='width: 100%'>" +
            "<P></p>" +
            "</div>";
        LinkedElement.InnerHtml = InnerHtml;
        LinkedElement.SetAttribute("contenteditable", "false");
        LinkedElement.SetAttribute("hideFocus", "hideFocus");
        LinkedElement.SetAttribute("unselectable", "on");
        LinkedElementDOM.style.width = "100%";
        // The lookup is repeated because replacing InnerHtml discards the element found earlier.
        elemBody = GetSubElement("editBody");
        elemBody.InnerHtml = value;
        SetVis();
    }
    private void SetVis()
    {
        // In edit mode the block is always shown. Otherwise it gets class "invisible" only when
        // the body's InnerText is null.
        if (EditMode)
            LinkedElement.SetAttribute("classname", "");
        else
            LinkedElement.SetAttribute("classname", (elemBody.InnerText != null)? "" : "invisible");
    }
    internal override void link_MouseOver(object sender, HtmlElementEventArgs e)
    {
        mshtml.IHTMLAnchorElement link;
        try
        {

            if (!EditMode)
            {
                link = (mshtml.IHTMLAnchorElement)((HtmlElement)sender).DomElement;
                // mouseover reports the href and mouseup reports it as a click. Any other event,
                // here the mouse leaving, clears it with an empty string. An
                // UnauthorizedAccessException from the DOM is swallowed.
                if (e.EventType == "mouseover")
                    LinkOver(link.href);
                else
                    if (e.EventType == "mouseup")
                        LinkClicked(link.href);
                    else
                        LinkOver("");
            }
        }
        catch (UnauthorizedAccessException)
        {
        }
        catch (Exception ex)
        {
            throw ex;
        }
    }
}
