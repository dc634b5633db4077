Partial Class FrmPub
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub 'Dispose

    Private components As System.ComponentModel.IContainer

    Friend WithEvents DsLocal As TelvoVan.DotNetHelp.DSLocal
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents BtnForward As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents LnkReg As System.Windows.Forms.LinkLabel
    Friend WithEvents LblCaption As System.Windows.Forms.Label
    Friend WithEvents PnlStep0 As System.Windows.Forms.Panel
    Friend WithEvents PnlStep1 As System.Windows.Forms.Panel
    Friend WithEvents RBPub As System.Windows.Forms.RadioButton
    Friend WithEvents RBDownload As System.Windows.Forms.RadioButton
    Friend WithEvents LblProcess As System.Windows.Forms.Label
    Friend WithEvents CHState As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PnlStep2 As System.Windows.Forms.Panel
    Friend WithEvents LVJournal As System.Windows.Forms.ListView
    Friend WithEvents Progress As System.Windows.Forms.ProgressBar
    Friend WithEvents CHAction As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel2 As System.Windows.Forms.Panel

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = _
        New System.ComponentModel.ComponentResourceManager(GetType(FrmPub))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.LnkReg = New System.Windows.Forms.LinkLabel
        Me.BtnBack = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.BtnForward = New System.Windows.Forms.Button
        Me.LblCaption = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PnlStep0 = New System.Windows.Forms.Panel
        Me.PnlStep1 = New System.Windows.Forms.Panel
        Me.RBDownload = New System.Windows.Forms.RadioButton
        Me.RBPub = New System.Windows.Forms.RadioButton
        Me.PnlStep2 = New System.Windows.Forms.Panel
        Me.LVJournal = New System.Windows.Forms.ListView
        Me.CHAction = New System.Windows.Forms.ColumnHeader
        Me.CHState = New System.Windows.Forms.ColumnHeader
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Progress = New System.Windows.Forms.ProgressBar
        Me.LblProcess = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.DsLocal = New TelvoVan.DotNetHelp.DSLocal
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.PnlStep0.SuspendLayout()
        Me.PnlStep1.SuspendLayout()
        Me.PnlStep2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DsLocal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(193, Byte), Integer))
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'LnkReg
        '
        resources.ApplyResources(Me.LnkReg, "LnkReg")
        Me.LnkReg.Name = "LnkReg"
        Me.LnkReg.TabStop = True
        Me.LnkReg.UseCompatibleTextRendering = True
        '
        'BtnBack
        '
        resources.ApplyResources(Me.BtnBack, "BtnBack")
        Me.BtnBack.Name = "BtnBack"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.BtnCancel)
        Me.Panel1.Controls.Add(Me.BtnForward)
        Me.Panel1.Controls.Add(Me.BtnBack)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'BtnCancel
        '
        resources.ApplyResources(Me.BtnCancel, "BtnCancel")
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Name = "BtnCancel"
        '
        'BtnForward
        '
        resources.ApplyResources(Me.BtnForward, "BtnForward")
        Me.BtnForward.Name = "BtnForward"
        '
        'LblCaption
        '
        Me.LblCaption.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.LblCaption, "LblCaption")
        Me.LblCaption.Name = "LblCaption"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'PnlStep0
        '
        Me.PnlStep0.BackColor = System.Drawing.Color.Transparent
        Me.PnlStep0.Controls.Add(Me.Label3)
        Me.PnlStep0.Controls.Add(Me.LnkReg)
        Me.PnlStep0.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.PnlStep0, "PnlStep0")
        Me.PnlStep0.Name = "PnlStep0"
        Me.PnlStep0.Tag = "Welcome to Updating and publish Wizard"
        '
        'PnlStep1
        '
        Me.PnlStep1.BackColor = System.Drawing.Color.Transparent
        Me.PnlStep1.Controls.Add(Me.RBDownload)
        Me.PnlStep1.Controls.Add(Me.RBPub)
        resources.ApplyResources(Me.PnlStep1, "PnlStep1")
        Me.PnlStep1.Name = "PnlStep1"
        Me.PnlStep1.Tag = "Choose necessary action"
        '
        'RBDownload
        '
        Me.RBDownload.Checked = True
        resources.ApplyResources(Me.RBDownload, "RBDownload")
        Me.RBDownload.Name = "RBDownload"
        Me.RBDownload.TabStop = True
        '
        'RBPub
        '
        resources.ApplyResources(Me.RBPub, "RBPub")
        Me.RBPub.Name = "RBPub"
        '
        'PnlStep2
        '
        Me.PnlStep2.BackColor = System.Drawing.Color.Transparent
        Me.PnlStep2.Controls.Add(Me.LVJournal)
        Me.PnlStep2.Controls.Add(Me.Progress)
        Me.PnlStep2.Controls.Add(Me.LblProcess)
        resources.ApplyResources(Me.PnlStep2, "PnlStep2")
        Me.PnlStep2.Name = "PnlStep2"
        Me.PnlStep2.Tag = "Updating and publicating..."
        '
        'LVJournal
        '
        Me.LVJournal.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHAction, Me.CHState})
        Me.LVJournal.FullRowSelect = True
        Me.LVJournal.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {CType(resources.GetObject("LVJournal.Groups"), System.Windows.Forms.ListViewGroup), CType(resources.GetObject("LVJournal.Groups1"), System.Windows.Forms.ListViewGroup), CType(resources.GetObject("LVJournal.Groups2"), System.Windows.Forms.ListViewGroup)})
        Me.LVJournal.LargeImageList = Me.ImageList1
        resources.ApplyResources(Me.LVJournal, "LVJournal")
        Me.LVJournal.Name = "LVJournal"
        Me.LVJournal.SmallImageList = Me.ImageList1
        Me.LVJournal.UseCompatibleStateImageBehavior = False
        Me.LVJournal.View = System.Windows.Forms.View.Details
        '
        'CHAction
        '
        resources.ApplyResources(Me.CHAction, "CHAction")
        '
        'CHState
        '
        resources.ApplyResources(Me.CHState, "CHState")
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Magenta
        Me.ImageList1.Images.SetKeyName(0, "info")
        Me.ImageList1.Images.SetKeyName(1, "error")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "pub")
        Me.ImageList1.Images.SetKeyName(4, "down")
        '
        'Progress
        '
        resources.ApplyResources(Me.Progress, "Progress")
        Me.Progress.Name = "Progress"
        Me.Progress.Value = 50
        '
        'LblProcess
        '
        resources.ApplyResources(Me.LblProcess, "LblProcess")
        Me.LblProcess.Name = "LblProcess"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.LblCaption)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'DsLocal
        '
        Me.DsLocal.DataSetName = "DSLocal"
        Me.DsLocal.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'FrmPub
        '
        Me.AcceptButton = Me.BtnForward
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.CancelButton = Me.BtnCancel
        Me.Controls.Add(Me.PnlStep2)
        Me.Controls.Add(Me.PnlStep1)
        Me.Controls.Add(Me.PnlStep0)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPub"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.PnlStep0.ResumeLayout(False)
        Me.PnlStep0.PerformLayout()
        Me.PnlStep1.ResumeLayout(False)
        Me.PnlStep2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.DsLocal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
