namespace HAT600Reserv2
{
    public partial class Frm_DateTime : System.Windows.Forms.Form
    {
        private System.ComponentModel.IContainer components = null;
        internal System.Windows.Forms.NumericUpDown NumericUpDown18;
        internal System.Windows.Forms.Button Button14;
        internal System.Windows.Forms.NumericUpDown NumericUpDown17;
        internal System.Windows.Forms.Button Button13;
        internal System.Windows.Forms.ComboBox ComboBox3;
        internal System.Windows.Forms.Button Button16;
        internal System.Windows.Forms.ComboBox ComboBox1;
        internal System.Windows.Forms.Button Button15;
        internal System.Windows.Forms.ComboBox ComboBox5;
        internal System.Windows.Forms.Button Button10;
        internal System.Windows.Forms.ComboBox ComboBox2;
        internal System.Windows.Forms.Button Button17;
        internal System.Windows.Forms.ComboBox ComboBox4;
        internal System.Windows.Forms.Button Button18;
        internal System.Windows.Forms.ComboBox ComboBox7;
        internal System.Windows.Forms.Button Button12;
        internal System.Windows.Forms.ComboBox ComboBox6;
        internal System.Windows.Forms.Button Button11;
        internal System.Windows.Forms.ComboBox ComboBox8;
        internal System.Windows.Forms.Button Button19;
        private System.Windows.Forms.Label[] Labels;

        public Frm_DateTime()
        {
            InitializeComponent();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Two counters (registers Addr_Monitor + 151 and + 153, two words each) and eight communication
        /// settings (Addr_Config_3400 + 5 to + 13): each row a caption, a value and its Set button.
        /// </summary>
        private void InitializeComponent()
        {
            this.NumericUpDown18 = new System.Windows.Forms.NumericUpDown();
            this.Button14 = new System.Windows.Forms.Button();
            this.NumericUpDown17 = new System.Windows.Forms.NumericUpDown();
            this.Button13 = new System.Windows.Forms.Button();
            this.ComboBox3 = new System.Windows.Forms.ComboBox();
            this.Button16 = new System.Windows.Forms.Button();
            this.ComboBox1 = new System.Windows.Forms.ComboBox();
            this.Button15 = new System.Windows.Forms.Button();
            this.ComboBox5 = new System.Windows.Forms.ComboBox();
            this.Button10 = new System.Windows.Forms.Button();
            this.ComboBox2 = new System.Windows.Forms.ComboBox();
            this.Button17 = new System.Windows.Forms.Button();
            this.ComboBox4 = new System.Windows.Forms.ComboBox();
            this.Button18 = new System.Windows.Forms.Button();
            this.ComboBox7 = new System.Windows.Forms.ComboBox();
            this.Button12 = new System.Windows.Forms.Button();
            this.ComboBox6 = new System.Windows.Forms.ComboBox();
            this.Button11 = new System.Windows.Forms.Button();
            this.ComboBox8 = new System.Windows.Forms.ComboBox();
            this.Button19 = new System.Windows.Forms.Button();
            this.Labels = new System.Windows.Forms.Label[10];
            this.SuspendLayout();
            this.Labels[0] = new System.Windows.Forms.Label { Location = new System.Drawing.Point(20, 24), Size = new System.Drawing.Size(170, 18), Text = "Addr_Monitor + 151" };
            this.NumericUpDown18.Maximum = new decimal(4294967295L);
            this.NumericUpDown18.Location = new System.Drawing.Point(200, 20);
            this.NumericUpDown18.Name = "NumericUpDown18";
            this.NumericUpDown18.Size = new System.Drawing.Size(140, 21);
            this.Button14.Location = new System.Drawing.Point(360, 19);
            this.Button14.Name = "Button14";
            this.Button14.Size = new System.Drawing.Size(80, 24);
            this.Button14.Text = "Set";
            this.Button14.Click += new System.EventHandler(this.Button14_Click);
            this.Controls.Add(this.Labels[0]);
            this.Controls.Add(this.NumericUpDown18);
            this.Controls.Add(this.Button14);
            this.Labels[1] = new System.Windows.Forms.Label { Location = new System.Drawing.Point(20, 56), Size = new System.Drawing.Size(170, 18), Text = "Addr_Monitor + 153" };
            this.NumericUpDown17.Maximum = new decimal(4294967295L);
            this.NumericUpDown17.Location = new System.Drawing.Point(200, 52);
            this.NumericUpDown17.Name = "NumericUpDown17";
            this.NumericUpDown17.Size = new System.Drawing.Size(140, 21);
            this.Button13.Location = new System.Drawing.Point(360, 51);
            this.Button13.Name = "Button13";
            this.Button13.Size = new System.Drawing.Size(80, 24);
            this.Button13.Text = "Set";
            this.Button13.Click += new System.EventHandler(this.Button13_Click);
            this.Controls.Add(this.Labels[1]);
            this.Controls.Add(this.NumericUpDown17);
            this.Controls.Add(this.Button13);
            this.Labels[2] = new System.Windows.Forms.Label { Location = new System.Drawing.Point(20, 88), Size = new System.Drawing.Size(170, 18), Text = "Addr_Config_3400 + 5" };
            this.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ComboBox3.Items.AddRange(new object[] { "0", "1", "2", "3", "4", "5", "6", "7", "8", "9" });
            this.ComboBox3.Location = new System.Drawing.Point(200, 84);
            this.ComboBox3.Name = "ComboBox3";
            this.ComboBox3.Size = new System.Drawing.Size(140, 21);
            this.Button16.Location = new System.Drawing.Point(360, 83);
            this.Button16.Name = "Button16";
            this.Button16.Size = new System.Drawing.Size(80, 24);
            this.Button16.Text = "Set";
            this.Button16.Click += new System.EventHandler(this.Button16_Click);
            this.Controls.Add(this.Labels[2]);
            this.Controls.Add(this.ComboBox3);
            this.Controls.Add(this.Button16);
            this.Labels[3] = new System.Windows.Forms.Label { Location = new System.Drawing.Point(20, 120), Size = new System.Drawing.Size(170, 18), Text = "Addr_Config_3400 + 6" };
            this.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ComboBox1.Items.AddRange(new object[] { "0", "1", "2", "3", "4", "5", "6", "7", "8", "9" });
            this.ComboBox1.Location = new System.Drawing.Point(200, 116);
            this.ComboBox1.Name = "ComboBox1";
            this.ComboBox1.Size = new System.Drawing.Size(140, 21);
            this.Button15.Location = new System.Drawing.Point(360, 115);
            this.Button15.Name = "Button15";
            this.Button15.Size = new System.Drawing.Size(80, 24);
            this.Button15.Text = "Set";
            this.Button15.Click += new System.EventHandler(this.Button15_Click);
            this.Controls.Add(this.Labels[3]);
            this.Controls.Add(this.ComboBox1);
            this.Controls.Add(this.Button15);
            this.Labels[4] = new System.Windows.Forms.Label { Location = new System.Drawing.Point(20, 152), Size = new System.Drawing.Size(170, 18), Text = "Addr_Config_3400 + 7" };
            this.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ComboBox5.Items.AddRange(new object[] { "0", "1", "2", "3", "4", "5", "6", "7", "8", "9" });
            this.ComboBox5.Location = new System.Drawing.Point(200, 148);
            this.ComboBox5.Name = "ComboBox5";
            this.ComboBox5.Size = new System.Drawing.Size(140, 21);
            this.Button10.Location = new System.Drawing.Point(360, 147);
            this.Button10.Name = "Button10";
            this.Button10.Size = new System.Drawing.Size(80, 24);
            this.Button10.Text = "Set";
            this.Button10.Click += new System.EventHandler(this.Button10_Click);
            this.Controls.Add(this.Labels[4]);
            this.Controls.Add(this.ComboBox5);
            this.Controls.Add(this.Button10);
            this.Labels[5] = new System.Windows.Forms.Label { Location = new System.Drawing.Point(20, 184), Size = new System.Drawing.Size(170, 18), Text = "Addr_Config_3400 + 8" };
            this.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ComboBox2.Items.AddRange(new object[] { "0", "1", "2", "3", "4", "5", "6", "7", "8", "9" });
            this.ComboBox2.Location = new System.Drawing.Point(200, 180);
            this.ComboBox2.Name = "ComboBox2";
            this.ComboBox2.Size = new System.Drawing.Size(140, 21);
            this.Button17.Location = new System.Drawing.Point(360, 179);
            this.Button17.Name = "Button17";
            this.Button17.Size = new System.Drawing.Size(80, 24);
            this.Button17.Text = "Set";
            this.Button17.Click += new System.EventHandler(this.Button17_Click);
            this.Controls.Add(this.Labels[5]);
            this.Controls.Add(this.ComboBox2);
            this.Controls.Add(this.Button17);
            this.Labels[6] = new System.Windows.Forms.Label { Location = new System.Drawing.Point(20, 216), Size = new System.Drawing.Size(170, 18), Text = "Addr_Config_3400 + 9" };
            this.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ComboBox4.Items.AddRange(new object[] { "0", "1", "2", "3", "4", "5", "6", "7", "8", "9" });
            this.ComboBox4.Location = new System.Drawing.Point(200, 212);
            this.ComboBox4.Name = "ComboBox4";
            this.ComboBox4.Size = new System.Drawing.Size(140, 21);
            this.Button18.Location = new System.Drawing.Point(360, 211);
            this.Button18.Name = "Button18";
            this.Button18.Size = new System.Drawing.Size(80, 24);
            this.Button18.Text = "Set";
            this.Button18.Click += new System.EventHandler(this.Button18_Click);
            this.Controls.Add(this.Labels[6]);
            this.Controls.Add(this.ComboBox4);
            this.Controls.Add(this.Button18);
            this.Labels[7] = new System.Windows.Forms.Label { Location = new System.Drawing.Point(20, 248), Size = new System.Drawing.Size(170, 18), Text = "Addr_Config_3400 + 10" };
            this.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ComboBox7.Items.AddRange(new object[] { "0", "1", "2", "3", "4", "5", "6", "7", "8", "9" });
            this.ComboBox7.Location = new System.Drawing.Point(200, 244);
            this.ComboBox7.Name = "ComboBox7";
            this.ComboBox7.Size = new System.Drawing.Size(140, 21);
            this.Button12.Location = new System.Drawing.Point(360, 243);
            this.Button12.Name = "Button12";
            this.Button12.Size = new System.Drawing.Size(80, 24);
            this.Button12.Text = "Set";
            this.Button12.Click += new System.EventHandler(this.Button12_Click);
            this.Controls.Add(this.Labels[7]);
            this.Controls.Add(this.ComboBox7);
            this.Controls.Add(this.Button12);
            this.Labels[8] = new System.Windows.Forms.Label { Location = new System.Drawing.Point(20, 280), Size = new System.Drawing.Size(170, 18), Text = "Addr_Config_3400 + 12" };
            this.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ComboBox6.Items.AddRange(new object[] { "0", "1", "2", "3", "4", "5", "6", "7", "8", "9" });
            this.ComboBox6.Location = new System.Drawing.Point(200, 276);
            this.ComboBox6.Name = "ComboBox6";
            this.ComboBox6.Size = new System.Drawing.Size(140, 21);
            this.Button11.Location = new System.Drawing.Point(360, 275);
            this.Button11.Name = "Button11";
            this.Button11.Size = new System.Drawing.Size(80, 24);
            this.Button11.Text = "Set";
            this.Button11.Click += new System.EventHandler(this.Button11_Click);
            this.Controls.Add(this.Labels[8]);
            this.Controls.Add(this.ComboBox6);
            this.Controls.Add(this.Button11);
            this.Labels[9] = new System.Windows.Forms.Label { Location = new System.Drawing.Point(20, 312), Size = new System.Drawing.Size(170, 18), Text = "Addr_Config_3400 + 13" };
            this.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ComboBox8.Items.AddRange(new object[] { "0", "1", "2", "3", "4", "5", "6", "7", "8", "9" });
            this.ComboBox8.Location = new System.Drawing.Point(200, 308);
            this.ComboBox8.Name = "ComboBox8";
            this.ComboBox8.Size = new System.Drawing.Size(140, 21);
            this.Button19.Location = new System.Drawing.Point(360, 307);
            this.Button19.Name = "Button19";
            this.Button19.Size = new System.Drawing.Size(80, 24);
            this.Button19.Text = "Set";
            this.Button19.Click += new System.EventHandler(this.Button19_Click);
            this.Controls.Add(this.Labels[9]);
            this.Controls.Add(this.ComboBox8);
            this.Controls.Add(this.Button19);
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(470, 360);
            this.Name = "Frm_DateTime";
            this.Text = "Frm_DateTime";
            this.ResumeLayout(false);
        }
    }
}
