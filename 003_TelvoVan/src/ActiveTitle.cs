/*
 * Renders an article header inside LinkedElement: an editable title, the sender's name, and a tool
 * panel holding keyword and language lists and a publish checkbox. Create builds the markup,
 * caches its elements and fills them from Property. It must run before LoadProperty and
 * SaveProperty, which move named values into and out of those elements.
 */
using System;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using PublicLib.Properties;
using TelvoVan.DotNetHelp;

public class ActiveTitle : HtmlBlockComponent
{
    HtmlElement elAuthor;
    HtmlElement elTitle;
    HtmlElement elKeywords;
    HtmlElement elLang;
    HtmlElement elAllowPub;
    HtmlElement elToolPanel;

    /// <summary>
    /// Outside edit mode the tool panel takes the Invisible class, so it shows only while editing.
    /// </summary>
    internal override void SetEditMode(bool state)
    {
        elTitle.SetAttribute("contentEditable", state.ToString());
        elTitle.SetAttribute("classname", state ? "TitleEditMode" : "");
        elToolPanel.SetAttribute("classname", state ? "ToolPanel" : "Invisible");
    }

    public override void Create()
    {
        string html = "<div class='header' id='a1'>"+
                    "<div id='Title' ></div>"+
                    "<font  style='font-size: 10pt;' >прислал: "+
                    "<span id='PubAuthor'></span></font></div>"+
                    "<div ID='ToolPanel' class='Invisible'>"+
                        "<table width='100%'>"+
                        "<tr>"+
                            "<td>"+
                                "<a id='KeywordsEdit' href='cmd' title='Изменить список категорий'>категории</a>: <span ID='Keywords'></span><br> "+
                                "<a id='LangEdit' href='cmd' title='Изменить список совместимых языков'>совместимость</a>: <span ID='Lang'></span></td>"+
                            "<td align='right'>" +
                                "<input id='AllowPUB' title='Отметьте чтобы статья была размещена на сервере TelvoVan' type='checkbox' />Разместить на сервере"+
                            "</td>"+
                        "</tr>"+
                        "</table>"+
                    "</div>";
        LinkedElement.InnerHtml = html;

        elToolPanel = GetSubElement("ToolPanel");

        elAuthor = GetSubElement("PubAuthor");
        elAuthor.InnerText = Property.Author;

        elTitle = GetSubElement("Title");
        elTitle.InnerText=Property.Title;

        elKeywords = GetSubElement("Keywords");
        // Keywords and Lang are stored wrapped in semicolons, as in ";VB;XML;", and are shown
        // without the outer pair, as "VB;XML".
        elKeywords.InnerText=WithoutPar(Property.Keywords);

        elLang = GetSubElement("Lang");
        elLang.InnerText=WithoutPar(Property.Lang);
        
        HtmlElement el = GetSubElement("KeywordsEdit");
        el.MouseUp  += KeywordsEdit;
        el = GetSubElement("LangEdit");
        el.MouseUp  +=LangEdit;

        elAllowPub = GetSubElement("AllowPUB");
        // Only the exact string "True" checks the box; any other value, "true" included, leaves it
        // unchecked.
        elAllowPub.SetAttribute("checked", Property.AllowPub=="True"?"true":"");
    }


    void LangEdit(object sender, HtmlElementEventArgs e)
    {
        // The dialog starts from the current list, and only an OK result writes its value back
        // through Property.
        frmLangEdit f = new frmLangEdit(Property.Lang);
        if (f.ShowDialog() == DialogResult.OK)
            Property.Lang = f.Lang;
    }


    void KeywordsEdit(object sender, HtmlElementEventArgs e)
    {
        frmKeywordsEdit f = new frmKeywordsEdit(Property.Keywords);
        if (f.ShowDialog() == DialogResult.OK)
            Property.Keywords = f.Keywords;
    }


    internal override void LoadProperty(string propertyName, string propertyValue)
    {
        // Each known name updates its element, and an unknown name changes nothing. Author is
        // written as HTML here but as text in Create.
        if (propertyName == "Author")
            elAuthor.InnerHtml=propertyValue;

        if (propertyName == "Title")
            elTitle.InnerText =propertyValue;
           
        if (propertyName == "AllowPUB")
            elAllowPub.SetAttribute("checked",propertyValue);

        if (propertyName == "Keywords")
            elKeywords.InnerHtml = WithoutPar(propertyValue);

        if (propertyName == "Lang")
            elLang.InnerHtml = WithoutPar(propertyValue);
    }

    internal override string SaveProperty(string propertyName)
    {
        // Returns null for names this header doesn't hold, so a caller asking several blocks can
        // move to the next one. Keywords and Lang get their outer semicolons back, so "VB;XML"
        // saves as ";VB;XML;".
        if (propertyName == "Author")
            return elAuthor.InnerHtml;

        if (propertyName == "Title")
            return elTitle.InnerText;

        // Any checked attribute other than "True" saves as "False".
        if (propertyName == "AllowPUB")
            return (elAllowPub.GetAttribute("checked") == "True") ? "True" : "False";

        if (propertyName == "Keywords")
            return ";" + elKeywords.InnerHtml + ";";

        if (propertyName == "Lang")
            return ";" + elLang.InnerHtml + ";";

        return null;
    }

    /// <summary>
    /// Strips at most one leading and one trailing semicolon, so ";;a;" becomes ";a" and ";"
    /// becomes an empty string. text must not be null.
    /// </summary>
    string WithoutPar(string text)
    {
        if (text.StartsWith(";"))
            text = text.Substring(1);

        if (text.EndsWith(";"))
            text = text.Substring(0, text.Length - 1);
        return text;
    }
}
