/*
 * Renders the child folders and documents of the current document as an HTML table inside the
 * linked element. Generate builds a row filter from the shared UserLangs property, fills two local
 * tables through table adapters, and appends one row per matching record. Create and any change to
 * UserLangs both rebuild the whole table. Link hovers and clicks are passed on to the base
 * component only outside edit mode.
 */
using System;
using TelvoVan.DotNetHelp;
using System.Windows.Forms;
using mshtml;
using TelvoVan.DotNetHelp.DSLocalTableAdapters;
using System.Data;
using System.Net;

public class ContentChildDocs : HtmlBlockComponent
{
    /// <summary>
    /// Shades the block gray while it is being edited and restores the default background
    /// otherwise, then lets the base class apply its own edit-mode handling.
    /// </summary>
    internal override void SetEditMode(bool state)
    {
        LinkedElementDOM.style.background = state ? "gainsboro" : "";
        base.SetEditMode(state);
    }

    private void Generate()
    {
        string txt = "<table class='Contentmenu' border='0' cellspacing='0' cellpadding='1'>";
        // Outer semicolons are stripped so that Split yields no empty first or last entry; for
        // example ";ru;en;" becomes "ru;en", which gives the items "ru" and "en".
        string userLangs = WithoutPar(Property.UserLangs);
        string[] langs = userLangs.Split(new char[] { ';' });
        // The seed term matches rows whose lang is exactly ";;", and each language adds an OR
        // term, so "ru;en" yields "lang like ';;' or lang like '*;ru;*' or lang like '*;en;*'".
        string filter = "lang like ';;'";

        foreach (string item in langs)
        {
            // An empty UserLangs splits into one empty item, which resets the filter to an empty
            // string, and DataTable.Select with an empty filter returns every row.
            if (item.Length == 0)
                filter = "";
            else
                filter += " or lang like '*;" + item + ";*'";
        }



        DSLocal ds = new DSLocal();
        ChildFoldersTableAdapter foldersAdapter = new ChildFoldersTableAdapter();
        foldersAdapter.Fill(ds.ChildFolders, Property.DocumentID);

        // Folders come first, so they always appear above documents, in the order that Select
        // returns them.
        DataRow[] folders = ds.ChildFolders.Select(filter);
        for (int i = 0; i < folders.Length; i++)
        {
            DSLocal.ChildFoldersRow row = (DSLocal.ChildFoldersRow)folders[i];
            // The icon file name is chosen by Common.GetItemIcon from the row's publication state
            // and type and is loaded from Resources\Img under the application folder; names are
            // HTML-encoded before they are inserted.
            txt += "<tr height='26'><td valign='top'><img src='"
                + Application.StartupPath
                + "\\Resources\\Img\\"
                + Common.GetItemIcon(row.PubAuthor, row.AllowPUB, row.Deleted, row.WasPubed, row.Type)
                + ".gif' alt='' '' border='0' ></img>&nbsp;</td><td  valign='top'><a href='MFHUIN:"
                + row.ID.ToString()
                + "'>"
                + WebUtility.HtmlEncode(row.Name)
                + "</a></td></tr>";
        }


        ChildDocumentsTableAdapter docsAdapter = new ChildDocumentsTableAdapter();
        docsAdapter.Fill(ds.ChildDocuments, Property.DocumentID);
        DSLocal.ChildDocumentsRow[] docs =
            (DSLocal.ChildDocumentsRow[])ds.ChildDocuments.Select(filter);
        foreach (DSLocal.ChildDocumentsRow row in docs)
        {
            // Document rows add the encoded author and the modification date on a second line
            // under the link.
            txt += "<tr height='26'><td valign='top'><img src='"
                + Application.StartupPath
                + "\\Resources\\Img\\"
                + Common.GetItemIcon(row.PubAuthor, row.AllowPUB, row.Deleted, row.WasPubed, row.Type)
                + ".gif'></img>&nbsp;</td> <td><a href='MFHUIN:"
                + row.ID.ToString()
                + "'> "
                + WebUtility.HtmlEncode(row.Name)
                + "</a><br>автор: "
                + WebUtility.HtmlEncode(row.PubAuthor)
                + ", "
                + row.DateModify.ToLongDateString()
                + "</td></tr>";
        }

        // This tests the filled tables, not the filtered arrays, so the empty-category message
        // appears only when the query returned no rows at all.
        if (ds.ChildDocuments.Count == 0 && ds.ChildFolders.Count == 0)
        {
            txt += "<tr><td>(Категория не содержит ни одной статьи)</td></tr>";
        }

        LinkedElement.InnerHtml = txt + "</table>";
    }

    public override void Create()
    {
        // Generate overwrites this placeholder straight away with the generated table.
        LinkedElement.InnerHtml = "<DIV contentEditable=false unselectable=on ></DIV>";
        Generate();
    }

    /// <summary>
    /// Removes at most one leading and one trailing semicolon; ";;a;" becomes ";a". It expects a
    /// non-null string.
    /// </summary>
    private string WithoutPar(string text)
    {
        if (text.StartsWith(";"))
            text = text.Substring(1);

        if (text.EndsWith(";"))
            text = text.Substring(0, text.Length - 1);

        return text;
    }

    internal override void link_MouseOver(object sender, HtmlElementEventArgs e)
    {
        try
        {
            // In edit mode, link events are ignored so that clicks edit the content instead of
            // navigating.
            if (!EditMode)
            {
                IHTMLAnchorElement anchor = (IHTMLAnchorElement)((HtmlElement)sender).DomElement;
                // A mouseover reports the hovered href, a mouseup reports it as clicked, and any
                // other event, such as mouseout, clears the hover with an empty link.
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
            throw exc;
        }
    }


    internal override void LoadProperty(string propertyName, string propertyValue)
    {
        // Only UserLangs affects the output, so all other properties are ignored.
        if(propertyName == "UserLangs")
            Generate();
    }
}
