/*
 * Shows a compatibility block inside an HTML element, with rows for operating systems, .NET
 * Framework and .NET Compact Framework and an edit link. Create keeps any values already in the
 * element's sub-elements, rebuilds the markup, and then writes those values back into the new
 * spans. The edit link opens a dialog that starts with the current values and writes them back
 * only when the user confirms. SetVis runs after each change to show or hide rows and the whole
 * block through the classname attribute.
 */
using System.Windows.Forms;

public class ContentCompar : TelvoVan.DotNetHelp.HtmlBlockComponent
{
    private HtmlElement elemCompFramework;
    private HtmlElement elemCompFrameworkValue;
    private HtmlElement elemEdit;
    private HtmlElement elemFramework;
    private HtmlElement elemFrameworkValue;
    private HtmlElement elemOS;
    private HtmlElement elemOSValue;

    public ContentCompar()
    {
    }

    public override void Create()
    {
        // Empty strings are the defaults when a value span is not found, for example when the
        // element has no markup yet.
        string comparOS = "";
        string comparFramework = "";
        string comparFrameworkCompact = "";
        // The old values must be read here, before the InnerHtml assignment below replaces the
        // element's content.
        this.elemOSValue = base.GetSubElement("OSValue");
        if (this.elemOSValue != null)
        {
            comparOS = this.elemOSValue.InnerText;
        }
        this.elemFrameworkValue = base.GetSubElement("FrameworkValue");
        if (this.elemFrameworkValue != null)
        {
            comparFramework = this.elemFrameworkValue.InnerText;
        }
        this.elemCompFrameworkValue = base.GetSubElement("FrameworkCompValue");
        if (this.elemCompFrameworkValue != null)
        {
            comparFrameworkCompact = this.elemCompFrameworkValue.InnerText;
        }
        // The ids in this fragment must match the names passed to GetSubElement below, or those
        // lookups will not find the spans.
        string strFrag = "<strong>Совместимость:</strong> <span id='Edit'>(<a href='cmd:edit'>Правка</a>)</span><br><div class='ListParameters'><span id='OS'>&nbsp;&nbsp;&nbsp;<em>Операционные системы:</em> <span id='OSValue'></span><br></span><span id='Framework'>&nbsp;&nbsp;&nbsp;<em>.Net Framework:</em> <span id='FrameworkValue'></span><br></span><span id='FrameworkComp'>&nbsp;&nbsp;&nbsp;<em>.Net Compact Framework:</em> <span id='FrameworkCompValue'></span></span>&nbsp;</div>";
        base.LinkedElement.InnerHtml = strFrag;
        base.LinkedElement.SetAttribute("contenteditable", "false");
        base.LinkedElement.SetAttribute("hideFocus", "hideFocus");
        base.LinkedElement.SetAttribute("unselectable", "on");
        // The references are fetched again so that every field points into the markup that was
        // just inserted.
        this.elemOS = base.GetSubElement("OS");
        this.elemFramework = base.GetSubElement("Framework");
        this.elemCompFramework = base.GetSubElement("FrameworkComp");
        this.elemEdit = base.GetSubElement("Edit");
        this.elemOSValue = base.GetSubElement("OSValue");
        this.elemFrameworkValue = base.GetSubElement("FrameworkValue");
        this.elemCompFrameworkValue = base.GetSubElement("FrameworkCompValue");
        this.elemOSValue.InnerText = comparOS;
        this.elemFrameworkValue.InnerText = comparFramework;
        this.elemCompFrameworkValue.InnerText = comparFrameworkCompact;
        this.elemEdit.Click += new HtmlElementEventHandler(this.elemEdit_Click);
        this.SetVis();
    }

    /// <summary>
    /// The dialog gets copies of the three texts, so Cancel leaves the block unchanged.
    /// </summary>
    private void elemEdit_Click(object sender, HtmlElementEventArgs e)
    {
        PublicLib.CommonAddIns.frmComparEdit frmCompar = new PublicLib.CommonAddIns.frmComparEdit();
        frmCompar.comparOS = this.elemOSValue.InnerText;
        frmCompar.comparFrameworkCompact = this.elemCompFrameworkValue.InnerText;
        frmCompar.comparFramework = this.elemFrameworkValue.InnerText;
        if (frmCompar.ShowDialog() == DialogResult.OK)
        {
            this.elemOSValue.InnerText = frmCompar.comparOS;
            this.elemCompFrameworkValue.InnerText = frmCompar.comparFrameworkCompact;
            this.elemFrameworkValue.InnerText = frmCompar.comparFramework;
            this.SetVis();
        }
    }

    internal override void SetEditMode(bool state)
    {
        base.SetEditMode(state);
        // The edit link is visible only in edit mode.
        this.elemEdit.SetAttribute("classname", state ? "" : "invisible");
        this.SetVis();
    }

    private void SetVis()
    {
        // A row gets the "invisible" class only when its value span's InnerText is null.
        this.elemOS.SetAttribute("classname", (this.elemOSValue.InnerText != null) ? "" : "invisible");
        this.elemFramework.SetAttribute("classname", (this.elemFrameworkValue.InnerText != null) ? "" : "invisible");
        this.elemCompFramework.SetAttribute("classname", (this.elemCompFrameworkValue.InnerText != null) ? "" : "invisible");
        // Outside edit mode, the whole block is hidden only when all three values are null. In
        // edit mode it always stays visible, so the edit link can still be reached.
        if (!base.EditMode)
        {
            base.LinkedElement.SetAttribute("classname", ((this.elemOSValue.InnerText != null) || (this.elemFrameworkValue.InnerText != null)) || (this.elemCompFrameworkValue.InnerText != null) ? "" : "invisible");
        }
        else
        {
            base.LinkedElement.SetAttribute("classname", "");
        }
    }
}
