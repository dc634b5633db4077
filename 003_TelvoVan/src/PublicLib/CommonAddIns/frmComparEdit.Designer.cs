namespace PublicLib.CommonAddIns
{
    partial class frmComparEdit
    {
        internal System.Windows.Forms.Label Label1;
        internal System.Windows.Forms.Label Label2;
        internal System.Windows.Forms.Label Label3;
        internal System.Windows.Forms.TextBox TBOS;
        internal System.Windows.Forms.TextBox TBFramework;
        internal System.Windows.Forms.TextBox TBFrameworkCompact;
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
            this.Label1 = new System.Windows.Forms.Label();
            this.Label2 = new System.Windows.Forms.Label();
            this.Label3 = new System.Windows.Forms.Label();
            this.TBOS = new System.Windows.Forms.TextBox();
            this.TBFramework = new System.Windows.Forms.TextBox();
            this.TBFrameworkCompact = new System.Windows.Forms.TextBox();
            this.OK_Button = new System.Windows.Forms.Button();
            this.Cancel_Button = new System.Windows.Forms.Button();
            this.SuspendLayout();
            // 
            // Label1
            // 
            this.Label1.AutoSize = true;
            this.Label1.Location = new System.Drawing.Point(12, 15);
            this.Label1.Name = "Label1";
            this.Label1.Text = "Операционные системы:";
            // 
            // Label2
            // 
            this.Label2.AutoSize = true;
            this.Label2.Location = new System.Drawing.Point(12, 44);
            this.Label2.Name = "Label2";
            this.Label2.Text = ".Net Framework:";
            // 
            // Label3
            // 
            this.Label3.AutoSize = true;
            this.Label3.Location = new System.Drawing.Point(12, 73);
            this.Label3.Name = "Label3";
            this.Label3.Text = ".Net Compact Framework:";
            // 
            // TBOS
            // 
            this.TBOS.Location = new System.Drawing.Point(170, 12);
            this.TBOS.Name = "TBOS";
            this.TBOS.Size = new System.Drawing.Size(240, 20);
            this.TBOS.TabIndex = 0;
            // 
            // TBFramework
            // 
            this.TBFramework.Location = new System.Drawing.Point(170, 41);
            this.TBFramework.Name = "TBFramework";
            this.TBFramework.Size = new System.Drawing.Size(240, 20);
            this.TBFramework.TabIndex = 1;
            // 
            // TBFrameworkCompact
            // 
            this.TBFrameworkCompact.Location = new System.Drawing.Point(170, 70);
            this.TBFrameworkCompact.Name = "TBFrameworkCompact";
            this.TBFrameworkCompact.Size = new System.Drawing.Size(240, 20);
            this.TBFrameworkCompact.TabIndex = 2;
            // 
            // OK_Button
            // 
            this.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK;
            this.OK_Button.Location = new System.Drawing.Point(270, 104);
            this.OK_Button.Name = "OK_Button";
            this.OK_Button.Size = new System.Drawing.Size(67, 25);
            this.OK_Button.TabIndex = 3;
            this.OK_Button.Text = "OK";
            // 
            // Cancel_Button
            // 
            this.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.Cancel_Button.Location = new System.Drawing.Point(343, 104);
            this.Cancel_Button.Name = "Cancel_Button";
            this.Cancel_Button.Size = new System.Drawing.Size(67, 25);
            this.Cancel_Button.TabIndex = 4;
            this.Cancel_Button.Text = "Отмена";
            // 
            // frmComparEdit
            // 
            this.AcceptButton = this.OK_Button;
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.CancelButton = this.Cancel_Button;
            this.ClientSize = new System.Drawing.Size(422, 138);
            this.Controls.Add(this.Label1);
            this.Controls.Add(this.Label2);
            this.Controls.Add(this.Label3);
            this.Controls.Add(this.TBOS);
            this.Controls.Add(this.TBFramework);
            this.Controls.Add(this.TBFrameworkCompact);
            this.Controls.Add(this.OK_Button);
            this.Controls.Add(this.Cancel_Button);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "frmComparEdit";
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "Совместимость";
            this.ResumeLayout(false);
            this.PerformLayout();
        }
    }
}
