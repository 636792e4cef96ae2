/*
 * Drives Form1 the way a user would, on a real folder of three JPEG files, and checks what each
 * control then shows and what happens to the files. NewFolder builds the folder, Open shows the
 * form and picks that folder through Button1 and its dialog, and Names reads the folder back. Each
 * test then clicks buttons and sets check boxes or list selections, and asserts on the labels,
 * text boxes, pictures, list entries and file names. Dialogs and message boxes are answered or
 * closed by Modal.Run, so no click waits on a user.
 */
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using Xunit;

namespace ReName.Tests
{
    public class Form1Tests
    {
        // A folder of IMG_0001.jpg (EXIF 2021:03:04 15:06:07), IMG_0002.jpg and IMG_0003.jpg.
        private static string NewFolder()
        {
            string dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName;
            File.Copy("IMG_exif.jpg", Path.Combine(dir, "IMG_0001.jpg"));
            // The two blank photos are written out of name order, so the name order the tests
            // expect from the list does not come just from the order of writing.
            foreach (string name in new[] { "IMG_0003.jpg", "IMG_0002.jpg" })
            {
                // A fresh bitmap saved as JPEG carries no capture date, unlike IMG_0001.jpg; for
                // such a file the tests expect no PictureBox2 image.
                using (var bitmap = new Bitmap(8, 6))
                {
                    bitmap.Save(Path.Combine(dir, name), ImageFormat.Jpeg);
                }
            }
            return dir;
        }

        // Shows Form1 and chooses the folder through フォルダを指定 and its dialog.
        private static Rename.Form1 Open(string dir)
        {
            var form = new Rename.Form1();
            form.Show();
            // The path is set before Button1 is clicked, and the answer presses the dialog's OK
            // button, so the dialog closes as accepted with that path; Single throws if there is
            // no OK button or more than one.
            form.FolderBrowserDialog1.SelectedPath = dir;
            Modal.Run(() => form.Button1.PerformClick(), dialog => dialog.Controls.OfType<Button>().Single(button => button.Text == "OK").PerformClick());
            return form;
        }

        private static string[] Names(string dir)
        {
            // Ordinal order sorts by character code, so "20210304_150607_park.jpg" comes before
            // "IMG_0002.jpg", and "【不要】IMG_0002.jpg" comes after "IMG_0003.jpg".
            return Directory.GetFiles(dir).Select(Path.GetFileName).OrderBy(name => name, System.StringComparer.Ordinal).ToArray();
        }

        [Fact]
        public void ChoosingAFolderListsItsPhotosAndShowsTheFirst()
        {
            string dir = NewFolder();
            // A file with an upper-case extension must still be listed, in name order between the
            // two lower-case ones.
            File.Move(Path.Combine(dir, "IMG_0002.jpg"), Path.Combine(dir, "IMG_0002.JPG"));
            using (var form = Open(dir))
            {
                // List entries are full paths, so only their file names are compared.
                Assert.Equal(new[] { "IMG_0001.jpg", "IMG_0002.JPG", "IMG_0003.jpg" }, form.ListBox1.Items.Cast<string>().Select(Path.GetFileName));
                Assert.Equal("3", form.Label4.Text);
                Assert.Equal("現在のファイル名:" + Path.Combine(dir, "IMG_0001.jpg"), form.Label1.Text);
                Assert.Equal("IMG_0001", form.TextBox1.Text);
                // The EXIF time 2021:03:04 15:06:07 becomes 20210304_150607: the date digits, an
                // underscore, then the time digits.
                Assert.Equal("20210304_150607", form.TextBox2.Text);
                Assert.NotNull(form.PictureBox1.Image);
                Assert.NotNull(form.PictureBox2.Image);
            }

            // A folder with no photos lists none, and 次へ shows none.
            using (var form = Open(Directory.CreateDirectory(Path.Combine(dir, "empty")).FullName))
            {
                Assert.Empty(form.ListBox1.Items);
                Assert.Equal("0", form.Label4.Text);
                // With no photo listed, the only check on 次へ is that it does not throw.
                form.Button3.PerformClick();
            }
        }

        [Fact]
        public void NextWrapsAfterTheLastAndPreviousStopsAtTheFirst()
        {
            // IMG_0002.jpg has a blank capture date.
            string dir = NewFolder();
            byte[] photo = File.ReadAllBytes("IMG_exif.jpg");
            // The blank pattern has the same 19 characters as the date, so no byte shifts. ASCII
            // decoding gives one character per byte, so the index found in the string is also the
            // byte offset.
            Encoding.ASCII.GetBytes("    :  :     :  :  ").CopyTo(photo, Encoding.ASCII.GetString(photo).IndexOf("2021:03:04 15:06:07"));
            File.WriteAllBytes(Path.Combine(dir, "IMG_0002.jpg"), photo);
            using (var form = Open(dir))
            {
                // On the first photo, Button4 stays there and does not wrap to the last.
                form.Button4.PerformClick();
                Assert.Equal("IMG_0001", form.TextBox1.Text);
                form.Button3.PerformClick();
                Assert.Equal("IMG_0002", form.TextBox1.Text);
                Assert.Equal("", form.TextBox2.Text);
                form.Button3.PerformClick();
                Assert.Equal("IMG_0003", form.TextBox1.Text);
                Assert.Null(form.PictureBox2.Image);
                // From the third and last photo, Button3 wraps to the first.
                form.Button3.PerformClick();
                Assert.Equal("IMG_0001", form.TextBox1.Text);
                // Selecting an entry in the list shows it, and Button4 then steps back from it,
                // here from index 2 to index 1.
                form.ListBox1.SelectedIndex = 2;
                Assert.Equal("IMG_0003", form.TextBox1.Text);
                form.Button4.PerformClick();
                Assert.Equal("IMG_0002", form.TextBox1.Text);
            }
        }

        [Fact]
        public void RenamingJoinsTheCheckedPartsAndShowsTheNext()
        {
            string dir = NewFolder();
            using (var form = Open(dir))
            {
                // With only CheckBox2 checked, the new name is the date, an underscore and
                // TextBox3, with the extension kept; the form then shows the next photo and clears
                // TextBox3.
                form.CheckBox2.Checked = true;
                form.TextBox3.Text = "park";
                form.Button2.PerformClick();
                Assert.Equal(new[] { "20210304_150607_park.jpg", "IMG_0002.jpg", "IMG_0003.jpg" }, Names(dir));
                Assert.Equal("IMG_0002", form.TextBox1.Text);
                Assert.Equal("", form.TextBox3.Text);

                // The renamed entry, clicked in the list, is shown.
                form.ListBox1.SelectedIndex = 2;
                // The renamed entry now sits at index 2, the end of the list, and index 0 is
                // IMG_0002, as the next new name confirms.
                Assert.Equal("現在のファイル名:" + Path.Combine(dir, "20210304_150607_park.jpg"), form.Label1.Text);

                form.ListBox1.SelectedIndex = 0;
                form.CheckBox2.Checked = false;
                form.CheckBox1.Checked = true;
                form.CheckBox3.Checked = true;
                form.CheckBox4.Checked = true;
                form.TextBox3.Text = "zoo";
                form.TextBox4.Text = "a";
                form.TextBox5.Text = "b";
                // The name, TextBox3, TextBox4 and TextBox5 are joined with an underscore after
                // the name and spaces between the rest, which gives IMG_0002_zoo a b.jpg.
                form.Button2.PerformClick();
                Assert.Contains("IMG_0002_zoo a b.jpg", Names(dir));
                // Unlike after the first rename, TextBox3 keeps its text with these boxes checked.
                Assert.Equal("zoo", form.TextBox3.Text);
            }
        }

        [Fact]
        public void RenamingToATakenNameOrWithNoNameRenamesNothing()
        {
            string dir = NewFolder();
            using (var form = Open(dir))
            {
                // With no box checked and TextBox3 empty, no message box appears.
                Assert.Empty(Modal.Run(() => form.Button2.PerformClick()));

                form.TextBox3.Text = "IMG_0002";
                // TextBox3 alone gives IMG_0002.jpg, a name already in the folder, so the form
                // only reports it and no file is renamed.
                Assert.Equal(new[] { "ファイル名が重複します" }, Modal.Run(() => form.Button2.PerformClick()));
                Assert.Equal(new[] { "IMG_0001.jpg", "IMG_0002.jpg", "IMG_0003.jpg" }, Names(dir));
            }
        }

        [Fact]
        public void MarkingAndRestoringAPhoto()
        {
            string dir = NewFolder();
            using (var form = Open(dir))
            {
                form.ListBox1.SelectedIndex = 1;
                // Button6 puts 【不要】 before the name and moves the entry, as a full path, to the
                // end of the list; Button7 on that entry takes the prefix off again.
                form.Button6.PerformClick();
                Assert.Equal(new[] { "IMG_0001.jpg", "IMG_0003.jpg", "【不要】IMG_0002.jpg" }, Names(dir));
                Assert.Equal(Path.Combine(dir, "【不要】IMG_0002.jpg"), form.ListBox1.Items[2]);

                form.ListBox1.SelectedIndex = 2;
                form.Button7.PerformClick();
                Assert.Equal(new[] { "IMG_0001.jpg", "IMG_0002.jpg", "IMG_0003.jpg" }, Names(dir));
            }
        }

        [Fact]
        public void RefreshingListsTheFolderAnew()
        {
            string dir = NewFolder();
            using (var form = Open(dir))
            {
                File.Copy("IMG_exif.jpg", Path.Combine(dir, "IMG_0000.jpg"));
                // The form is first moved off the first photo, so the check shows that Button5
                // returns to the first entry of the new listing, where IMG_0000.jpg now sorts.
                form.Button3.PerformClick();
                form.Button5.PerformClick();
                Assert.Equal("4", form.Label4.Text);
                Assert.Equal("IMG_0000", form.TextBox1.Text);
            }
        }

        [Fact]
        public void CheckBoxesUnlockTheirTextBoxesAndHideThePreview()
        {
            using (var form = Open(NewFolder()))
            {
                form.CheckBox1.Checked = true;
                form.CheckBox2.Checked = true;
                Assert.False(form.TextBox1.ReadOnly);
                Assert.False(form.TextBox2.ReadOnly);

                form.CheckBox3.Checked = true;
                form.TextBox4.Text = "a";
                Assert.False(form.TextBox5.ReadOnly);
                // Unchecking CheckBox3 locks TextBox4 again and empties it.
                form.CheckBox3.Checked = false;
                Assert.True(form.TextBox4.ReadOnly);
                Assert.Equal("", form.TextBox4.Text);

                // CheckBox5 hides PictureBox2, and moving to the next photo does not show it
                // again.
                form.CheckBox5.Checked = true;
                Assert.False(form.PictureBox2.Visible);
                form.Button3.PerformClick();
                Assert.False(form.PictureBox2.Visible);
            }
        }
    }
}
