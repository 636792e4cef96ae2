namespace ReName
{
    partial class Sort_Form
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
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Sort_Form));
            this.listBox1 = new System.Windows.Forms.ListBox();
            this.listBox2 = new System.Windows.Forms.ListBox();
            this.button1 = new System.Windows.Forms.Button();
            this.button2 = new System.Windows.Forms.Button();
            this.BTN_kakutei = new System.Windows.Forms.Button();
            this.BTN_return = new System.Windows.Forms.Button();
            this.button3 = new System.Windows.Forms.Button();
            this.SuspendLayout();
            // 
            // listBox1
            // 
            this.listBox1.FormattingEnabled = true;
            this.listBox1.ItemHeight = 12;
            this.listBox1.Location = new System.Drawing.Point(2, 1);
            this.listBox1.Name = "listBox1";
            this.listBox1.Size = new System.Drawing.Size(241, 340);
            this.listBox1.TabIndex = 0;
            this.listBox1.DoubleClick += new System.EventHandler(this.listBox1_DoubleClick);
            // 
            // listBox2
            // 
            this.listBox2.FormattingEnabled = true;
            this.listBox2.ItemHeight = 12;
            this.listBox2.Location = new System.Drawing.Point(327, 1);
            this.listBox2.Name = "listBox2";
            this.listBox2.Size = new System.Drawing.Size(241, 340);
            this.listBox2.TabIndex = 1;
            this.listBox2.DoubleClick += new System.EventHandler(this.listBox2_DoubleClick);
            // 
            // button1
            // 
            this.button1.Font = new System.Drawing.Font("MS UI Gothic", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.button1.Location = new System.Drawing.Point(259, 30);
            this.button1.Name = "button1";
            this.button1.Size = new System.Drawing.Size(53, 34);
            this.button1.TabIndex = 2;
            this.button1.Text = "→";
            this.button1.UseVisualStyleBackColor = true;
            this.button1.Click += new System.EventHandler(this.button1_Click);
            // 
            // button2
            // 
            this.button2.Font = new System.Drawing.Font("MS UI Gothic", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.button2.Location = new System.Drawing.Point(259, 82);
            this.button2.Name = "button2";
            this.button2.Size = new System.Drawing.Size(53, 34);
            this.button2.TabIndex = 3;
            this.button2.Text = "←";
            this.button2.UseVisualStyleBackColor = true;
            this.button2.Click += new System.EventHandler(this.button2_Click);
            // 
            // BTN_kakutei
            // 
            this.BTN_kakutei.BackColor = System.Drawing.Color.Aquamarine;
            this.BTN_kakutei.Location = new System.Drawing.Point(259, 288);
            this.BTN_kakutei.Name = "BTN_kakutei";
            this.BTN_kakutei.Size = new System.Drawing.Size(53, 34);
            this.BTN_kakutei.TabIndex = 4;
            this.BTN_kakutei.Text = "確定";
            this.BTN_kakutei.UseVisualStyleBackColor = false;
            this.BTN_kakutei.Click += new System.EventHandler(this.BTN_kakutei_Click);
            // 
            // BTN_return
            // 
            this.BTN_return.BackColor = System.Drawing.Color.Pink;
            this.BTN_return.Location = new System.Drawing.Point(259, 235);
            this.BTN_return.Name = "BTN_return";
            this.BTN_return.Size = new System.Drawing.Size(53, 34);
            this.BTN_return.TabIndex = 5;
            this.BTN_return.Text = "戻る";
            this.BTN_return.UseVisualStyleBackColor = false;
            this.BTN_return.Click += new System.EventHandler(this.BTN_modoru_Click);
            // 
            // button3
            // 
            this.button3.BackColor = System.Drawing.SystemColors.ButtonFace;
            this.button3.Location = new System.Drawing.Point(259, 136);
            this.button3.Name = "button3";
            this.button3.Size = new System.Drawing.Size(53, 34);
            this.button3.TabIndex = 6;
            this.button3.Text = "逆順";
            this.button3.UseVisualStyleBackColor = false;
            this.button3.Click += new System.EventHandler(this.button3_Click);
            // 
            // Sort_Form
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(569, 342);
            this.ControlBox = false;
            this.Controls.Add(this.button3);
            this.Controls.Add(this.BTN_return);
            this.Controls.Add(this.BTN_kakutei);
            this.Controls.Add(this.button2);
            this.Controls.Add(this.button1);
            this.Controls.Add(this.listBox2);
            this.Controls.Add(this.listBox1);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "Sort_Form";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "並び替え";
            this.Load += new System.EventHandler(this.Sort_Form_Load);
            this.ResumeLayout(false);
        }

        private System.Windows.Forms.ListBox listBox1;
        private System.Windows.Forms.ListBox listBox2;
        private System.Windows.Forms.Button button1;
        private System.Windows.Forms.Button button2;
        private System.Windows.Forms.Button BTN_kakutei;
        private System.Windows.Forms.Button BTN_return;
        private System.Windows.Forms.Button button3;
    }
}
