/*
 * Edits a list of Link entries held in a list box. The Items setter fills the box, and the getter
 * copies it back into a new list. Selecting an entry copies its name and href into the two text
 * boxes. Add, Edit and Delete then build a Link from those boxes or remove the selected entry.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace PublicLib.CommonAddIns
{
    public partial class frmSeeAlso : Form
    {
        public frmSeeAlso()
        {
            InitializeComponent();
        }

        public List<Link> Items
        {
            get
            {
                List<Link> items = new List<Link>();
                foreach (Link item in LBItems.Items)
                    items.Add(item);
                return items;
            }
            set
            {
                LBItems.Items.Clear();
                foreach (Link item in value)
                    LBItems.Items.Add(item);
            }
        }

        /// <summary>
        /// Builds a new Link on each call, so an added or edited entry never shares an instance
        /// with another entry in the box.
        /// </summary>
        private Link EditedLink()
        {
            Link item = new Link();
            item.name = TBName.Text;
            item.href = TBHref.Text;
            return item;
        }

        private void LBItems_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (LBItems.SelectedItem != null)
            {
                Link item = (Link)LBItems.SelectedItem;
                TBName.Text = item.name;
                TBHref.Text = item.href;
            }
        }

        private void BtnAdd_Click(object sender, EventArgs e)
        {
            LBItems.Items.Add(EditedLink());
        }

        private void BtnEdit_Click(object sender, EventArgs e)
        {
            // SelectedIndex is -1 when nothing is selected, so Edit and Delete do nothing then.
            if (LBItems.SelectedIndex >= 0)
                LBItems.Items[LBItems.SelectedIndex] = EditedLink();
        }

        private void BtnDel_Click(object sender, EventArgs e)
        {
            if (LBItems.SelectedIndex >= 0)
                LBItems.Items.RemoveAt(LBItems.SelectedIndex);
        }
    }
}
