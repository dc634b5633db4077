/*
 * Manages an editable HTML body block whose content is saved and loaded as inner HTML under the
 * property name "EditBody". Create fills the block with default markup. SetEditMode switches
 * contentEditable and a white background on and off, and it relinks the anchors when edit mode
 * ends. Link events are handled only outside edit mode.
 */
using mshtml;
using System;
using System.Windows.Forms;

public class EditBody : TelvoVan.DotNetHelp.HtmlBlockComponent
{
    public EditBody()
    {
    }

    public override void Create()
    {
        base.LinkedElement.InnerHtml = Property.EditBody;
    }

    internal override void link_MouseOver(object sender, HtmlElementEventArgs e)
    {
        // An UnauthorizedAccessException is swallowed silently, while any other exception is
        // thrown again.
        try
        {
            if (!base.EditMode)
            {
                // The sender is cast to an anchor, so its href can be read from the DOM element.
                IHTMLAnchorElement link = (IHTMLAnchorElement) ((HtmlElement) sender).DomElement;
                if (e.EventType == "mouseover")
                {
                    base.LinkOver(link.href);
                }
                else if (e.EventType == "mouseup")
                {
                    base.LinkClicked(link.href);
                }
                else
                {
                    // Any other event type, such as mouseout, clears the current link by passing
                    // an empty string.
                    base.LinkOver("");
                }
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

    internal override void LoadProperty(string propertyName, string propertyValue)
    {
        // Other property names are ignored here, and SaveProperty returns null for them.
        if (propertyName == "EditBody")
        {
            base.LinkedElement.InnerHtml = propertyValue;
        }
    }

    internal override string SaveProperty(string propertyName)
    {
        if (propertyName == "EditBody")
        {
            return base.LinkedElement.InnerHtml;
        }
        return null;
    }

    internal override void SetEditMode(bool state)
    {
        base.SetEditMode(state);
        // state.ToString() produces "True" or "False" as the attribute value.
        base.LinkedElement.SetAttribute("contentEditable", state.ToString());
        base.LinkedElementDOM.style.background = state ? "White" : "";
        if (!base.EditMode)
        {
            base.LinkToLinks();
        }
    }
}
