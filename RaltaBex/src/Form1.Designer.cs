using System;
using System.Drawing;
using System.Windows.Forms;

namespace RaltaBex {
    public partial class Form1 : System.Windows.Forms.Form {
        private System.ComponentModel.IContainer components = null;
        internal System.Windows.Forms.Label label1;
        internal System.Windows.Forms.ListBox listBox1;
        internal System.Windows.Forms.Label label2;
        internal System.Windows.Forms.DataGridView dataGridView1;
        internal System.Windows.Forms.Label label3;
        internal System.Windows.Forms.DataGridView dataGridView2;
        internal System.Windows.Forms.Label label4;
        internal System.Windows.Forms.TextBox textBox1;
        internal System.Windows.Forms.Button button1;
        internal System.Windows.Forms.Button button2;

        protected override void Dispose(bool disposing) {
            if (disposing && (this.components != null)) {
                this.components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent() {
            this.label1 = new System.Windows.Forms.Label();
            this.listBox1 = new System.Windows.Forms.ListBox();
            this.label2 = new System.Windows.Forms.Label();
            this.dataGridView1 = new System.Windows.Forms.DataGridView();
            this.label3 = new System.Windows.Forms.Label();
            this.dataGridView2 = new System.Windows.Forms.DataGridView();
            this.label4 = new System.Windows.Forms.Label();
            this.textBox1 = new System.Windows.Forms.TextBox();
            this.button1 = new System.Windows.Forms.Button();
            this.button2 = new System.Windows.Forms.Button();
            ((System.ComponentModel.ISupportInitialize)(this.dataGridView1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dataGridView2)).BeginInit();
            this.SuspendLayout();
            this.label1.AutoSize = true;
            this.label1.Location = new System.Drawing.Point(12, 9);
            this.label1.Name = "label1";
            this.label1.Text = "穴明けファイル";
            this.listBox1.Location = new System.Drawing.Point(12, 30);
            this.listBox1.Name = "listBox1";
            this.listBox1.Size = new System.Drawing.Size(200, 436);
            this.listBox1.TabIndex = 0;
            this.listBox1.SelectedIndexChanged += new System.EventHandler(this.listBox1_SelectedIndexChanged);
            this.label2.AutoSize = true;
            this.label2.Location = new System.Drawing.Point(230, 9);
            this.label2.Name = "label2";
            this.label2.Text = "基本情報";
            this.dataGridView1.AllowUserToAddRows = false;
            this.dataGridView1.Columns.Add("colName", "項目");
            this.dataGridView1.Columns.Add("colData", "データ");
            this.dataGridView1.Location = new System.Drawing.Point(230, 30);
            this.dataGridView1.Name = "dataGridView1";
            this.dataGridView1.Size = new System.Drawing.Size(300, 436);
            this.dataGridView1.TabIndex = 1;
            this.label3.AutoSize = true;
            this.label3.Location = new System.Drawing.Point(548, 9);
            this.label3.Name = "label3";
            this.label3.Text = "cycle";
            this.dataGridView2.AllowUserToAddRows = false;
            this.dataGridView2.Columns.Add("cycNo", "No");
            this.dataGridView2.Columns.Add("cycType", "タイプ");
            this.dataGridView2.Columns.Add("cycName", "名称");
            this.dataGridView2.Columns.Add("cycRetract", "リトラクト");
            this.dataGridView2.Columns.Add("cycApproach", "アプローチ");
            this.dataGridView2.Columns.Add("cycShift", "シフト");
            this.dataGridView2.Location = new System.Drawing.Point(548, 30);
            this.dataGridView2.Name = "dataGridView2";
            this.dataGridView2.Size = new System.Drawing.Size(640, 436);
            this.dataGridView2.TabIndex = 2;
            this.label4.AutoSize = true;
            this.label4.Location = new System.Drawing.Point(230, 487);
            this.label4.Name = "label4";
            this.label4.Text = "ファイル名";
            this.textBox1.Location = new System.Drawing.Point(320, 484);
            this.textBox1.Name = "textBox1";
            this.textBox1.Size = new System.Drawing.Size(210, 23);
            this.textBox1.TabIndex = 3;
            this.button1.Location = new System.Drawing.Point(548, 482);
            this.button1.Name = "button1";
            this.button1.Size = new System.Drawing.Size(100, 27);
            this.button1.TabIndex = 4;
            this.button1.Text = "保存";
            this.button1.UseVisualStyleBackColor = true;
            this.button1.Click += new System.EventHandler(this.button1_Click);
            this.button2.Location = new System.Drawing.Point(12, 482);
            this.button2.Name = "button2";
            this.button2.Size = new System.Drawing.Size(100, 27);
            this.button2.TabIndex = 5;
            this.button2.Text = "設定";
            this.button2.UseVisualStyleBackColor = true;
            this.button2.Click += new System.EventHandler(this.button2_Click);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
            this.ClientSize = new System.Drawing.Size(1200, 521);
            this.Controls.Add((System.Windows.Forms.Control)this.label1);
            this.Controls.Add((System.Windows.Forms.Control)this.listBox1);
            this.Controls.Add((System.Windows.Forms.Control)this.label2);
            this.Controls.Add((System.Windows.Forms.Control)this.dataGridView1);
            this.Controls.Add((System.Windows.Forms.Control)this.label3);
            this.Controls.Add((System.Windows.Forms.Control)this.dataGridView2);
            this.Controls.Add((System.Windows.Forms.Control)this.label4);
            this.Controls.Add((System.Windows.Forms.Control)this.textBox1);
            this.Controls.Add((System.Windows.Forms.Control)this.button1);
            this.Controls.Add((System.Windows.Forms.Control)this.button2);
            this.Font = new System.Drawing.Font("MS UI Gothic", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.Name = "Form1";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "穴明けパラメータ";
            this.Load += new System.EventHandler(this.Form1_Load);
            ((System.ComponentModel.ISupportInitialize)(this.dataGridView1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dataGridView2)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();
        }
    }
}
