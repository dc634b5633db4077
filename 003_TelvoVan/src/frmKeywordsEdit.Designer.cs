using System;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;

public class frmKeywordsEdit : global::System.Windows.Forms.Form {
    private string _Keywords;
    internal virtual global::System.Windows.Forms.Label Label2 { get; set; }
    internal virtual global::System.Windows.Forms.Label Label1 { get; set; }
    internal virtual global::System.Windows.Forms.Button BtnDelAll { get; set; }
    internal virtual global::System.Windows.Forms.Button BtnAddAll { get; set; }
    internal virtual global::System.Windows.Forms.Button BtnDel { get; set; }
    internal virtual global::System.Windows.Forms.Button BtnAdd { get; set; }
    internal virtual global::System.Windows.Forms.ListBox LBSelItems { get; set; }
    internal virtual global::System.Windows.Forms.Button OK_Button { get; set; }
    internal virtual global::System.Windows.Forms.ListBox LBItems { get; set; }
    private global::System.Windows.Forms.TableLayoutPanel TableLayoutPanel1;
    internal virtual global::System.Windows.Forms.BindingSource BindingSource1 { get; set; }
    private global::TelvoVan.DotNetHelp.DSLocal ds1;
    private global::TelvoVan.DotNetHelp.DSLocalTableAdapters.KeywordsListTableAdapter keywordsTableAdapter1;
    internal virtual global::System.Windows.Forms.Button Cancel_Button { get; set; }
    private global::System.ComponentModel.IContainer components = null;

    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    public frmKeywordsEdit(string keywords) {
        this.InitializeComponent();
        this._Keywords = keywords;
    }

    private void frmKeywordsEdit_Load(object sender, global::System.EventArgs e) {
        this.keywordsTableAdapter1.Fill(this.ds1.KeywordsList);
        foreach (TelvoVan.DotNetHelp.DSLocal.KeywordsListRow k in ds1.KeywordsList) {
            if (this._Keywords.Contains(";" + k.FullName + ";")) {
                this.LBSelItems.Items.Add(k.FullName);
            } else {
                this.LBItems.Items.Add(k.FullName);
            }
        }
        Show();
    }

    public string Keywords {
        get {
            _Keywords = "";
            foreach (string s in LBSelItems.Items) {
                if (_Keywords.Length > 0) _Keywords += ";";
                _Keywords += s;
            }
            return ";" + _Keywords + ";";
        }
        set { _Keywords = value; }
    }

    private void BtnAdd_Click(object sender, global::System.EventArgs e) {
        if (LBItems.SelectedItem != null) {
            LBSelItems.Items.Add(LBItems.Text);
            LBItems.Items.Remove(LBItems.SelectedItem);
        }
    }

    private void BtnDel_Click(object sender, global::System.EventArgs e) {
        if (LBSelItems.SelectedItem != null) {
            LBItems.Items.Add(LBSelItems.Text);
            LBSelItems.Items.Remove(LBSelItems.SelectedItem);
        }
    }

    private void BtnAddAll_Click(object sender, global::System.EventArgs e) {
        foreach (string Str in LBItems.Items)
            LBSelItems.Items.Add(Str);
        LBItems.Items.Clear();
    }

    private void BtnDelAll_Click(object sender, global::System.EventArgs e) {
        foreach (string Str in LBSelItems.Items)
            LBItems.Items.Add(Str);
        LBSelItems.Items.Clear();
    }

    private void LBItems_MouseDoubleClick(object sender, global::System.Windows.Forms.MouseEventArgs e) {
        BtnAdd_Click(this.LBItems, null);
    }

    private void LBSelItems_MouseDoubleClick(object sender, global::System.Windows.Forms.MouseEventArgs e) {
        BtnDel_Click(this.LBSelItems, null);
    }

    #region Windows Form Designer generated code

    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    protected override void Dispose(bool disposing) {
        if (disposing && (this.components != null)) {
            this.components.Dispose();
        }
        base.Dispose(disposing);
    }

    private void InitializeComponent() {
        this.components = new global::System.ComponentModel.Container();
        this.Label2 = new global::System.Windows.Forms.Label();
        this.Label1 = new global::System.Windows.Forms.Label();
        this.BtnDelAll = new global::System.Windows.Forms.Button();
        this.BtnAddAll = new global::System.Windows.Forms.Button();
        this.BtnDel = new global::System.Windows.Forms.Button();
        this.BtnAdd = new global::System.Windows.Forms.Button();
        this.LBSelItems = new global::System.Windows.Forms.ListBox();
        this.OK_Button = new global::System.Windows.Forms.Button();
        this.LBItems = new global::System.Windows.Forms.ListBox();
        this.TableLayoutPanel1 = new global::System.Windows.Forms.TableLayoutPanel();
        this.Cancel_Button = new global::System.Windows.Forms.Button();
        this.BindingSource1 = new global::System.Windows.Forms.BindingSource(this.components);
        this.ds1 = new global::TelvoVan.DotNetHelp.DSLocal();
        this.keywordsTableAdapter1 = new global::TelvoVan.DotNetHelp.DSLocalTableAdapters.KeywordsListTableAdapter();
        this.TableLayoutPanel1.SuspendLayout();
        ((global::System.ComponentModel.ISupportInitialize)(this.BindingSource1)).BeginInit();
        ((global::System.ComponentModel.ISupportInitialize)(this.ds1)).BeginInit();
        this.SuspendLayout();
        // 
        // Label2
        // 
        this.Label2.Anchor = ((global::System.Windows.Forms.AnchorStyles)((global::System.Windows.Forms.AnchorStyles.Top | global::System.Windows.Forms.AnchorStyles.Right)));
        this.Label2.AutoSize = true;
        this.Label2.Location = new global::System.Drawing.Point(341, -26);
        this.Label2.Name = "Label2";
        this.Label2.Size = new global::System.Drawing.Size(120, 13);
        this.Label2.TabIndex = 17;
        this.Label2.Text = "выбранные категории";
        // 
        // Label1
        // 
        this.Label1.AutoSize = true;
        this.Label1.Location = new global::System.Drawing.Point(57, -26);
        this.Label1.Name = "Label1";
        this.Label1.Size = new global::System.Drawing.Size(80, 13);
        this.Label1.TabIndex = 16;
        this.Label1.Text = "все категории";
        // 
        // BtnDelAll
        // 
        this.BtnDelAll.Anchor = ((global::System.Windows.Forms.AnchorStyles)((global::System.Windows.Forms.AnchorStyles.Left | global::System.Windows.Forms.AnchorStyles.Right)));
        this.BtnDelAll.Location = new global::System.Drawing.Point(157, 182);
        this.BtnDelAll.Name = "BtnDelAll";
        this.BtnDelAll.Size = new global::System.Drawing.Size(133, 23);
        this.BtnDelAll.TabIndex = 15;
        this.BtnDelAll.Text = "<< Удалить все";
        this.BtnDelAll.UseVisualStyleBackColor = true;
        this.BtnDelAll.Click += new global::System.EventHandler(this.BtnDelAll_Click);
        // 
        // BtnAddAll
        // 
        this.BtnAddAll.Anchor = ((global::System.Windows.Forms.AnchorStyles)((global::System.Windows.Forms.AnchorStyles.Left | global::System.Windows.Forms.AnchorStyles.Right)));
        this.BtnAddAll.Location = new global::System.Drawing.Point(157, 153);
        this.BtnAddAll.Name = "BtnAddAll";
        this.BtnAddAll.Size = new global::System.Drawing.Size(133, 23);
        this.BtnAddAll.TabIndex = 14;
        this.BtnAddAll.Text = "Добавить все >>";
        this.BtnAddAll.UseVisualStyleBackColor = true;
        this.BtnAddAll.Click += new global::System.EventHandler(this.BtnAddAll_Click);
        // 
        // BtnDel
        // 
        this.BtnDel.Anchor = ((global::System.Windows.Forms.AnchorStyles)((global::System.Windows.Forms.AnchorStyles.Left | global::System.Windows.Forms.AnchorStyles.Right)));
        this.BtnDel.Location = new global::System.Drawing.Point(157, 96);
        this.BtnDel.Name = "BtnDel";
        this.BtnDel.Size = new global::System.Drawing.Size(133, 23);
        this.BtnDel.TabIndex = 13;
        this.BtnDel.Text = "< Удалить";
        this.BtnDel.UseVisualStyleBackColor = true;
        this.BtnDel.Click += new global::System.EventHandler(this.BtnDel_Click);
        // 
        // BtnAdd
        // 
        this.BtnAdd.Anchor = ((global::System.Windows.Forms.AnchorStyles)((global::System.Windows.Forms.AnchorStyles.Left | global::System.Windows.Forms.AnchorStyles.Right)));
        this.BtnAdd.Location = new global::System.Drawing.Point(157, 67);
        this.BtnAdd.Name = "BtnAdd";
        this.BtnAdd.Size = new global::System.Drawing.Size(133, 23);
        this.BtnAdd.TabIndex = 12;
        this.BtnAdd.Text = "Добавить >";
        this.BtnAdd.UseVisualStyleBackColor = true;
        this.BtnAdd.Click += new global::System.EventHandler(this.BtnAdd_Click);
        // 
        // LBSelItems
        // 
        this.LBSelItems.Anchor = ((global::System.Windows.Forms.AnchorStyles)(((global::System.Windows.Forms.AnchorStyles.Top | global::System.Windows.Forms.AnchorStyles.Bottom) 
        | global::System.Windows.Forms.AnchorStyles.Right)));
        this.LBSelItems.FormattingEnabled = true;
        this.LBSelItems.Location = new global::System.Drawing.Point(296, 12);
        this.LBSelItems.Name = "LBSelItems";
        this.LBSelItems.Size = new global::System.Drawing.Size(139, 290);
        this.LBSelItems.Sorted = true;
        this.LBSelItems.TabIndex = 11;
        this.LBSelItems.MouseDoubleClick += new global::System.Windows.Forms.MouseEventHandler(this.LBSelItems_MouseDoubleClick);
        // 
        // OK_Button
        // 
        this.OK_Button.Anchor = global::System.Windows.Forms.AnchorStyles.None;
        this.OK_Button.DialogResult = global::System.Windows.Forms.DialogResult.OK;
        this.OK_Button.Location = new global::System.Drawing.Point(7, 3);
        this.OK_Button.Name = "OK_Button";
        this.OK_Button.Size = new global::System.Drawing.Size(67, 25);
        this.OK_Button.TabIndex = 0;
        this.OK_Button.Text = "OK";
        // 
        // LBItems
        // 
        this.LBItems.Anchor = ((global::System.Windows.Forms.AnchorStyles)(((global::System.Windows.Forms.AnchorStyles.Top | global::System.Windows.Forms.AnchorStyles.Bottom) 
        | global::System.Windows.Forms.AnchorStyles.Left)));
        this.LBItems.FormattingEnabled = true;
        this.LBItems.Location = new global::System.Drawing.Point(12, 12);
        this.LBItems.Name = "LBItems";
        this.LBItems.Size = new global::System.Drawing.Size(139, 290);
        this.LBItems.Sorted = true;
        this.LBItems.TabIndex = 10;
        this.LBItems.MouseDoubleClick += new global::System.Windows.Forms.MouseEventHandler(this.LBItems_MouseDoubleClick);
        // 
        // TableLayoutPanel1
        // 
        this.TableLayoutPanel1.Anchor = ((global::System.Windows.Forms.AnchorStyles)((global::System.Windows.Forms.AnchorStyles.Bottom | global::System.Windows.Forms.AnchorStyles.Right)));
        this.TableLayoutPanel1.ColumnCount = 2;
        this.TableLayoutPanel1.ColumnStyles.Add(new global::System.Windows.Forms.ColumnStyle(global::System.Windows.Forms.SizeType.Percent, 50F));
        this.TableLayoutPanel1.ColumnStyles.Add(new global::System.Windows.Forms.ColumnStyle(global::System.Windows.Forms.SizeType.Percent, 50F));
        this.TableLayoutPanel1.Controls.Add(this.Cancel_Button, 1, 0);
        this.TableLayoutPanel1.Controls.Add(this.OK_Button, 0, 0);
        this.TableLayoutPanel1.Location = new global::System.Drawing.Point(273, 313);
        this.TableLayoutPanel1.Name = "TableLayoutPanel1";
        this.TableLayoutPanel1.RowCount = 1;
        this.TableLayoutPanel1.RowStyles.Add(new global::System.Windows.Forms.RowStyle(global::System.Windows.Forms.SizeType.Absolute, 20F));
        this.TableLayoutPanel1.Size = new global::System.Drawing.Size(162, 31);
        this.TableLayoutPanel1.TabIndex = 0;
        // 
        // Cancel_Button
        // 
        this.Cancel_Button.Anchor = global::System.Windows.Forms.AnchorStyles.None;
        this.Cancel_Button.DialogResult = global::System.Windows.Forms.DialogResult.Cancel;
        this.Cancel_Button.Location = new global::System.Drawing.Point(88, 3);
        this.Cancel_Button.Name = "Cancel_Button";
        this.Cancel_Button.Size = new global::System.Drawing.Size(67, 25);
        this.Cancel_Button.TabIndex = 2;
        this.Cancel_Button.Text = "Отмена";
        // 
        // BindingSource1
        // 
        this.BindingSource1.DataMember = "KeywordsList";
        this.BindingSource1.DataSource = this.ds1;
        // 
        // ds1
        // 
        this.ds1.DataSetName = "DS";
        this.ds1.SchemaSerializationMode = global::System.Data.SchemaSerializationMode.IncludeSchema;
        // 
        // keywordsTableAdapter1
        // 
        this.keywordsTableAdapter1.ClearBeforeFill = true;
        // 
        // frmKeywordsEdit
        // 
        this.AcceptButton = this.OK_Button;
        this.AutoScaleDimensions = new global::System.Drawing.SizeF(6F, 13F);
        this.AutoScaleMode = global::System.Windows.Forms.AutoScaleMode.Font;
        this.CancelButton = this.Cancel_Button;
        this.ClientSize = new global::System.Drawing.Size(441, 347);
        this.ControlBox = false;
        this.Controls.Add(this.BtnAdd);
        this.Controls.Add(this.BtnAddAll);
        this.Controls.Add(this.BtnDel);
        this.Controls.Add(this.BtnDelAll);
        this.Controls.Add(this.TableLayoutPanel1);
        this.Controls.Add(this.LBItems);
        this.Controls.Add(this.LBSelItems);
        this.Name = "frmKeywordsEdit";
        this.ShowInTaskbar = false;
        this.StartPosition = global::System.Windows.Forms.FormStartPosition.CenterParent;
        this.Text = "Ключевые слова";
        this.Load += new global::System.EventHandler(this.frmKeywordsEdit_Load);
        this.TableLayoutPanel1.ResumeLayout(false);
        ((global::System.ComponentModel.ISupportInitialize)(this.BindingSource1)).EndInit();
        ((global::System.ComponentModel.ISupportInitialize)(this.ds1)).EndInit();
        this.ResumeLayout(false);

    }

    #endregion
}
