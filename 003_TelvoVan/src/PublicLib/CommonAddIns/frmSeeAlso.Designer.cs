namespace PublicLib.CommonAddIns
{
    partial class frmSeeAlso
    {
        internal System.Windows.Forms.ListBox LBItems;
        internal System.Windows.Forms.Label Label1;
        internal System.Windows.Forms.Label Label2;
        internal System.Windows.Forms.TextBox TBName;
        internal System.Windows.Forms.TextBox TBHref;
        internal System.Windows.Forms.Button BtnAdd;
        internal System.Windows.Forms.Button BtnEdit;
        internal System.Windows.Forms.Button BtnDel;
        internal System.Windows.Forms.Button OK_Button;
        internal System.Windows.Forms.Button Cancel_Button;
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            this.LBItems = new System.Windows.Forms.ListBox();
            this.Label1 = new System.Windows.Forms.Label();
            this.Label2 = new System.Windows.Forms.Label();
            this.TBName = new System.Windows.Forms.TextBox();
            this.TBHref = new System.Windows.Forms.TextBox();
            this.BtnAdd = new System.Windows.Forms.Button();
            this.BtnEdit = new System.Windows.Forms.Button();
            this.BtnDel = new System.Windows.Forms.Button();
            this.OK_Button = new System.Windows.Forms.Button();
            this.Cancel_Button = new System.Windows.Forms.Button();
            this.SuspendLayout();
            // 
            // LBItems
            // 
            this.LBItems.FormattingEnabled = true;
            this.LBItems.Location = new System.Drawing.Point(12, 12);
            this.LBItems.Name = "LBItems";
            this.LBItems.Size = new System.Drawing.Size(396, 121);
            this.LBItems.TabIndex = 0;
            this.LBItems.SelectedIndexChanged += new System.EventHandler(this.LBItems_SelectedIndexChanged);
            // 
            // Label1
            // 
            this.Label1.AutoSize = true;
            this.Label1.Location = new System.Drawing.Point(12, 146);
            this.Label1.Name = "Label1";
            this.Label1.Text = "Название:";
            // 
            // Label2
            // 
            this.Label2.AutoSize = true;
            this.Label2.Location = new System.Drawing.Point(12, 172);
            this.Label2.Name = "Label2";
            this.Label2.Text = "Адрес:";
            // 
            // TBName
            // 
            this.TBName.Location = new System.Drawing.Point(80, 143);
            this.TBName.Name = "TBName";
            this.TBName.Size = new System.Drawing.Size(328, 20);
            this.TBName.TabIndex = 1;
            // 
            // TBHref
            // 
            this.TBHref.Location = new System.Drawing.Point(80, 169);
            this.TBHref.Name = "TBHref";
            this.TBHref.Size = new System.Drawing.Size(328, 20);
            this.TBHref.TabIndex = 2;
            // 
            // BtnAdd
            // 
            this.BtnAdd.Location = new System.Drawing.Point(80, 197);
            this.BtnAdd.Name = "BtnAdd";
            this.BtnAdd.Size = new System.Drawing.Size(90, 25);
            this.BtnAdd.TabIndex = 3;
            this.BtnAdd.Text = "Добавить";
            this.BtnAdd.Click += new System.EventHandler(this.BtnAdd_Click);
            // 
            // BtnEdit
            // 
            this.BtnEdit.Location = new System.Drawing.Point(176, 197);
            this.BtnEdit.Name = "BtnEdit";
            this.BtnEdit.Size = new System.Drawing.Size(90, 25);
            this.BtnEdit.TabIndex = 4;
            this.BtnEdit.Text = "Изменить";
            this.BtnEdit.Click += new System.EventHandler(this.BtnEdit_Click);
            // 
            // BtnDel
            // 
            this.BtnDel.Location = new System.Drawing.Point(272, 197);
            this.BtnDel.Name = "BtnDel";
            this.BtnDel.Size = new System.Drawing.Size(90, 25);
            this.BtnDel.TabIndex = 5;
            this.BtnDel.Text = "Удалить";
            this.BtnDel.Click += new System.EventHandler(this.BtnDel_Click);
            // 
            // OK_Button
            // 
            this.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK;
            this.OK_Button.Location = new System.Drawing.Point(268, 236);
            this.OK_Button.Name = "OK_Button";
            this.OK_Button.Size = new System.Drawing.Size(67, 25);
            this.OK_Button.TabIndex = 6;
            this.OK_Button.Text = "OK";
            // 
            // Cancel_Button
            // 
            this.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.Cancel_Button.Location = new System.Drawing.Point(341, 236);
            this.Cancel_Button.Name = "Cancel_Button";
            this.Cancel_Button.Size = new System.Drawing.Size(67, 25);
            this.Cancel_Button.TabIndex = 7;
            this.Cancel_Button.Text = "Отмена";
            // 
            // frmSeeAlso
            // 
            this.AcceptButton = this.OK_Button;
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.CancelButton = this.Cancel_Button;
            this.ClientSize = new System.Drawing.Size(420, 270);
            this.Controls.Add(this.LBItems);
            this.Controls.Add(this.Label1);
            this.Controls.Add(this.Label2);
            this.Controls.Add(this.TBName);
            this.Controls.Add(this.TBHref);
            this.Controls.Add(this.BtnAdd);
            this.Controls.Add(this.BtnEdit);
            this.Controls.Add(this.BtnDel);
            this.Controls.Add(this.OK_Button);
            this.Controls.Add(this.Cancel_Button);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "frmSeeAlso";
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "Смотри также";
            this.ResumeLayout(false);
            this.PerformLayout();
        }
    }
}
