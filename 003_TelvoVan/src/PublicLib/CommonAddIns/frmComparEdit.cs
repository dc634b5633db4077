/*
 * A compatibility dialog whose three string properties read and write its text boxes directly, so
 * the values a caller sets before showing it come back, possibly edited, afterwards; Cancel does
 * not restore them.
 */
using System.Windows.Forms;

namespace PublicLib.CommonAddIns
{
    public partial class frmComparEdit : Form
    {
        public frmComparEdit()
        {
            InitializeComponent();
        }

        public string comparOS
        {
            get { return TBOS.Text; }
            set { TBOS.Text = value; }
        }

        public string comparFramework
        {
            get { return TBFramework.Text; }
            set { TBFramework.Text = value; }
        }

        public string comparFrameworkCompact
        {
            get { return TBFrameworkCompact.Text; }
            set { TBFrameworkCompact.Text = value; }
        }
    }
}
