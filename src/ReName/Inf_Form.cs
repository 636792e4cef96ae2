/*
 * Edits the program's saved settings, which live in row 0 of the "TABLE" table of a DataSet
 * borrowed from the main form. On load, Form_Initialize fills the check boxes, radio buttons and
 * folder lists from that row. Saving copies the controls back into row 0 as "0", "1" or "2"
 * strings and writes the whole DataSet to ReName.xml in the current directory. Loading reads that
 * file and fills the controls again. The Main_Form property must be set before the form is shown,
 * because the Load handler reads settings through that instance.
 */
using System;
using System.Data;
using System.Windows.Forms;
using System.IO;
using Microsoft.VisualBasic.Compatibility.VB6;
using Main_Form = Rename.Form1;

namespace ReName
{
    public partial class Inf_Form : Form
    {
        /// <summary>
        /// Desktop path from the caller; only element 0 is used, as both the drive and the folder
        /// that the desktop button selects.
        /// </summary>
        string[] DtPath;
        /// <summary>
        /// Holds the same DataSet object as the main form, so changes made to row 0 here are seen
        /// there without copying back.
        /// </summary>
        DataSet settings;
        Main_Form form1Instance;

        public Inf_Form(string[] path)
        {
            InitializeComponent();
            // デスクトップのファイルパス
            this.DtPath = path;
        }

        public Main_Form Main_Form
        {
            set { this.form1Instance = value; }
        }

        /// <summary>
        /// form1Instance must already be set here, or reading its settings throws. The load button
        /// is enabled only if ReName.xml exists at the moment the form loads.
        /// </summary>
        private void Inf_Form_Load(object sender, EventArgs e)
        {
            this.settings = form1Instance.settings;

            // 設定ファイルの存在
            if (File.Exists("ReName.xml") == true)
            {
                this.BTN_load.Enabled = true;
            }

            Form_Initialize();
        }

        /// <summary>
        /// Pointing the folder list at the chosen drive can throw, for example for a drive with no
        /// media. The message is shown, and focus still moves to the folder list.
        /// </summary>
        private void driveListBox1_SelectedIndexChanged(object sender, EventArgs e)
        {
            try
            {
                this.dirListBox1.Path = this.driveListBox1.Drive;
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message);
            }
            finally
            {
                this.dirListBox1.Focus();
            }
        }

        private void BTN_DeskTop_Click(object sender, EventArgs e)
        {
            // デスクトップへ移動
            this.driveListBox1.Drive = DtPath[0];
            this.dirListBox1.Path = DtPath[0];
        }

        private void BTN_return_Click(object sender, EventArgs e)
        {
            this.Close();
        }

        private void BTN_load_Click(object sender, EventArgs e)
        {
            // 設定ファイルの確認
            if (File.Exists("ReName.xml") == true)
            {
                settings.ReadXml("ReName.xml");
                // Row 0 is taken out so the rows read from the file come first; every other
                // method reads row 0 of "TABLE".
                settings.Tables["TABLE"].Rows.RemoveAt(0);

                Form_Initialize();

                MessageBox.Show("設定ファイルを読込ました。", "ReName", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
            }
            else
            {
                MessageBox.Show("設定ファイルが存在しません。\r\n先に保存を行って設定ファイルを作成して下さい。", "ReName", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
            }
        }

        private void BTN_save_Click(object sender, EventArgs e)
        {
            save_config();
        }

        // 保存
        private void save_config()
        {
            // 共通
            if (CB_AutoSave.Checked == true)
            {
                // Flags are stored as the strings "1" and "0", which Form_Initialize compares
                // against.
                settings.Tables["TABLE"].Rows[0]["CB_AutoSave"] = "1";
            }
            else
            {
                settings.Tables["TABLE"].Rows[0]["CB_AutoSave"] = "0";
            }
            if (CB_folder.Checked == true)
            {
                settings.Tables["TABLE"].Rows[0]["CB_folder"] = "1";
                // The folder list's current path is kept only when the show-on-start box is
                // ticked; otherwise the path column is overwritten with a fixed string.
                settings.Tables["TABLE"].Rows[0]["path"] = dirListBox1.Path;
            }
            else
            {
                settings.Tables["TABLE"].Rows[0]["CB_folder"] = "0";
                settings.Tables["TABLE"].Rows[0]["path"] = "?????";
            }

            // 変更後
            if (RB_chek.Checked == true)
            {
                // RB_rewriting column: RB_chek gives "0", RB_textbox gives "1", and "2" is used
                // when neither is checked, which is the RB_rewriting button's case.
                settings.Tables["TABLE"].Rows[0]["RB_rewriting"] = "0";
            }
            else if (RB_textbox.Checked == true)
            {
                settings.Tables["TABLE"].Rows[0]["RB_rewriting"] = "1";
            }
            else
            {
                settings.Tables["TABLE"].Rows[0]["RB_rewriting"] = "2";
            }

            // 設定ファイルの保存
            settings.WriteXml("ReName.xml");
            MessageBox.Show("設定ファイルを保存しました", "ReName", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
        }

        // フォームの初期化
        private void Form_Initialize()
        {
            // Only the exact string "1" ticks a box; any other value, including an empty field,
            // leaves it unticked.
            if (settings.Tables["TABLE"].Rows[0]["CB_AutoSave"].ToString() == "1")
            {
                CB_AutoSave.Checked = true;
            }
            else
            {
                CB_AutoSave.Checked = false;
            }

            if (settings.Tables["TABLE"].Rows[0]["CB_folder"].ToString() == "1")
            {
                CB_folder.Checked = true;
                // The drive list is set from the full stored path before the folder list is
                // pointed at that same path.
                this.driveListBox1.Drive = settings.Tables["TABLE"].Rows[0]["path"].ToString();
                try
                {
                    this.dirListBox1.Path = settings.Tables["TABLE"].Rows[0]["path"].ToString();
                }
                catch (Exception ex)
                {
                    // The kept folder may be gone since.
                    MessageBox.Show(ex.Message);
                }
            }
            else
            {
                CB_folder.Checked = false;
            }

            // Any value other than "0", "1" or "2" returns early and leaves the radio buttons as
            // they are.
            switch (settings.Tables["TABLE"].Rows[0]["RB_rewriting"].ToString())
            {
                case "0":
                    RB_chek.Checked = true;
                    break;
                case "1":
                    RB_textbox.Checked = true;
                    break;
                case "2":
                    RB_rewriting.Checked = true;
                    break;
                default:
                    return;
            }
        }
    }
}
