using System;
using System.Windows.Forms;

namespace RaltaBex {
    /// <summary>
    /// Main window: lists the drilling-parameter files jbmMain*.txt in path, shows the one chosen
    /// in two grids, saves the edited rows through comH and opens the settings dialog.
    /// </summary>
    public partial class Form1 : System.Windows.Forms.Form {

        /// <summary>
        /// The program's folder, where JbmTplist.ini, JbmTpListBk.ini and the jbmMain*.txt files
        /// live.
        /// </summary>
        public static string path = Application.StartupPath;

        public Form1() {
            this.InitializeComponent();
        }

        private void Form1_Load(object sender, System.EventArgs e) {
            this.fileList();
        }

        /// <summary>
        /// Refills the file list from path, by name only.
        /// </summary>
        private void fileList() {
            comH.setMainFileTable();
            this.listBox1.Items.Clear();
            foreach (string f in comH.mainFiles) {
                this.listBox1.Items.Add(comH.makeFileName(f));
            }
        }

        /// <summary>
        /// Reads the chosen file with comH.mParRead and shows its [基本情報] rows, the コントローラ
        /// row last, and its cycle rows. -99999 (no value) is shown empty.
        /// </summary>
        private void listBox1_SelectedIndexChanged(object sender, System.EventArgs e) {
            if (this.listBox1.SelectedIndex < 0) return;
            string name = (string)this.listBox1.SelectedItem;
            comH.mParRead(path + "\\" + name);
            this.textBox1.Text = name;

            this.dataGridView1.Rows.Clear();
            for (int i = 0; i < comH.noOfCol; i++) {
                this.dataGridView1.Rows.Add(comH.colName[i], comH.colData[i]);
            }
            this.dataGridView1.Rows.Add("コントローラ", comH.contData);

            this.dataGridView2.Rows.Clear();
            for (int i = 0; i < comH.cycCnt; i++) {
                this.dataGridView2.Rows.Add(comH.cycNo[i], comH.cycType[i], comH.cycName[i],
                    showData(comH.cycRetract[i]), showData(comH.cycApproach[i]), showData(comH.cycShift[i]));
            }
        }

        private static string showData(double d) {
            return d == comH.bigData ? string.Empty : d.ToString();
        }

        private static string cellText(DataGridViewRow row, int col) {
            object v = row.Cells[col].Value;
            return v == null ? string.Empty : v.ToString().Trim();
        }

        /// <summary>
        /// Puts the edited rows back into comH's arrays and writes them with comH.mFileOut to the
        /// file named in textBox1, which comH.isOkFname must accept.
        /// </summary>
        private void button1_Click(object sender, System.EventArgs e) {
            string name = this.textBox1.Text.Trim();
            if (!comH.isOkFname(name, "jbmMain", ".txt")) return;

            comH.noOfCol = 0;
            foreach (DataGridViewRow row in this.dataGridView1.Rows) {
                if (cellText(row, 0) == "コントローラ") {
                    comH.contData = cellText(row, 1);
                    continue;
                }
                comH.colName[comH.noOfCol] = cellText(row, 0);
                comH.colData[comH.noOfCol] = cellText(row, 1);
                comH.noOfCol++;
            }

            comH.cycCnt = 0;
            foreach (DataGridViewRow row in this.dataGridView2.Rows) {
                int i = comH.cycCnt;
                comH.cycNo[i] = Convert.ToInt32(cellText(row, 0));
                comH.cycType[i] = Convert.ToInt32(cellText(row, 1));
                comH.cycName[i] = cellText(row, 2);
                comH.cycRetract[i] = readData(cellText(row, 3));
                comH.cycApproach[i] = readData(cellText(row, 4));
                comH.cycShift[i] = readData(cellText(row, 5));
                comH.cycCnt++;
            }

            comH.mFileOut(path + "\\" + name);
            this.fileList();
        }

        private static double readData(string s) {
            return s == string.Empty ? comH.bigData : Convert.ToDouble(s);
        }

        /// <summary>
        /// Opens the settings dialog on the program's folder.
        /// </summary>
        private void button2_Click(object sender, System.EventArgs e) {
            iniForm f = new iniForm();
            f.path = path;
            f.ShowDialog();
            f.Dispose();
        }
    }
}
