using System.Windows.Forms;

namespace PublicLib.CommonAddIns
{
    public partial class frmCamparEdit : Form
    {
        public frmCamparEdit()
        {
            InitializeComponent();
        }

        public string camparOS
        {
            get { return TBOS.Text; }
            set { TBOS.Text = value; }
        }

        public string camparFramework
        {
            get { return TBFramework.Text; }
            set { TBFramework.Text = value; }
        }

        public string camparFrameworkCompact
        {
            get { return TBFrameworkCompact.Text; }
            set { TBFrameworkCompact.Text = value; }
        }
    }
}
