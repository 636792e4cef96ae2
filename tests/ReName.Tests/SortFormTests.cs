/*
 * Tests Sort_Form with the items a, b, c and d. Button1 or a double-click moves the selected left
 * item to the right list, and button2 or a double-click on the right moves it back. Button3 moves
 * the rest, and BTN_kakutei or BTN_return sets the result read from ListItem.
 */
using System.Windows.Forms;
using Xunit;

namespace ReName.Tests
{
    public class SortFormTests
    {
        private static Sort_Form Open()
        {
            var form = new Sort_Form(new[] { "a", "b", "c", "d" });
            form.Show();
            return form;
        }

        private static void Click(Form form, string name)
        {
            ((Button)Modal.Find(form, name)).PerformClick();
        }

        [Fact]
        public void MovedItemsComeFirstInTheirOrder()
        {
            using (Sort_Form form = Open())
            {
                var left = (ListBox)Modal.Find(form, "listBox1");
                var right = (ListBox)Modal.Find(form, "listBox2");
                left.SelectedItem = "c";
                Click(form, "button1");
                left.SelectedItem = "a";
                Modal.DoubleClick(left);
                right.SelectedItem = "c";
                Click(form, "button2");
                right.SelectedItem = "a";
                Modal.DoubleClick(right);
                left.SelectedItem = "d";
                Click(form, "button1");
                Click(form, "BTN_kakutei");
                // Items sent back go to the end of the left list: it runs a b c d, then b d, then
                // b d c, then b d c a, and then d leaves. ListItem is the right list, d, followed
                // by the left, b c a.
                Assert.Equal(new[] { "d", "b", "c", "a" }, form.ListItem);
            }
        }

        [Fact]
        public void ReversingMovesTheRestLastFirst()
        {
            using (Sort_Form form = Open())
            {
                ((ListBox)Modal.Find(form, "listBox1")).SelectedItem = "b";
                Click(form, "button1");
                Click(form, "button3");
                Click(form, "BTN_kakutei");
                // Button3 moves the remaining a, c and d in reverse order, after b.
                Assert.Equal(new[] { "b", "d", "c", "a" }, form.ListItem);
            }
        }

        [Fact]
        public void GoingBackGivesTheFirstOrder()
        {
            using (Sort_Form form = Open())
            {
                Click(form, "button3");
                Click(form, "BTN_return");
                // BTN_return gives the items in their first order, whatever was moved.
                Assert.Equal(new[] { "a", "b", "c", "d" }, form.ListItem);
            }
        }
    }
}
