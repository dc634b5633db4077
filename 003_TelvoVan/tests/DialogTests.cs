/*
 * Drives the dialogs and a property bag without a user. Each test builds a form, shows it, reaches
 * its controls by designer name through Ctl, changes them as a user would and checks the public
 * result. For frmLangEdit, Show is what raises Load and fills the list.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using PublicLib.CommonAddIns;
using TelvoVan.DotNetHelp;
using Xunit;

public class DialogTests
{
    /// <summary>
    /// Finds only direct children of the form by Name; a missing name gives null, which the cast
    /// passes on, and a control of another type makes the cast throw.
    /// </summary>
    static T Ctl<T>(Form f, string name) where T : Control
    {
        return (T)f.Controls[name];
    }

    [Fact]
    public void LangEdit_UntickOne()
    {
        DSLocal ds = new DSLocal();
        foreach (string n in new[] { "Visual C#", "XML", "ASP.Net" })
            ds.Lang.AddLangRow(Guid.NewGuid(), 0, false, false, DateTime.Now, false, DateTime.Now, n);
        // The Load handler reads Common.DSLocal, so it has to be set before Show.
        Common.DSLocal = ds;
        frmLangEdit f = new frmLangEdit(";Visual C#;XML;");
        f.Show();
        CheckedListBox clb = Ctl<CheckedListBox>(f, "CLBLang");
        // XML starts ticked from the constructor string and is unticked here, so of the three rows
        // only Visual C# stays ticked, giving ";Visual C#;".
        clb.SetItemChecked(clb.Items.IndexOf("XML"), false);
        Assert.Equal(";Visual C#;", f.Lang);
        f.Close();
    }

    [Fact]
    public void ComparEdit_RoundTrip()
    {
        frmComparEdit f = new frmComparEdit();
        f.comparOS = "Windows XP";
        f.comparFramework = "2.0";
        f.comparFrameworkCompact = "";
        f.Show();
        Ctl<TextBox>(f, "TBFrameworkCompact").Text = "1.0";
        // Clicking a button whose DialogResult is OK sets the form's DialogResult, which the next
        // assert reads.
        Ctl<Button>(f, "OK_Button").PerformClick();
        Assert.Equal(DialogResult.OK, f.DialogResult);
        Assert.Equal("Windows XP|2.0|1.0", f.comparOS + "|" + f.comparFramework + "|" + f.comparFrameworkCompact);
        f.Close();
    }

    [Fact]
    public void SeeAlso_AddEditRemove()
    {
        frmSeeAlso f = new frmSeeAlso();
        f.Items = new List<Link> { new Link { name = "a", href = "MFHUIN:1" }, new Link { name = "b", href = "MFHUIN:2" } };
        f.Show();
        ListBox lb = Ctl<ListBox>(f, "LBItems");
        lb.SelectedIndex = 1;
        Ctl<Button>(f, "BtnDel").PerformClick();
        // Selecting index 0 copies "a" and "MFHUIN:1" into the boxes, so the edit below keeps that
        // href and changes only the name to "A"; after Add the list is A then c, since b was
        // deleted.
        lb.SelectedIndex = 0;
        Ctl<TextBox>(f, "TBName").Text = "A";
        Ctl<Button>(f, "BtnEdit").PerformClick();
        Ctl<TextBox>(f, "TBName").Text = "c";
        Ctl<TextBox>(f, "TBHref").Text = "http://c/";
        Ctl<Button>(f, "BtnAdd").PerformClick();
        Assert.Equal("A MFHUIN:1;c http://c/;", string.Concat(f.Items.ConvertAll(l => l.name + " " + l.href + ";")));
        f.Close();
    }

    [Fact]
    public void PropertyBag_NoBlocks()
    {
        PropertyBag bag = new HTMLBlocksCollection().PropertyBag;
        bag.Title = "Статья";
        Assert.Equal("Статья", bag.Title);
        Assert.Equal("false", bag.AllowPub);
    }
}
