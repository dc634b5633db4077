partial class frmLangEdit {
    internal System.Windows.Forms.CheckedListBox CLBLang;
    internal System.Windows.Forms.Button OK_Button;
    internal System.Windows.Forms.Button Cancel_Button;
    private System.ComponentModel.IContainer components = null;

    protected override void Dispose(bool disposing) {
        if (disposing && (this.components != null)) {
            this.components.Dispose();
        }
        base.Dispose(disposing);
    }

    private void InitializeComponent() {
        this.CLBLang = new System.Windows.Forms.CheckedListBox();
        this.OK_Button = new System.Windows.Forms.Button();
        this.Cancel_Button = new System.Windows.Forms.Button();
        this.SuspendLayout();
        // 
        // CLBLang
        // 
        this.CLBLang.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)
        | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right)));
        this.CLBLang.CheckOnClick = true;
        this.CLBLang.Location = new System.Drawing.Point(12, 12);
        this.CLBLang.Name = "CLBLang";
        this.CLBLang.Size = new System.Drawing.Size(226, 184);
        this.CLBLang.Sorted = true;
        this.CLBLang.TabIndex = 0;
        // 
        // OK_Button
        // 
        this.OK_Button.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
        this.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK;
        this.OK_Button.Location = new System.Drawing.Point(98, 206);
        this.OK_Button.Name = "OK_Button";
        this.OK_Button.Size = new System.Drawing.Size(67, 25);
        this.OK_Button.TabIndex = 1;
        this.OK_Button.Text = "OK";
        // 
        // Cancel_Button
        // 
        this.Cancel_Button.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
        this.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel;
        this.Cancel_Button.Location = new System.Drawing.Point(171, 206);
        this.Cancel_Button.Name = "Cancel_Button";
        this.Cancel_Button.Size = new System.Drawing.Size(67, 25);
        this.Cancel_Button.TabIndex = 2;
        this.Cancel_Button.Text = "Отмена";
        // 
        // frmLangEdit
        // 
        this.AcceptButton = this.OK_Button;
        this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
        this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
        this.CancelButton = this.Cancel_Button;
        this.ClientSize = new System.Drawing.Size(250, 240);
        this.ControlBox = false;
        this.Controls.Add(this.CLBLang);
        this.Controls.Add(this.OK_Button);
        this.Controls.Add(this.Cancel_Button);
        this.Name = "frmLangEdit";
        this.ShowInTaskbar = false;
        this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
        this.Text = "Совместимые языки";
        this.Load += new System.EventHandler(this.frmLangEdit_Load);
        this.ResumeLayout(false);
    }
}
