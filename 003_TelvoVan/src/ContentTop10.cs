/*
 * Builds a menu table from at most the first ten rows that the local Top10 table adapter loads.
 * Each row gets an icon and an "MFHUIN:" link carrying the item's ID. The table is rebuilt on
 * Create and whenever the "UserLangs" property is loaded. Outside edit mode, hovers and mouse-ups
 * on links are forwarded through the base class events.
 */
using System;
using System.Net;
using System.Windows.Forms;
using TelvoVan.DotNetHelp;
using DSLocalTableAdapters = TelvoVan.DotNetHelp.DSLocalTableAdapters;

public class ContentTop10 : HtmlBlockComponent
{
    #region WORK WITH GRAFIC
    internal override void SetEditMode(bool state)
    {
        // A gray background marks edit mode, and an empty value restores the default.
        LinkedElementDOM.style.background = (state) ? "gainsboro" : "";
        base.SetEditMode(state);
    }
    #endregion

    private void Generate()
    {
        string html = 
               "<table class='Contentmenu' border='0' cellspacing='0' cellpadding='1'>";
        DSLocal ds = new DSLocal();
        DSLocalTableAdapters.Top10TableAdapter da = new DSLocalTableAdapters.Top10TableAdapter();
        // A new DataSet is filled on every call, so each rebuild reflects the data at that moment.
        da.Fill(ds.Top10);
        DSLocal.Top10Row l;
        // With 4 rows this writes 4 entries, and with 25 rows it writes 10.
        for (int i = 0; i < 10 && i < ds.Top10.Count; i++)
        {
            l = ds.Top10[i];
            // The icon path joins the startup folder with the name from Common.GetItemIcon. Name,
            // author, ID and date are HTML-encoded, but the path is not.
            html +=
                "<tr height='26'><td valign='top'><img src='" + Application.StartupPath + "\\Resources\\Img\\" + 
                    Common.GetItemIcon(l.PubAuthor, l.AllowPUB, l.Deleted, l.WasPubed, l.Type) + ".gif'></img>&nbsp;</td> " +
                "<td><a href='MFHUIN:" + WebUtility.HtmlEncode(l.ID.ToString()) + "'> " + WebUtility.HtmlEncode(l.Name) + "</a><br>автор: " + WebUtility.HtmlEncode(l.PubAuthor) + ", " + WebUtility.HtmlEncode(l.DateModify.ToLongDateString()) + "</td></tr>";
        }
        // This replaces the whole content, including the placeholder DIV that Create writes.
        LinkedElement.InnerHtml = html + "</table>";
    }
    public override void Create()
    {
        LinkedElement.InnerHtml = "<DIV contentEditable=false unselectable=on ></DIV>";
        Generate();
    }

    #region EVENT METHOD
    /// <summary>
    /// Strips at most one leading and one trailing semicolon. For example, ";a;b;" gives "a;b", and
    /// ";" gives "".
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
            HtmlElement elem;
            if (!EditMode)
            {
                elem = (HtmlElement)sender;
                // Here href is read with GetAttribute rather than through the MSHTML anchor
                // interface.
                if (e.EventType == "mouseover")
                    LinkOver(elem.GetAttribute("href"));
                else
                    if (e.EventType == "mouseup")
                        LinkClicked(elem.GetAttribute("href"));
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

    internal override void LoadProperty(string propertyName, string propertyValue)
    {
        // Only "UserLangs" triggers a rebuild, and its value is ignored.
        if (propertyName == "UserLangs")
            Generate();
    }
    #endregion

}
