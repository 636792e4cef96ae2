/*
 * Lets the user reorder a list of strings by moving items from the left list, which starts in the
 * given order, onto the end of the right list, one selected item at a time or all remaining items
 * in reverse. Confirming sets ListItem to the right list followed by what is left on the left.
 * Going back sets it to the array passed in. The caller reads ListItem after the form closes.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace ReName
{
    public partial class Sort_Form : Form
    {
        /// <summary>
        /// The constructor's array, returned as is by the back button; it stays null when the
        /// parameterless constructor is used.
        /// </summary>
        string[] listBak;
        string[] listItem;

        public Sort_Form(string[] ListItem)
        {
            InitializeComponent();
            this.listBox1.Items.AddRange(ListItem);
            this.listBak = ListItem;
        }

        public string[] ListItem
        {
            get { return listItem; }
            set { listItem = value; }
        }

        public Sort_Form()
        {
            InitializeComponent();
        }

        private void Sort_Form_Load(object sender, EventArgs e)
        {
        }

        private void BTN_modoru_Click(object sender, EventArgs e)
        {
            listItem = listBak;
            this.Close();
        }

        /// <summary>
        /// Example: right list [C, A] and left [B, D] give [C, A, B, D]. The second loop copies
        /// left items from l = 0 into slots n = 2 through k - 1 = 3.
        /// </summary>
        private void BTN_kakutei_Click(object sender, EventArgs e)
        {
            //並び替え
            listItem = new string[listBox2.Items.Count + listBox1.Items.Count];

            for (int i = 0; i < listBox2.Items.Count; i++)
            {
                listItem[i] = (string)listBox2.Items[i];
            }

            int j;
            int k = listBox1.Items.Count + listBox2.Items.Count;
            int n = listBox2.Items.Count;
            int l = 0;
            for (j = n; j < k; j++)
            {
                listItem[j] = (string)listBox1.Items[l];
                l++;
            }

            this.Close();
        }

        private void ListMove()
        {
            if (listBox1.SelectedItems.Count > 0)
            {
                string s = listBox1.SelectedItem.ToString();
                listBox2.Items.Add(s);
                // Items are appended, so the right list grows in the order they were picked.
                // Moving an item back puts it at the end of the left list, not in its old place.
                listBox1.Items.RemoveAt(listBox1.SelectedIndex);
            }
        }

        private void ListReMove()
        {
            if (listBox2.SelectedItems.Count > 0)
            {
                string s = listBox2.SelectedItem.ToString();
                listBox1.Items.Add(s);
                listBox2.Items.RemoveAt(listBox2.SelectedIndex);
            }
        }

        private void button1_Click(object sender, EventArgs e)
        {
            ListMove();
        }

        private void listBox1_DoubleClick(object sender, EventArgs e)
        {
            ListMove();
        }

        private void button2_Click(object sender, EventArgs e)
        {
            ListReMove();
        }

        private void listBox2_DoubleClick(object sender, EventArgs e)
        {
            ListReMove();
        }

        private void button3_Click(object sender, EventArgs e)
        {
            // Taking the last item each time moves [A, B, C] onto the right list as C, B, A.
            while (listBox1.Items.Count > 0)
            {
                listBox1.SelectedIndex = listBox1.Items.Count - 1;
                string s = listBox1.SelectedItem.ToString();
                listBox2.Items.Add(s);
                listBox1.Items.RemoveAt(listBox1.SelectedIndex);
            }
        }
    }
}
