namespace ReName
{
    partial class Inf_Form
    {
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            this.dirListBox1 = new Microsoft.VisualBasic.Compatibility.VB6.DirListBox();
            this.driveListBox1 = new Microsoft.VisualBasic.Compatibility.VB6.DriveListBox();
            this.BTN_DeskTop = new System.Windows.Forms.Button();
            this.groupBox1 = new System.Windows.Forms.GroupBox();
            this.CB_folder = new System.Windows.Forms.CheckBox();
            this.CB_AutoSave = new System.Windows.Forms.CheckBox();
            this.groupBox2 = new System.Windows.Forms.GroupBox();
            this.RB_rewriting = new System.Windows.Forms.RadioButton();
            this.RB_textbox = new System.Windows.Forms.RadioButton();
            this.RB_chek = new System.Windows.Forms.RadioButton();
            this.BTN_return = new System.Windows.Forms.Button();
            this.BTN_save = new System.Windows.Forms.Button();
            this.BTN_load = new System.Windows.Forms.Button();
            this.groupBox1.SuspendLayout();
            this.groupBox2.SuspendLayout();
            this.SuspendLayout();
            // 
            // dirListBox1
            // 
            this.dirListBox1.FormattingEnabled = true;
            this.dirListBox1.IntegralHeight = false;
            this.dirListBox1.Location = new System.Drawing.Point(13, 66);
            this.dirListBox1.Name = "dirListBox1";
            this.dirListBox1.Size = new System.Drawing.Size(159, 201);
            this.dirListBox1.TabIndex = 6;
            // 
            // driveListBox1
            // 
            this.driveListBox1.FormattingEnabled = true;
            this.driveListBox1.Location = new System.Drawing.Point(13, 40);
            this.driveListBox1.Name = "driveListBox1";
            this.driveListBox1.Size = new System.Drawing.Size(159, 20);
            this.driveListBox1.TabIndex = 5;
            this.driveListBox1.SelectedIndexChanged += new System.EventHandler(this.driveListBox1_SelectedIndexChanged);
            // 
            // BTN_DeskTop
            // 
            this.BTN_DeskTop.Location = new System.Drawing.Point(13, 8);
            this.BTN_DeskTop.Name = "BTN_DeskTop";
            this.BTN_DeskTop.Size = new System.Drawing.Size(159, 26);
            this.BTN_DeskTop.TabIndex = 7;
            this.BTN_DeskTop.Text = "デスクトップへ移動";
            this.BTN_DeskTop.UseVisualStyleBackColor = true;
            this.BTN_DeskTop.Click += new System.EventHandler(this.BTN_DeskTop_Click);
            // 
            // groupBox1
            // 
            this.groupBox1.Controls.Add(this.CB_folder);
            this.groupBox1.Controls.Add(this.CB_AutoSave);
            this.groupBox1.Location = new System.Drawing.Point(184, 13);
            this.groupBox1.Name = "groupBox1";
            this.groupBox1.Size = new System.Drawing.Size(229, 82);
            this.groupBox1.TabIndex = 8;
            this.groupBox1.TabStop = false;
            this.groupBox1.Text = "全般の設定";
            // 
            // CB_folder
            // 
            this.CB_folder.AutoSize = true;
            this.CB_folder.Location = new System.Drawing.Point(12, 53);
            this.CB_folder.Name = "CB_folder";
            this.CB_folder.Size = new System.Drawing.Size(204, 16);
            this.CB_folder.TabIndex = 1;
            this.CB_folder.Text = "毎回起動時に左記フォルダを表示する";
            this.CB_folder.UseVisualStyleBackColor = true;
            // 
            // CB_AutoSave
            // 
            this.CB_AutoSave.AutoSize = true;
            this.CB_AutoSave.Location = new System.Drawing.Point(12, 22);
            this.CB_AutoSave.Name = "CB_AutoSave";
            this.CB_AutoSave.Size = new System.Drawing.Size(193, 16);
            this.CB_AutoSave.TabIndex = 0;
            this.CB_AutoSave.Text = "毎回終了時に設定を自動保存する";
            this.CB_AutoSave.UseVisualStyleBackColor = true;
            // 
            // groupBox2
            // 
            this.groupBox2.Controls.Add(this.RB_rewriting);
            this.groupBox2.Controls.Add(this.RB_textbox);
            this.groupBox2.Controls.Add(this.RB_chek);
            this.groupBox2.Location = new System.Drawing.Point(184, 110);
            this.groupBox2.Name = "groupBox2";
            this.groupBox2.Size = new System.Drawing.Size(229, 97);
            this.groupBox2.TabIndex = 9;
            this.groupBox2.TabStop = false;
            this.groupBox2.Text = "書換の設定";
            // 
            // RB_rewriting
            // 
            this.RB_rewriting.AutoSize = true;
            this.RB_rewriting.Checked = true;
            this.RB_rewriting.Location = new System.Drawing.Point(12, 66);
            this.RB_rewriting.Name = "RB_rewriting";
            this.RB_rewriting.Size = new System.Drawing.Size(144, 16);
            this.RB_rewriting.TabIndex = 2;
            this.RB_rewriting.TabStop = true;
            this.RB_rewriting.Text = "書換の設定は保存しない";
            this.RB_rewriting.UseVisualStyleBackColor = true;
            // 
            // RB_textbox
            // 
            this.RB_textbox.AutoSize = true;
            this.RB_textbox.Location = new System.Drawing.Point(12, 44);
            this.RB_textbox.Name = "RB_textbox";
            this.RB_textbox.Size = new System.Drawing.Size(152, 16);
            this.RB_textbox.TabIndex = 1;
            this.RB_textbox.TabStop = true;
            this.RB_textbox.Text = "TextBoxの内容も保存する";
            this.RB_textbox.UseVisualStyleBackColor = true;
            // 
            // RB_chek
            // 
            this.RB_chek.AutoSize = true;
            this.RB_chek.Location = new System.Drawing.Point(12, 22);
            this.RB_chek.Name = "RB_chek";
            this.RB_chek.Size = new System.Drawing.Size(118, 16);
            this.RB_chek.TabIndex = 0;
            this.RB_chek.TabStop = true;
            this.RB_chek.Text = "チェックのみ保存する";
            this.RB_chek.UseVisualStyleBackColor = true;
            // 
            // BTN_return
            // 
            this.BTN_return.BackColor = System.Drawing.Color.Pink;
            this.BTN_return.Location = new System.Drawing.Point(340, 223);
            this.BTN_return.Name = "BTN_return";
            this.BTN_return.Size = new System.Drawing.Size(73, 44);
            this.BTN_return.TabIndex = 10;
            this.BTN_return.Text = "戻る";
            this.BTN_return.UseVisualStyleBackColor = false;
            this.BTN_return.Click += new System.EventHandler(this.BTN_return_Click);
            // 
            // BTN_save
            // 
            this.BTN_save.BackColor = System.Drawing.Color.Aquamarine;
            this.BTN_save.Location = new System.Drawing.Point(184, 223);
            this.BTN_save.Name = "BTN_save";
            this.BTN_save.Size = new System.Drawing.Size(73, 44);
            this.BTN_save.TabIndex = 11;
            this.BTN_save.Text = "設定の保存";
            this.BTN_save.UseVisualStyleBackColor = false;
            this.BTN_save.Click += new System.EventHandler(this.BTN_save_Click);
            // 
            // BTN_load
            // 
            this.BTN_load.BackColor = System.Drawing.SystemColors.Control;
            this.BTN_load.Enabled = false;
            this.BTN_load.Location = new System.Drawing.Point(263, 223);
            this.BTN_load.Name = "BTN_load";
            this.BTN_load.Size = new System.Drawing.Size(73, 44);
            this.BTN_load.TabIndex = 12;
            this.BTN_load.Text = "設定の読込";
            this.BTN_load.UseVisualStyleBackColor = false;
            this.BTN_load.Click += new System.EventHandler(this.BTN_load_Click);
            // 
            // Inf_Form
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(429, 281);
            this.Controls.Add(this.BTN_load);
            this.Controls.Add(this.BTN_save);
            this.Controls.Add(this.BTN_return);
            this.Controls.Add(this.groupBox2);
            this.Controls.Add(this.groupBox1);
            this.Controls.Add(this.BTN_DeskTop);
            this.Controls.Add(this.dirListBox1);
            this.Controls.Add(this.driveListBox1);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.Name = "Inf_Form";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "ReNameの設定";
            this.Load += new System.EventHandler(this.Inf_Form_Load);
            this.groupBox1.ResumeLayout(false);
            this.groupBox1.PerformLayout();
            this.groupBox2.ResumeLayout(false);
            this.groupBox2.PerformLayout();
            this.ResumeLayout(false);
        }

        private Microsoft.VisualBasic.Compatibility.VB6.DirListBox dirListBox1;
        private Microsoft.VisualBasic.Compatibility.VB6.DriveListBox driveListBox1;
        private System.Windows.Forms.Button BTN_DeskTop;
        private System.Windows.Forms.GroupBox groupBox1;
        private System.Windows.Forms.GroupBox groupBox2;
        private System.Windows.Forms.Button BTN_return;
        private System.Windows.Forms.Button BTN_save;
        private System.Windows.Forms.Button BTN_load;
        private System.Windows.Forms.CheckBox CB_AutoSave;
        private System.Windows.Forms.CheckBox CB_folder;
        private System.Windows.Forms.RadioButton RB_chek;
        private System.Windows.Forms.RadioButton RB_rewriting;
        private System.Windows.Forms.RadioButton RB_textbox;
    }
}
