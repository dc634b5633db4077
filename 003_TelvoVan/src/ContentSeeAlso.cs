/*
 * Shows a "see also" list of links that can be edited in a dialog. Create rebuilds the block's
 * markup while keeping the existing list body, and it wires the Edit span. The Edit handler reads
 * the current anchors into Link items, lets frmSeeAlso change them, and writes them back as
 * anchors. SetVis hides the whole block outside edit mode, depending on the body text.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using TelvoVan.DotNetHelp;
using mshtml;
using PublicLib.CommonAddIns;

public class ContentSeeAlso : HtmlBlockComponent
{
    /// <summary>
    /// Both fields stay null until Create has run, and Create reassigns them after it rewrites the
    /// markup.
    /// </summary>
    HtmlElement elemEdit;
    HtmlElement elemBody;
    
    internal override void SetEditMode(bool state)
    {
        // The Edit link is shown only in edit mode; the null check covers calls made before
        // Create.
        if (elemEdit != null)
            elemEdit.SetAttribute("classname", state ? "" : "invisible");
        base.SetEditMode(state);
        SetVis();
    }

    public override void Create()
    {
        string txt = "";

        // The old body content is read before InnerHtml is replaced, because that rewrite discards
        // the existing child elements.
        elemBody = GetSubElement("seebody");
        if (elemBody != null) txt = elemBody.InnerHtml;

        string html = "<strong>Смотри также:</strong> "
                    + "<span id='Edit'>(<a href='cmd:edit'>Правка</a>)</span>"
                    + "<br><div id='seebody' class='ListParameters' style='width: 100%'></div>";
        LinkedElement.InnerHtml = html;
        LinkedElement.SetAttribute("contenteditable", "false");
        LinkedElement.SetAttribute("hideFocus", "hideFocus");
        LinkedElement.SetAttribute("unselectable", "on");
        
        // The elements are looked up again because the previous references point to nodes that the
        // rewrite removed.
        elemBody = GetSubElement("seebody");
        elemEdit = GetSubElement("Edit");
        elemBody.InnerHtml = txt;
        elemEdit.Click += new HtmlElementEventHandler(elemEdit_Click);

        SetVis();
    }

    private void elemEdit_Click(object sender, HtmlElementEventArgs e)
    {
        List<Link> newItems = new List<Link>();
        // Only direct A children are collected, so separators such as <br> are skipped; each
        // anchor's text becomes the name and its resolved href becomes the target.
        foreach (HtmlElement link in elemBody.Children)
        {
            if (link.TagName == "A")
            {
                Link item = new Link();
                HTMLAnchorElement elem = (HTMLAnchorElement)link.DomElement;
                item.name = elem.innerText;
                item.href = elem.href;
                newItems.Add(item);
            }
        }

        frmSeeAlso fm = new frmSeeAlso();
        fm.Items = newItems;
        if (fm.ShowDialog() == DialogResult.OK)
        {
            // When the dialog is confirmed, the body is cleared and rebuilt from the returned
            // items in their order, with a line break before each anchor.
            elemBody.InnerHtml = "";
            foreach (Link item in fm.Items)
            {
                if (elemBody.InnerHtml != null)
                    elemBody.InnerHtml += "<br>";
                HtmlElement newLink = Document.CreateElement("A");
                newLink.InnerText = item.name;
                newLink.SetAttribute("href", item.href);
                elemBody.AppendChild(newLink);
            }
            SetVis();
            LinkToLinks();
        }
    }
    
    private void SetVis()
    {
        // In edit mode the block is always shown, so that the empty list can still be edited.
        if (EditMode)
            LinkedElementDOM.className = "";
        else
            LinkedElementDOM.className =
                (elemBody.InnerText != null ? "" : "invisible");
    }


    internal override void link_MouseOver(object sender, HtmlElementEventArgs e)
    {
        try
        {
            if (!EditMode)
            {
                IHTMLAnchorElement anchor = (IHTMLAnchorElement)((HtmlElement)sender).DomElement;
                if (e.EventType == "mouseover")
                    LinkOver(anchor.href);
                else
                    if (e.EventType == "mouseup")
                        LinkClicked(anchor.href);
                    else
                        LinkOver("");
            }
        }
        catch (UnauthorizedAccessException)
        { }
        catch (Exception exc)
        {
            // Unlike in ContentChildDocs, other exceptions are wrapped with a message, and the
            // original is kept as the inner exception.
            throw new Exception("Link over exception", exc);
        }
    }
}
