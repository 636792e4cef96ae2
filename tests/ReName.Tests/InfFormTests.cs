/*
 * Tests Inf_Form, the settings form: its drive and folder boxes, its desktop button, and the
 * saving and loading of its settings through ReName.xml. Each test gets a new temporary folder as
 * the current folder, holding a Desktop folder with one subfolder, photos. Each form is given that
 * Desktop path and a fresh Form1 as Main_Form. Message boxes are closed and their texts collected
 * by Modal.Run.
 */
using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Microsoft.VisualBasic.Compatibility.VB6;
using Xunit;

namespace ReName.Tests
{
    /// <summary>
    /// xUnit makes a new instance for each test, so the constructor and Dispose set and restore the
    /// current folder around every test. The assembly turns off parallel runs, which matters
    /// because the current folder is shared by the whole process.
    /// </summary>
    public class InfFormTests : IDisposable
    {
        // Inf_Form keeps ReName.xml in the current folder, so each test runs in a folder of its own.
        private readonly string before = Environment.CurrentDirectory;
        private readonly string dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName;
        private readonly string desktop;

        public InfFormTests()
        {
            Environment.CurrentDirectory = dir;
            desktop = Directory.CreateDirectory(Path.Combine(dir, "Desktop")).FullName;
            Directory.CreateDirectory(Path.Combine(desktop, "photos"));
        }

        public void Dispose()
        {
            Environment.CurrentDirectory = before;
        }

        private Inf_Form Open()
        {
            // The path in the array is the folder that BTN_DeskTop opens.
            var form = new Inf_Form(new[] { desktop }) { Main_Form = new Rename.Form1() };
            form.Show();
            return form;
        }

        private static T Find<T>(Form form, string name) where T : Control
        {
            return (T)Modal.Find(form, name);
        }

        [Fact]
        public void TheDriveAndFolderBoxesBrowse()
        {
            using (Inf_Form form = Open())
            {
                var drives = Find<DriveListBox>(form, "driveListBox1");
                var folders = Find<DirListBox>(form, "dirListBox1");
                Assert.Equal(dir, folders.Path);

                // Clearing the selection first makes choosing the drive a change even if it was
                // already chosen, and the folder box then moves to that drive's root.
                drives.SelectedIndex = -1;
                drives.Drive = dir;
                Assert.Equal(Path.GetPathRoot(dir), folders.Path);
                // The temp folder's last name must appear among the root's folders; for example,
                // /tmp/ gives tmp.
                Assert.Contains(Path.GetFileName(Path.GetTempPath().TrimEnd(Path.DirectorySeparatorChar)), folders.Items.Cast<string>());

                Find<Button>(form, "BTN_DeskTop").PerformClick();
                Assert.Equal(desktop, folders.Path);
                Assert.Equal(new[] { "photos" }, folders.Items.Cast<string>());
                folders.SelectedIndex = 0;
                // OnDoubleClick is raised through reflection, and DirListBox then opens the
                // selected subfolder.
                Modal.DoubleClick(folders);
                Assert.Equal(Path.Combine(desktop, "photos"), folders.Path);
            }
        }

        [Fact]
        public void SettingsGoToReNameXmlAndComeBack()
        {
            using (Inf_Form form = Open())
            {
                // No ReName.xml exists yet in the fresh folder, so loading starts disabled.
                Assert.False(Find<Button>(form, "BTN_load").Enabled);
                Find<CheckBox>(form, "CB_AutoSave").Checked = true;
                Find<CheckBox>(form, "CB_folder").Checked = true;
                Find<RadioButton>(form, "RB_textbox").Checked = true;
                Find<Button>(form, "BTN_DeskTop").PerformClick();
                Assert.Equal(new[] { "設定ファイルを保存しました" }, Modal.Run(() => Find<Button>(form, "BTN_save").PerformClick()));
            }
            // Saving writes the values as elements named after the controls.
            Assert.Contains("<RB_rewriting>1</RB_rewriting>", File.ReadAllText("ReName.xml"));

            using (Inf_Form form = Open())
            {
                // A new form does not read ReName.xml on its own; it shows the defaults until
                // BTN_load is clicked.
                Assert.False(Find<CheckBox>(form, "CB_AutoSave").Checked);
                Assert.True(Find<RadioButton>(form, "RB_rewriting").Checked);
                Assert.Equal(new[] { "設定ファイルを読込ました。" }, Modal.Run(() => Find<Button>(form, "BTN_load").PerformClick()));
                Assert.True(Find<CheckBox>(form, "CB_AutoSave").Checked);
                Assert.True(Find<CheckBox>(form, "CB_folder").Checked);
                Assert.True(Find<RadioButton>(form, "RB_textbox").Checked);
                Assert.Equal(desktop, Find<DirListBox>(form, "dirListBox1").Path);
            }

            // A kept folder that is gone since is named, and the rest is still read.
            Directory.Delete(desktop, true);
            // With the saved folder deleted, loading first names it in a message, then still
            // reports success and restores the other settings.
            using (Inf_Form form = Open())
            {
                var messages = Modal.Run(() => Find<Button>(form, "BTN_load").PerformClick());
                Assert.Contains(desktop, messages.First());
                Assert.Equal("設定ファイルを読込ました。", messages.Last());
                Assert.True(Find<RadioButton>(form, "RB_textbox").Checked);
            }
        }

        [Fact]
        public void LoadingAMissingFileOnlySaysSo()
        {
            // An empty data set file enables BTN_load when the form opens. Deleting the file
            // afterwards tests the check made at load time, which leaves the defaults in place.
            File.WriteAllText("ReName.xml", "<NewDataSet />");
            using (Inf_Form form = Open())
            {
                File.Delete("ReName.xml");
                var load = Find<Button>(form, "BTN_load");
                Assert.True(load.Enabled);
                Assert.Equal(new[] { "設定ファイルが存在しません。\r\n先に保存を行って設定ファイルを作成して下さい。" }, Modal.Run(() => load.PerformClick()));
                Assert.True(Find<RadioButton>(form, "RB_rewriting").Checked);
            }
        }
    }
}
