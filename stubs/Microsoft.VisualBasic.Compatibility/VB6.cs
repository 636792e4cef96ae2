// Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility), which is not
// to be had here: only the two folder-browsing controls that Inf_Form uses, working on this
// machine's drives and folders.
using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;

namespace Microsoft.VisualBasic.Compatibility.VB6
{
    /// <summary>
    /// Lists this machine's drives; Drive is the root of the chosen one.
    /// </summary>
    public class DriveListBox : ComboBox
    {
        public DriveListBox()
        {
            DropDownStyle = ComboBoxStyle.DropDownList;
            foreach (DriveInfo drive in DriveInfo.GetDrives())
            {
                Items.Add(drive.Name);
            }
        }

        /// <summary>
        /// Set to a path, chooses the drive that holds it: the one with the longest root that
        /// starts the path.
        /// </summary>
        public string Drive
        {
            get { return (string)SelectedItem; }
            set
            {
                string separator = System.IO.Path.DirectorySeparatorChar.ToString();
                string path = System.IO.Path.GetFullPath(value) + separator;
                SelectedItem = Items.Cast<string>()
                    .Where(root => path.StartsWith(root.TrimEnd(System.IO.Path.DirectorySeparatorChar) + separator, StringComparison.OrdinalIgnoreCase))
                    .OrderBy(root => root.Length)
                    .LastOrDefault();
            }
        }
    }

    /// <summary>
    /// Lists the subfolders of Path, which starts at the current folder; double-clicking one
    /// opens it.
    /// </summary>
    public class DirListBox : ListBox
    {
        private string path;

        public DirListBox()
        {
            Path = Directory.GetCurrentDirectory();
        }

        public string Path
        {
            get { return path; }
            set
            {
                // GetDirectories throws for a folder that does not exist, before anything changes.
                string[] names = Directory.GetDirectories(value).Select(System.IO.Path.GetFileName).ToArray();
                Array.Sort(names);
                path = value;
                Items.Clear();
                Items.AddRange(names);
            }
        }

        protected override void OnDoubleClick(EventArgs e)
        {
            base.OnDoubleClick(e);
            if (SelectedItem != null)
            {
                Path = System.IO.Path.Combine(path, (string)SelectedItem);
            }
        }
    }
}
