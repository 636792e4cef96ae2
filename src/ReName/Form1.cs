using System;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
namespace Rename
{
	public partial class Form1 : Form
	{
		private int intFileNo;
		private int intFileNoDummy;
		private int intFileCount;
		private string strFolderName;
		private string strFullFileName;
		private string strFileName;
		private string strFile;
		private string strDate;
		private string strOldFile;
		private string strNewFile;
		private int intListboxFlag;
		private string strAddFileName;
		private string strAddFileName1;
		private string strAddFileName2;
		private string strAddFileName3;
		private string strAddFileName4;
		private string strAddFileName5;
		private string Dir;
		private string File;
		private int ItemID;
		private string ItemProperty;
		// Settings that Inf_Form shows and keeps in ReName.xml; row 0 holds the dialog's defaults
		// until loading the file takes it out.
		internal DataSet settings = new DataSet();

		public Form1()
		{
			Load += Form1_Load;
			// ItemID is set before InitializeComponent so the value is present when the form
			// loads.
			ItemID = 25;
			DataTable table = settings.Tables.Add("TABLE");
			foreach (string column in new[] { "CB_AutoSave", "CB_folder", "path", "RB_rewriting" })
			{
				table.Columns.Add(column);
			}
			table.Rows.Add("0", "0", "?????", "2");
			//この呼び出しは、Windows フォーム デザイナで必要です。			
			InitializeComponent();
		}

		public void Openq(string strFolderName)

		{
			ListBox1.Items.Clear();
			// The count stays 0 when the loop below finds no JPEG files.
			Label4.Text = "0";
			ListBox1.Visible = false;
			ListBox1.HorizontalScrollbar = true;
			string[] files;
			int i;

			// A path of one character or less is treated as no folder and leaves the list empty.
			if (strFolderName.Length > 1)
			{
				// Windows matches "*.jpg" in any case, Mono only in lower case: the extension is compared here.
				files = Array.FindAll(Directory.GetFiles(strFolderName), file => string.Equals(Path.GetExtension(file), ".jpg", StringComparison.OrdinalIgnoreCase));
				// Mono gives the files in no set order; they are listed by name, as Windows lists them.
				Array.Sort(files);
				for (i = 0; i <= files.Length - 1; i++)
				{
					strFullFileName = files[i];

					ListBox1.Items.Add(strFullFileName);
					// The count and index are set inside the loop, so with no JPEG files intFileNo
					// is not reset.
					intFileCount = files.Length;
					Label4.Text = Conversions.ToString(intFileCount);

					intFileNo = 0;
				}
			}
			ListBox1.Visible = true;
		}

		public void Pictureq(int intFileNo)
		{
			strFullFileName = "";
			// An empty list, from a folder with no JPEG files, has nothing to show.
			if (ListBox1.Items.Count == 0)
			{
				return;
			}
			strFullFileName = Conversions.ToString(this.ListBox1.Items[intFileNo]);

			PictureBox1.Visible = false;
			PictureBox2.Visible = false;

			// The image shown before is released, so that it holds its file open no longer.
			PictureBox1.Image?.Dispose();
			PictureBox1.Image = System.Drawing.Image.FromFile(strFullFileName); //指定したパスの画像を表示する

			if (!CheckBox5.Checked)
			{
				PictureBox2.Image?.Dispose();
				// A preview of the following file exists only while intFileNo + 2 does not exceed
				// the count, e.g. with 5 files index 3 previews index 4 and index 4 shows none.
				if (Conversions.ToDouble(Label4.Text) >= intFileNo + 2)
				{
					PictureBox2.Image = Image.FromFile(Conversions.ToString(ListBox1.Items[intFileNo + 1]));
				}
				else
				{
					PictureBox2.Image = null;
				}

				PictureBox2.Visible = true;
			}

			PictureBox1.Visible = true;

			Label1.Text = "現在のファイル名:" + strFullFileName;

			strFileName = System.IO.Path.GetFileName(strFullFileName);

			strFile = System.IO.Path.GetFileNameWithoutExtension(strFullFileName);

			// Dir and File keep the folder and bare file name of the photo on screen.
			Dir = strFolderName;
			File = strFileName;

			// A second Bitmap is opened only to read PropertyItems and is disposed below; the
			// displayed image from Image.FromFile keeps its own lock on the file until disposed.
			var objDiag = new Bitmap(strFullFileName); //画像ファイルのパス

			int i;
			var props = objDiag.PropertyItems;
			// A photo with no valid capture date shows none.
			TextBox2.Text = "";

			for (i = 0; i <= props.Length - 1; i++)
			{
				var propItem = props[i];
				// EXIF tag 36867 is DateTimeOriginal and type 2 is ASCII; its text looks like
				// "2021:03:04 15:06:07" with a trailing NUL, which is trimmed so ParseExact and
				// the Mid offsets line up.
				if (propItem.Id == 36867 & propItem.Type == 2)
				{
					strDate = System.Text.Encoding.ASCII.GetString(propItem.Value);
					strDate = strDate.Trim('\0');

					DateTime aTime;

					// A date that does not match this pattern, blank or malformed, is skipped; the
					// parsed value itself is not used further.
					if (!DateTime.TryParseExact(strDate, "yyyy:MM:dd HH:mm:ss", null, System.Globalization.DateTimeStyles.None, out aTime))
					{
						continue;
					}

					// Picks fixed 1-based positions out of the EXIF text, e.g. "2021:03:04
					// 15:06:07" becomes "20210304_150607".
					TextBox2.Text = Strings.Mid(strDate, 1, 4) + Strings.Mid(strDate, 6, 2) + Strings.Mid(strDate, 9, 2) + "_" + Strings.Mid(strDate, 12, 2) + Strings.Mid(strDate, 15, 2) + Strings.Mid(strDate, 18, 2);
				}
			}

			objDiag.Dispose();

			TextBox1.Text = strFile;

			Label5.Text = Conversions.ToString(intFileNo);
			TextBox3.Focus();
		}

		private void Form1_Load(object sender, EventArgs e)
		{
			intFileNo = 0;
			intListboxFlag = 0;

			Label1.Text = "現在のファイル名:";
			Label3.Text = "変更したい名称";
			Label4.Text = "MaxCount";
			Label5.Text = "0";

			CheckBox1.Text = "現在のファイル名は残す";
			CheckBox2.Text = "撮影日時を入れる";
			CheckBox3.Text = "３行モード";
			CheckBox4.Text = "残すモード";
			CheckBox5.Text = "";

			Button1.Text = "フォルダを指定";
			Button2.Text = "名称変更";
			Button3.Text = "次へ →";
			Button4.Text = "← 前へ";
			Button5.Text = "リスト更新";
			Button6.Text = "ファイル削除";
			Button7.Text = "復活";

			TextBox1.ReadOnly = true;
			TextBox2.ReadOnly = true;
			TextBox4.ReadOnly = true;
			TextBox5.ReadOnly = true;

			TextBox4.TabStop = false;
			TextBox5.TabStop = false;
		}

		private void Button1_Click(object sender, EventArgs e)
		{
			if (FolderBrowserDialog1.ShowDialog() == DialogResult.OK)
			//参照ボタンのクリックにより開かれることを追加

			{
				strFolderName = FolderBrowserDialog1.SelectedPath;
				Openq(strFolderName);

				intListboxFlag = 1;
				// Pictureq shows nothing when the chosen folder held no JPEG files.
				Pictureq(intFileNo);
			}
		}

		private void Button2_Click(object sender, EventArgs e)
		{
			strOldFile = "";
			strNewFile = "";
			//オブジェクト変数の参照解放
			strOldFile = null;
			strNewFile = null;


			// Renaming requires a chosen folder and a non-empty main name in TextBox3.
			if (!string.IsNullOrEmpty(strFolderName) & TextBox3.Text != "")
			{
				strOldFile = strFullFileName;

				strAddFileName = "";
				strAddFileName1 = "";
				strAddFileName2 = "";
				strAddFileName3 = "";
				strAddFileName4 = "";
				strAddFileName5 = "";

				if (CheckBox1.Checked)
				{
					strAddFileName1 = TextBox1.Text + "_";
				}

				if (CheckBox2.Checked)
				{
					strAddFileName2 = TextBox2.Text + "_";
				}

				if (CheckBox3.Checked)
				{
					if (TextBox3.Text != "")
					{
						strAddFileName3 = TextBox3.Text;
					}
					else
					{
						strAddFileName3 = "";
					}

					if (TextBox4.Text != "")
					{
						strAddFileName4 = " " + TextBox4.Text;
					}
					else
					{
						strAddFileName4 = "";
					}

					if (TextBox5.Text != "")
					{
						strAddFileName5 = " " + TextBox5.Text;
					}
					else
					{
						strAddFileName5 = "";
					}
				}
				else if (TextBox3.Text != "")
				{
					strAddFileName3 = TextBox3.Text;
				}
				else
				{
					strAddFileName3 = "";
				}

				// Name parts are joined in order: kept old name, capture date, then the typed
				// parts, e.g. "IMG_0001_" + "20210304_150607_" + "park" + " day1" gives
				// "IMG_0001_20210304_150607_park day1.jpg".
				strAddFileName = strAddFileName1 + strAddFileName2 + strAddFileName3 + strAddFileName4 + strAddFileName5;
				strNewFile = Path.Combine(strFolderName, strAddFileName + ".jpg");
				// The rename goes ahead only when the target name is free and the source still
				// exists; otherwise the duplicate-name message is shown.
				if (!System.IO.File.Exists(strNewFile) & System.IO.File.Exists(strOldFile))
				{
					// Both preview images hold the source file open, so they are disposed before
					// MoveFile, or the move fails on a locked file.
					if (PictureBox1.Image != null)
					{
						PictureBox1.Image.Dispose();
						PictureBox1.Image = null;
					}

					if (PictureBox2.Image != null)
					{
						PictureBox2.Image.Dispose();
						PictureBox2.Image = null;
					}

					// Forces collection so any remaining handles on the image files are released
					// before the move.
					GC.Collect();

					My.MyProject.Computer.FileSystem.MoveFile(strOldFile, strNewFile, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing);

					// The renamed entry is taken out and appended at the end, so the next file
					// slides into the same index and stays current.
					// Mono raises SelectedIndexChanged before RemoveAt takes a selected entry out, so the
					// entry first names the moved file, which the handler can still open.
					ListBox1.Items[intFileNo] = strNewFile;
					ListBox1.Items.RemoveAt(intFileNo);
					ListBox1.Items.Add(strNewFile);

					// Label4 holds the file count from the last listing, not the current list
					// length; when the current index is the last one, the index returns to 0
					// and the first file is shown.
					if (Conversions.ToDouble(Label4.Text) > intFileNo + 1)
					{
						Pictureq(intFileNo);
					}
					else
					{
						intFileNo = 0;
						Pictureq(intFileNo);
					}
				}
				else
				{
					MessageBox.Show("ファイル名が重複します");
				}

				// With CheckBox4 off the typed parts are cleared for the next photo; with it on
				// they are kept and selected for reuse.
				if (CheckBox4.Checked == false)
				{
					TextBox3.Text = "";
					TextBox4.Text = "";
					TextBox5.Text = "";
					TextBox3.Focus();
				}
				else
				{
					TextBox3.SelectAll();
					TextBox4.SelectAll();
					TextBox5.SelectAll();
				}
			}
		}

		private void Button3_Click(object sender, EventArgs e)
		{
			if (!string.IsNullOrEmpty(strFolderName))
			{
				// Moving past the last file wraps back to the first.
				if (Conversions.ToDouble(Label4.Text) > intFileNo + 1)
				{
					intFileNo = intFileNo + 1;
				}
				else
				{
					intFileNo = 0;
				}

				Pictureq(intFileNo);
			}
		}

		private void Button4_Click(object sender, EventArgs e)
		{
			if (!string.IsNullOrEmpty(strFolderName))
			{
				if (intFileNo > 0)
				{
					intFileNo = intFileNo - 1;

					if (System.IO.File.Exists(strFullFileName))
					{
						Pictureq(intFileNo);
					}
				}
				else
				{
					intFileNo = 0;
				}

				Pictureq(intFileNo);
			}
		}

		private void ListBox1_SelectedIndexChanged(object sender, EventArgs e)
		{
			intFileNo = ListBox1.SelectedIndex;
			// SelectedIndex is -1 when nothing is selected, so the first file is shown instead.
			if (intFileNo < 0)
				intFileNo = 0;
			Pictureq(intFileNo);
			TextBox3.Focus();
		}

		private void Button5_Click(object sender, EventArgs e)
		{
			if (!string.IsNullOrEmpty(strFolderName))
			{
				Openq(strFolderName);

				intFileNo = 0;
				Pictureq(intFileNo);
			}
		}

		private void Button6_Click(object sender, EventArgs e)
		{
			strOldFile = "";
			strNewFile = "";
			//オブジェクト変数の参照解放
			strOldFile = null;
			strNewFile = null;

			if (!string.IsNullOrEmpty(strFolderName))
			{
				strOldFile = strFullFileName;

				// Marking prefixes 【不要】 to the file name in the same folder; the restore button
				// removes every occurrence of that marker from the full path.
				strNewFile = Path.Combine(strFolderName, "【不要】" + strFileName);

				if (!System.IO.File.Exists(strNewFile) & System.IO.File.Exists(strOldFile))
				{
					if (PictureBox1.Image != null)
					{
						PictureBox1.Image.Dispose();
						PictureBox1.Image = null;
					}

					if (PictureBox2.Image != null)
					{
						PictureBox2.Image.Dispose();
						PictureBox2.Image = null;
					}

					GC.Collect();



					My.MyProject.Computer.FileSystem.MoveFile(strOldFile, strNewFile, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing);

					intFileNoDummy = intFileNo;
					// Mono raises SelectedIndexChanged before RemoveAt takes a selected entry out, so the
					// entry first names the moved file, which the handler can still open.
					ListBox1.Items[intFileNo] = strNewFile;
					ListBox1.Items.RemoveAt(intFileNo);

					intFileNo = intFileNoDummy;
					ListBox1.Items.Add(strNewFile);

					if (Conversions.ToDouble(Label4.Text) > intFileNo + 1)
					{
						Pictureq(intFileNo);
					}
					else
					{
						intFileNo = 0;
						Pictureq(intFileNo);
					}
				}
				else
				{
					MessageBox.Show("ファイル名が重複します");
				}

				if (CheckBox4.Checked == false)
				{
					TextBox3.Text = "";
					TextBox4.Text = "";
					TextBox5.Text = "";
				}

				TextBox3.Focus();
			}
		}

		private void Button7_Click(object sender, EventArgs e)
		{
			strOldFile = "";
			strNewFile = "";
			//オブジェクト変数の参照解放
			strOldFile = null;
			strNewFile = null;

			if (!string.IsNullOrEmpty(strFolderName))
			{
				strOldFile = strFullFileName;

				// Start 1 and count -1 replace every match throughout the string.
				strNewFile = Strings.Replace(strFullFileName, "【不要】", "", 1, -1, CompareMethod.Binary);


				if (!System.IO.File.Exists(strNewFile) & System.IO.File.Exists(strOldFile))
				{
					if (PictureBox1.Image != null)
					{
						PictureBox1.Image.Dispose();
						PictureBox1.Image = null;
					}

					// Only the main image is released here, so a preview showing the same file can
					// still hold it open.
					GC.Collect();

					My.MyProject.Computer.FileSystem.MoveFile(strOldFile, strNewFile, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing);

					intFileNoDummy = intFileNo;
					// Mono raises SelectedIndexChanged before RemoveAt takes a selected entry out, so the
					// entry first names the moved file, which the handler can still open.
					ListBox1.Items[intFileNo] = strNewFile;
					ListBox1.Items.RemoveAt(intFileNo);

					intFileNo = intFileNoDummy;
					ListBox1.Items.Add(strNewFile);

					if (Conversions.ToDouble(Label4.Text) > intFileNo + 1)
					{
						Pictureq(intFileNo);
					}
					else
					{
						intFileNo = 0;
						Pictureq(intFileNo);
					}
				}
				else
				{
					MessageBox.Show("ファイル名が重複します");
				}

				if (CheckBox4.Checked == false)
				{
					TextBox3.Text = "";
					TextBox4.Text = "";
					TextBox5.Text = "";
				}

				TextBox3.Focus();
			}
		}

		private void CheckBox1_CheckedChanged(object sender, EventArgs e)
		{
			if (CheckBox1.Checked)
			{
				TextBox1.ReadOnly = false;
			}
			else if (CheckBox1.Checked == false)
			{
				TextBox1.ReadOnly = true;
			}
		}

		private void CheckBox2_CheckedChanged(object sender, EventArgs e)
		{
			if (CheckBox2.Checked)
			{
				TextBox2.ReadOnly = false;
			}
			else if (CheckBox2.Checked == false)
			{
				TextBox2.ReadOnly = true;
			}
		}

		private void CheckBox3_CheckedChanged(object sender, EventArgs e)
		{
			if (CheckBox3.Checked)
			{
				TextBox4.ReadOnly = false;
				TextBox5.ReadOnly = false;

				TextBox4.TabStop = true;
				TextBox5.TabStop = true;
			}
			else if (CheckBox3.Checked == false)
			{
				TextBox4.ReadOnly = true;
				TextBox5.ReadOnly = true;

				TextBox4.TabStop = false;
				TextBox5.TabStop = false;

				TextBox4.Text = "";
				TextBox5.Text = "";
			}
		}

		private void CheckBox5_CheckedChanged(object sender, EventArgs e)
		{
			if (CheckBox5.Checked)
			{
				PictureBox2.Visible = false;
			}
			else
			{
				PictureBox2.Visible = true;
			}
		}
	}
}
