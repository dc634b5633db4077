/*
 * Lists every language row of Common.DSLocal in a sorted checked list. It ticks each name found
 * between semicolons in the string passed in, and reading Lang rebuilds that semicolon-wrapped
 * string from the ticked items.
 */
using System;
using System.Windows.Forms;
using TelvoVan.DotNetHelp;

public partial class frmLangEdit : Form {
    private string _Lang;

    public frmLangEdit(string lang) {
        this.InitializeComponent();
        this._Lang = lang;
    }

    private void frmLangEdit_Load(object sender, EventArgs e) {
        foreach (DSLocal.LangRow l in Common.DSLocal.Lang)
            this.CLBLang.Items.Add(l.Name, this._Lang.Contains(";" + l.Name + ";"));
    }

    /// <summary>
    /// The ticked languages in the stored form ";Visual C#;XML;".
    /// </summary>
    public string Lang {
        get {
            // Reading Lang overwrites _Lang each time; with nothing ticked it returns ";;".
            _Lang = "";
            foreach (string s in CLBLang.CheckedItems) {
                if (_Lang.Length > 0) _Lang += ";";
                _Lang += s;
            }
            return ";" + _Lang + ";";
        }
    }
}
