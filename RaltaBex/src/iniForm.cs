/*
 * Edits a settings file with a fixed set of keys, using a form of paired text boxes and labels.
 * iniRead parses "key = value // comment" lines into the boxes, keeps whole-line "//" comments in
 * com and keeps each key's trailing comment in line2. iniWrite rebuilds the file from those arrays
 * and the boxes. A key's index in the key table ties it to one text box, one label and one line2
 * slot in both methods, so the three must stay in step. iniRead must run before iniWrite, because
 * saving is refused while noOfLine is zero; saving first copies the current file to a backup,
 * which button2_Click can reload into the form.
 */
using System;
using System.Drawing;
using System.Text;
using System.Windows.Forms;
using System.Resources;
using System.IO;

namespace RaltaBex {
    public partial class iniForm : System.Windows.Forms.Form {

        /// <summary>
        /// Number of setting lines iniRead matched to keys 0 through 35. A repeated key counts
        /// again, and keys 36 and 37 are never counted. iniWrite takes zero to mean nothing was
        /// loaded.
        /// </summary>
        public int noOfLine;
        /// <summary>
        /// Number of whole-line comments held in com; iniWrite writes exactly that many back, in
        /// the order they were read.
        /// </summary>
        public int noOfCom;
        /// <summary>
        /// Folder that iniRead scans for the jbmMain, JbmExcel and JbmHtml lists and that iniWrite
        /// saves into. The load handler, the backup copy and the restore button use Form1.path
        /// instead.
        /// </summary>
        public string path = "";

        public string[] line = new string[38];
        /// <summary>
        /// Trailing comment of each key, including its leading "//", indexed like key. iniRead
        /// stores it unshortened, and iniWrite appends it after the value, filling in a default
        /// text for keys 22 to 37 when it is empty.
        /// </summary>
        public string[] line2 = new string[38];
        /// <summary>
        /// Whole-line comments. iniRead doubles the array when a file holds more than fit.
        /// </summary>
        public string[] com = new string[38];

        /// <summary>
        /// Each name's position is the index used by getKey, by the switch in iniRead and by the
        /// branch chain in iniWrite. Reordering or inserting names shifts which text box, label and
        /// line2 slot each key uses.
        /// </summary>
        public string[] key = new string[]{ "画面図色", "実行選択", "メインファイル", "Excelファイル", "Htmlファイル", "工具番号", "工具長補正番号", "工具長補正フラグ", "工具径補正番号", "工具径補正フラグ", "工具直径", "工具半径", "Xクーラント", "早送り速度", "工具交換時間", "プログラム番号モーダル", "NCI名モーダル", "工具変数モーダル", "工具番号モーダル", "ﾕｰｻﾞ定義1", "ﾕｰｻﾞ定義2", "出力フォルダフラグ", "工具をソートする", "旋盤の補正出力", "上書き警告ﾒｯｾｰｼﾞ", "外部リンクプログラム", "加工時間倍数", "時間表示形式", "NCI拡張子表示", "ﾃﾞﾌｫﾙﾄの最大最小値", "工具平面変換", "ビュー平面シフト", "レジストリ参照", "NCファイル名表示", "強制工具交換有表示", "強制工具交換無表示", "ドリルサイクル座標値", "マニュアル入力" };

        public iniForm() {
            this.InitializeComponent();
        }

        /// <summary>
        /// Closes without saving; edits in the boxes are kept only if iniWrite ran before.
        /// </summary>
        private void button4_Click(object sender, System.EventArgs e) {
            this.Close();
        }

        /// <summary>
        /// The tab headers are shrunk to a single pixel in iniForm_Load, so this button and
        /// button5_Click_1 are how the pages are switched.
        /// </summary>
        private void button1_Click_1(object sender, System.EventArgs e) {
            this.tabControl1.SelectedTab = this.tabPage1;
        }

        private void button5_Click_1(object sender, System.EventArgs e) {
            this.tabControl1.SelectedTab = this.tabPage2;
        }

        /// <summary>
        /// Linear search of this.key for an exact, case-sensitive match. Returns the first matching
        /// index, or -1 when no name matches.
        /// </summary>
        private int getKey(string keyStr, string[] keys) {
            int a = 0;
            int b = this.key.Length;
            while (a < b) {
                if (keyStr == this.key[a]) return a;
                a++;
            }
            return -1;
        }

        /// <summary>
        /// Loads one file into the form. Blank lines and lines starting with "///" are skipped, and
        /// lines starting with "//" go into com. Any other line is parsed only if it contains "//",
        /// so a "key = value" line with no trailing comment leaves its box empty. Unknown keys are
        /// ignored, and a key that appears twice ends up with its last value. A missing file shows
        /// a message and returns with every field and box as it was.
        /// </summary>
        public void iniRead(string fileName) {
            string inputLine, key, value, correntLine, comment;
            int eq, ix, len;
            string[] files, paths;

            if (!System.IO.File.Exists(fileName)) {
                System.Windows.Forms.MessageBox.Show("JbmTpList.iniファイルは見つかりません", "警告", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error);
                return;
            }

            // Clears every key's stored comment, so a key absent from this file is written back
            // without one or with iniWrite's default.
            for (int i = 0; i < 38; i++) {
                this.line2[i] = string.Empty;
            }

            // Empties every box and label first, so a key missing from the file shows blank rather
            // than the previous file's value.
            this.TextBox27.Text = string.Empty; this.Label63.Text = string.Empty;
            this.TextBox28.Text = string.Empty; this.Label64.Text = string.Empty;
            this.TextBox29.Text = string.Empty; this.Label65.Text = string.Empty;
            this.TextBox30.Text = string.Empty; this.Label66.Text = string.Empty;
            this.TextBox31.Text = string.Empty; this.Label67.Text = string.Empty;
            this.TextBox32.Text = string.Empty; this.Label68.Text = string.Empty;
            this.TextBox33.Text = string.Empty; this.Label69.Text = string.Empty;
            this.TextBox34.Text = string.Empty; this.Label70.Text = string.Empty;
            this.TextBox35.Text = string.Empty; this.Label71.Text = string.Empty;
            this.TextBox36.Text = string.Empty; this.Label72.Text = string.Empty;
            this.TextBox37.Text = string.Empty; this.Label73.Text = string.Empty;
            this.TextBox38.Text = string.Empty; this.Label74.Text = string.Empty;
            this.TextBox39.Text = string.Empty; this.Label75.Text = string.Empty;
            this.TextBox40.Text = string.Empty; this.Label76.Text = string.Empty;
            this.TextBox41.Text = string.Empty; this.Label77.Text = string.Empty;
            this.TextBox42.Text = string.Empty; this.Label78.Text = string.Empty;
            this.TextBox43.Text = string.Empty; this.Label79.Text = string.Empty;
            this.TextBox44.Text = string.Empty; this.Label80.Text = string.Empty;
            this.TextBox45.Text = string.Empty; this.Label81.Text = string.Empty;
            this.TextBox3.Text = string.Empty; this.Label8.Text = string.Empty;
            this.TextBox4.Text = string.Empty; this.Label10.Text = string.Empty;
            this.TextBox5.Text = string.Empty; this.Label83.Text = string.Empty;
            this.TextBox6.Text = string.Empty; this.Label85.Text = string.Empty;
            this.TextBox7.Text = string.Empty; this.Label87.Text = string.Empty;
            this.TextBox46.Text = string.Empty; this.Label89.Text = string.Empty;
            this.TextBox47.Text = string.Empty; this.Label91.Text = string.Empty;
            this.TextBox48.Text = string.Empty; this.Label93.Text = string.Empty;
            this.TextBox49.Text = string.Empty; this.Label95.Text = string.Empty;
            this.TextBox50.Text = string.Empty; this.Label97.Text = string.Empty;
            this.TextBox51.Text = string.Empty; this.Label99.Text = string.Empty;
            this.TextBox52.Text = string.Empty; this.Label101.Text = string.Empty;
            this.TextBox53.Text = string.Empty; this.Label103.Text = string.Empty;
            this.TextBox54.Text = string.Empty; this.Label105.Text = string.Empty;
            this.TextBox55.Text = string.Empty; this.Label107.Text = string.Empty;
            this.TextBox56.Text = string.Empty; this.Label109.Text = string.Empty;
            this.TextBox57.Text = string.Empty; this.Label111.Text = string.Empty;
            this.TextBox58.Text = string.Empty; this.Label113.Text = string.Empty;
            this.TextBox59.Text = string.Empty; this.Label115.Text = string.Empty;

            // Shows the file's last write time; after a restore this is the backup file's time.
            this.Label82.Text = "ファイル作成日 : " + System.IO.File.GetLastWriteTime(fileName);

            using System.IO.StreamReader @in = new System.IO.StreamReader(fileName, System.Text.Encoding.Default);

            inputLine = "";
            // Counters restart at zero. com keeps its current length, and older entries past
            // noOfCom are never written.
            this.noOfLine = 0;
            this.noOfCom = 0;
            // Peek returns -1 at the end of the stream, which ends the loop.
            while (@in.Peek() >= 0) {
                inputLine = @in.ReadLine();
                // The "///" test comes first, so the timestamp trailer that iniWrite adds is
                // dropped instead of being collected into com and written again on the next save.
                if (!(inputLine.Trim() == string.Empty) && !inputLine.StartsWith("///", StringComparison.Ordinal)) {
                    if (inputLine.StartsWith("//", StringComparison.Ordinal)) {
                        // Doubles com when it is full; for example, the 39th comment finds noOfCom
                        // at 38, resizes the array to 76 and goes into slot 38.
                        if (this.noOfCom == this.com.Length) Array.Resize(ref this.com, this.noOfCom * 2);
                        this.com[this.noOfCom] = inputLine;
                        this.noOfCom++;
                    } else {
                        // The first "//" splits the line, so a value cannot itself contain "//".
                        // For example, "A = 5 // x" gives "A = 5 " and "// x".
                        ix = inputLine.IndexOf("//");
                        if (ix != -1) {
                            correntLine = inputLine.Substring(0, ix);
                            comment = inputLine.Substring(ix);
                            // A line with no '=' before the comment is skipped. The value is the
                            // text between the first and second '='; anything after a second '='
                            // is dropped.
                            string[] keyValue = correntLine.Split('=');
                            if (keyValue.Length < 2) continue;
                            // Key and value are trimmed, so spacing around '=' and the padding
                            // sendData adds do not affect matching on the next read.
                            key = keyValue[0].Trim();
                            value = keyValue[1].Trim();

                            eq = this.getKey(key, this.key);
                            if (eq != -1) {
                                // The full comment is saved before keys 2 to 4 shorten it, so
                                // iniWrite writes the whole text back even though the label shows
                                // only part of it.
                                this.line2[eq] = comment;

                                // For these three keys the label keeps only the text before the
                                // first '。'; for example, "// a。b" becomes "// a" and is shown as
                                // " a".
                                if (eq == 2 || eq == 3 || eq == 4) { comment = comment.Split('。')[0]; }

                                // Only keys up to 35 are counted, so a file holding just keys 36
                                // and 37 leaves noOfLine at zero and iniWrite will refuse to save.
                                if (eq >= 0 && eq <= 35) this.noOfLine++;

                                // Each case puts the value into the key's box and the comment,
                                // with every "//" removed, into the label beside it. The box used
                                // must match the branch for the same index in iniWrite.
                                switch (eq) {
                                    case 0:
                                        this.TextBox27.Text = value; this.Label63.Text = comment.Replace("//", "");
                                        break;
                                    case 1:
                                        this.TextBox28.Text = value; this.Label64.Text = comment.Replace("//", "");
                                        break;
                                    case 2:
                                        this.TextBox29.Text = value; this.Label65.Text = comment.Replace("//", "");
                                        break;
                                    case 3:
                                        this.TextBox30.Text = value; this.Label66.Text = comment.Replace("//", "");
                                        break;
                                    case 4:
                                        this.TextBox31.Text = value; this.Label67.Text = comment.Replace("//", "");
                                        break;
                                    case 5:
                                        this.TextBox32.Text = value; this.Label68.Text = comment.Replace("//", "");
                                        break;
                                    case 6:
                                        this.TextBox33.Text = value; this.Label69.Text = comment.Replace("//", "");
                                        break;
                                    case 7:
                                        this.TextBox34.Text = value; this.Label70.Text = comment.Replace("//", "");
                                        break;
                                    case 8:
                                        this.TextBox35.Text = value; this.Label71.Text = comment.Replace("//", "");
                                        break;
                                    case 9:
                                        this.TextBox36.Text = value; this.Label72.Text = comment.Replace("//", "");
                                        break;
                                    case 10:
                                        this.TextBox37.Text = value; this.Label73.Text = comment.Replace("//", "");
                                        break;
                                    case 11:
                                        this.TextBox38.Text = value; this.Label74.Text = comment.Replace("//", "");
                                        break;
                                    case 12:
                                        this.TextBox39.Text = value; this.Label75.Text = comment.Replace("//", "");
                                        break;
                                    case 13:
                                        this.TextBox40.Text = value; this.Label76.Text = comment.Replace("//", "");
                                        break;
                                    case 14:
                                        this.TextBox41.Text = value; this.Label77.Text = comment.Replace("//", "");
                                        break;
                                    case 15:
                                        this.TextBox42.Text = value; this.Label78.Text = comment.Replace("//", "");
                                        break;
                                    case 16:
                                        this.TextBox43.Text = value; this.Label79.Text = comment.Replace("//", "");
                                        break;
                                    case 17:
                                        this.TextBox44.Text = value; this.Label80.Text = comment.Replace("//", "");
                                        break;
                                    case 18:
                                        this.TextBox45.Text = value; this.Label81.Text = comment.Replace("//", "");
                                        break;
                                    case 19:
                                        this.TextBox3.Text = value; this.Label8.Text = comment.Replace("//", "");
                                        break;
                                    case 20:
                                        this.TextBox4.Text = value; this.Label10.Text = comment.Replace("//", "");
                                        break;
                                    case 21:
                                        this.TextBox5.Text = value; this.Label83.Text = comment.Replace("//", "");
                                        break;
                                    case 22:
                                        this.TextBox6.Text = value; this.Label85.Text = comment.Replace("//", "");
                                        break;
                                    case 23:
                                        this.TextBox7.Text = value; this.Label87.Text = comment.Replace("//", "");
                                        break;
                                    case 24:
                                        this.TextBox46.Text = value; this.Label89.Text = comment.Replace("//", "");
                                        break;
                                    case 25:
                                        this.TextBox47.Text = value; this.Label91.Text = comment.Replace("//", "");
                                        break;
                                    case 26:
                                        this.TextBox48.Text = value; this.Label93.Text = comment.Replace("//", "");
                                        break;
                                    case 27:
                                        this.TextBox49.Text = value; this.Label95.Text = comment.Replace("//", "");
                                        break;
                                    case 28:
                                        this.TextBox50.Text = value; this.Label97.Text = comment.Replace("//", "");
                                        break;
                                    case 29:
                                        this.TextBox51.Text = value; this.Label99.Text = comment.Replace("//", "");
                                        break;
                                    case 30:
                                        this.TextBox52.Text = value; this.Label101.Text = comment.Replace("//", "");
                                        break;
                                    case 31:
                                        this.TextBox53.Text = value; this.Label103.Text = comment.Replace("//", "");
                                        break;
                                    case 32:
                                        this.TextBox54.Text = value; this.Label105.Text = comment.Replace("//", "");
                                        break;
                                    case 33:
                                        this.TextBox55.Text = value; this.Label107.Text = comment.Replace("//", "");
                                        break;
                                    case 34:
                                        this.TextBox56.Text = value; this.Label109.Text = comment.Replace("//", "");
                                        break;
                                    case 35:
                                        this.TextBox57.Text = value; this.Label111.Text = comment.Replace("//", "");
                                        break;
                                    case 36:
                                        this.TextBox58.Text = value; this.Label113.Text = comment.Replace("//", "");
                                        break;
                                    case 37:
                                        this.TextBox59.Text = value; this.Label115.Text = comment.Replace("//", "");
                                        break;
                                    default:
                                        break;
                                }
                            }
                        }
                    }
                }
            }

            // The combo boxes are rebuilt on every read, including a restore, so their lists show
            // the folder's contents at that moment.
            this.ComboBox7.Text = "";
            this.ComboBox8.Text = "";
            this.ComboBox9.Text = "";

            this.ComboBox7.Items.Clear();
            this.ComboBox8.Items.Clear();
            this.ComboBox9.Items.Clear();

            // The list is filled only when more than one file matches; with zero or one match the
            // combo box stays empty.
            files = System.IO.Directory.GetFiles(path, "jbmMain*.txt");
            len = files.Length;
            if (len > 1) {
                for (int i = 0; i < len; i++) {
                    inputLine = files[i];
                    // Keeps only the name after the last directory separator, which is what the entry
                    // stores.
                    ix = inputLine.LastIndexOf(System.IO.Path.DirectorySeparatorChar);
                    inputLine = inputLine.Substring(ix + 1);
                    this.ComboBox7.Items.Add(inputLine);
                }
            }
            // Same filtering as above, for the JbmExcel files that feed key 3.
            paths = System.IO.Directory.GetFiles(path, "JbmExcel*.txt");
            len = paths.Length;
            if (len > 1) {
                for (int i = 0; i < len; i++) {
                    inputLine = paths[i];
                    ix = inputLine.LastIndexOf(System.IO.Path.DirectorySeparatorChar);
                    inputLine = inputLine.Substring(ix + 1);
                    this.ComboBox8.Items.Add(inputLine);
                }
            }

            // Same filtering again, for the JbmHtml files that feed key 4.
            files = System.IO.Directory.GetFiles(path, "JbmHtml*.txt");
            len = files.Length;
            if (len > 1) {
                for (int i = 0; i < len; i++) {
                    inputLine = files[i];
                    ix = inputLine.LastIndexOf(System.IO.Path.DirectorySeparatorChar);
                    inputLine = inputLine.Substring(ix + 1);
                    this.ComboBox9.Items.Add(inputLine);
                }
            }

            // Every comment label is made visible after loading, whether or not its key was found.
            this.Label63.Visible = true; this.Label64.Visible = true; this.Label65.Visible = true; this.Label66.Visible = true; this.Label67.Visible = true;
            this.Label68.Visible = true; this.Label69.Visible = true; this.Label70.Visible = true; this.Label71.Visible = true; this.Label72.Visible = true;
            this.Label73.Visible = true; this.Label74.Visible = true; this.Label75.Visible = true; this.Label76.Visible = true; this.Label77.Visible = true;
            this.Label78.Visible = true; this.Label79.Visible = true; this.Label80.Visible = true; this.Label81.Visible = true; this.Label8.Visible = true;
            this.Label10.Visible = true; this.Label83.Visible = true; this.Label85.Visible = true; this.Label87.Visible = true; this.Label89.Visible = true;
            this.Label91.Visible = true; this.Label93.Visible = true; this.Label95.Visible = true; this.Label97.Visible = true; this.Label99.Visible = true;
            this.Label101.Visible = true; this.Label103.Visible = true; this.Label105.Visible = true; this.Label107.Visible = true; this.Label109.Visible = true;
            this.Label111.Visible = true; this.Label113.Visible = true; this.Label115.Visible = true;
            @in.Close();
            @in.Dispose();
        }

        /// <summary>
        /// Choosing a file name copies it into the box for key 2, which is the value iniWrite
        /// saves; ComboBox8 and ComboBox9 do the same for keys 3 and 4.
        /// </summary>
        private void ComboBox7_SelectedIndexChanged(object sender, System.EventArgs e) {
            this.TextBox29.Text = this.ComboBox7.Text;
        }

        private void ComboBox8_SelectedIndexChanged(object sender, System.EventArgs e) {
            this.TextBox30.Text = this.ComboBox8.Text;
        }

        private void ComboBox9_SelectedIndexChanged(object sender, System.EventArgs e) {
            this.TextBox31.Text = this.ComboBox9.Text;
        }

        private void iniForm_Load(object sender, System.EventArgs e) {
            // Shrinks the tab headers to 1x1 pixels, then loads the file from Form1.path.
            this.tabControl1.ItemSize = new System.Drawing.Size(1, 1);
            this.iniRead(Form1.path + "\\JbmTplist.ini");
        }

        private void button3_Click(object sender, System.EventArgs e) {
            // Cancel returns before anything is copied or written.
            if (MessageBox.Show("保存してよろしいですか？", "警告", System.Windows.Forms.MessageBoxButtons.OKCancel, System.Windows.Forms.MessageBoxIcon.Question) == System.Windows.Forms.DialogResult.Cancel) {
                return;
            }
            this.iniWrite();
        }

        /// <summary>
        /// Writes one setting line. The key is padded with spaces to a width of 22 and the value to
        /// a width of 18, as measured by comH.getLeng; " = " joins them and the stored comment
        /// follows directly. For example, a key measuring 16 gets 6 spaces, while a value measuring
        /// 20 gets none, which pushes the comment column out of line.
        /// </summary>
        private void sendData(string key, string text, string line, System.IO.StreamWriter des) {
            string s = key;
            int leng = comH.getLeng(s);
            if ((22 - leng) > 0) s = s + Microsoft.VisualBasic.Strings.Space(22 - leng);
            string s2 = text;
            leng = comH.getLeng(s2);
            if ((18 - leng) > 0) s2 = s2 + Microsoft.VisualBasic.Strings.Space(18 - leng);
            s = s + " = " + s2 + line;
            des.WriteLine(s);
        }

        /// <summary>
        /// Rewrites the file from memory: all whole-line comments first, then one line per key in
        /// key-table order, then a "///" trailer with the save time. Comments are gathered at the
        /// top wherever they stood in the file. Nothing is written while noOfLine is zero.
        /// </summary>
        public void iniWrite() {
            string inputLine, filename = this.path + "\\JbmTplist.ini";

            if (this.noOfLine == 0) {
                System.Windows.Forms.MessageBox.Show("初期データは読み込まれていません", "警告", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error);
                return;
            }

            inputLine = Form1.path + "\\JbmTpListBk.ini";
            // Overwrites the backup with the current file before that file is truncated. File.Copy
            // throws if the file does not exist, before the writer is opened.
            System.IO.File.Copy(filename, inputLine, true);

            // Passing false truncates the file. Encoding.Default is the same encoding iniRead
            // reads with, so the text round-trips.
            System.IO.StreamWriter des = new System.IO.StreamWriter(filename, false, System.Text.Encoding.Default);

            for (int i = 0; i < this.noOfCom; i++) {
                des.WriteLine(this.com[i]);
            }

            // Keys 0, 1, 7, 9, 12, 13, 15, 16, 17 and 18 are left out when their box is blank;
            // every other key is always written, blank or not. A blank optional key runs through
            // the else-if chain without matching any branch, so nothing is written for it.
            for (int i = 0; i < 38; i++) {
                if (i == 0 && this.TextBox27.Text.Trim() != string.Empty) {
                    this.sendData(this.key[i], this.TextBox27.Text.Trim(), this.line2[i], des);
                } else if (i == 1 && this.TextBox28.Text.Trim() != string.Empty) {
                    this.sendData(this.key[i], this.TextBox28.Text.Trim(), this.line2[i], des);
                } else if (i == 2) {
                    this.sendData(this.key[i], this.TextBox29.Text.Trim(), this.line2[i], des);
                } else if (i == 3) {
                    this.sendData(this.key[i], this.TextBox30.Text.Trim(), this.line2[i], des);
                } else if (i == 4) {
                    this.sendData(this.key[i], this.TextBox31.Text.Trim(), this.line2[i], des);
                } else if (i == 5) {
                    this.sendData(this.key[i], this.TextBox32.Text.Trim(), this.line2[i], des);
                } else if (i == 6) {
                    this.sendData(this.key[i], this.TextBox33.Text.Trim(), this.line2[i], des);
                } else if (i == 7 && this.TextBox34.Text.Trim() != string.Empty) {
                    this.sendData(this.key[i], this.TextBox34.Text.Trim(), this.line2[i], des);
                } else if (i == 8) {
                    this.sendData(this.key[i], this.TextBox35.Text.Trim(), this.line2[i], des);
                } else if (i == 9 && this.TextBox36.Text.Trim() != string.Empty) {
                    this.sendData(this.key[i], this.TextBox36.Text.Trim(), this.line2[i], des);
                } else if (i == 10) {
                    this.sendData(this.key[i], this.TextBox37.Text.Trim(), this.line2[i], des);
                } else if (i == 11) {
                    this.sendData(this.key[i], this.TextBox38.Text.Trim(), this.line2[i], des);
                } else if (i == 12 && this.TextBox39.Text.Trim() != string.Empty) {
                    this.sendData(this.key[i], this.TextBox39.Text.Trim(), this.line2[i], des);
                } else if (i == 13 && this.TextBox40.Text.Trim() != string.Empty) {
                    this.sendData(this.key[i], this.TextBox40.Text.Trim(), this.line2[i], des);
                } else if (i == 14) {
                    this.sendData(this.key[i], this.TextBox41.Text.Trim(), this.line2[i], des);
                } else if (i == 15 && this.TextBox42.Text.Trim() != string.Empty) {
                    this.sendData(this.key[i], this.TextBox42.Text.Trim(), this.line2[i], des);
                } else if (i == 16 && this.TextBox43.Text.Trim() != string.Empty) {
                    this.sendData(this.key[i], this.TextBox43.Text.Trim(), this.line2[i], des);
                } else if (i == 17 && this.TextBox44.Text.Trim() != string.Empty) {
                    this.sendData(this.key[i], this.TextBox44.Text.Trim(), this.line2[i], des);
                } else if (i == 18 && this.TextBox45.Text.Trim() != string.Empty) {
                    this.sendData(this.key[i], this.TextBox45.Text.Trim(), this.line2[i], des);
                } else if (i == 19) {
                    this.sendData(this.key[i], this.TextBox3.Text.Trim(), this.line2[i], des);
                } else if (i == 20) {
                    this.sendData(this.key[i], this.TextBox4.Text.Trim(), this.line2[i], des);
                } else if (i == 21) {
                    inputLine = this.TextBox5.Text.Trim();
                    // A blank value for key 21 is saved as "0", though the box itself stays blank.
                    if (inputLine == string.Empty) inputLine = "0";
                    this.sendData(this.key[i], inputLine, this.line2[i], des);
                } else if (i == 22) {
                    // For keys 22 to 37, an empty comment is replaced by a default and kept in
                    // line2, so later saves in the same session reuse it.
                    if (this.line2[i].Trim() == string.Empty) { this.line2[i] = "// 0:工具をソートしない。1:工具をソートする。"; }
                    this.sendData(this.key[i], this.TextBox6.Text.Trim(), this.line2[i], des);
                } else if (i == 23) {
                    if (this.line2[i].Trim() == string.Empty) { this.line2[i] = "// 0:旋盤の補正番号を出力しない。1:旋盤の補正番号を出力する。"; }
                    this.sendData(this.key[i], this.TextBox7.Text.Trim(), this.line2[i], des);
                } else if (i == 24) {
                    if (this.line2[i].Trim() == string.Empty) { this.line2[i] = "// 0:Excelの上書きﾒｯｾｰｼﾞを出さない。1:ﾒｰｾｰｼﾞを出す。"; }
                    this.sendData(this.key[i], this.TextBox46.Text.Trim(), this.line2[i], des);
                } else if (i == 25) {
                    if (this.line2[i].Trim() == string.Empty) { this.line2[i] = "// excel出力後実行するプログラム名。空白はなにも実行しない。"; }
                    this.sendData(this.key[i], this.TextBox47.Text.Trim(), this.line2[i], des);
                } else if (i == 26) {
                    if (this.line2[i].Trim() == string.Empty) { this.line2[i] = "// 加工時間の計算結果に設定された値(%)を掛けて出力します。"; }
                    this.sendData(this.key[i], this.TextBox48.Text.Trim(), this.line2[i], des);
                } else if (i == 27) {
                    if (this.line2[i].Trim() == string.Empty) { this.line2[i] = "// 0:時分秒表示。1:秒表示（小数点以下2桁まで）。"; }
                    this.sendData(this.key[i], this.TextBox49.Text.Trim(), this.line2[i], des);
                } else if (i == 28) {
                    if (this.line2[i].Trim() == string.Empty) { this.line2[i] = "// 0:拡張子を表示する。1:拡張子を表示しない。"; }
                    this.sendData(this.key[i], this.TextBox50.Text.Trim(), this.line2[i], des);
                } else if (i == 29) {
                    if (this.line2[i].Trim() == string.Empty) { this.line2[i] = "// 最大最小値が未計算の場合に指定文字列を出力。ﾃﾞｰﾀない場合,ﾃﾞﾌｫﾙﾄ。SPACE:ｽﾍﾟｰｽを出力。"; }
                    this.sendData(this.key[i], this.TextBox51.Text.Trim(), this.line2[i], des);
                } else if (i == 30) {
                    if (this.line2[i].Trim() == string.Empty) { this.line2[i] = "// 0:する。1：しない。"; }
                    this.sendData(this.key[i], this.TextBox52.Text.Trim(), this.line2[i], des);
                } else if (i == 31) {
                    if (this.line2[i].Trim() == string.Empty) { this.line2[i] = "// 0:考慮する。1：考慮しない。"; }
                    this.sendData(this.key[i], this.TextBox53.Text.Trim(), this.line2[i], des);
                } else if (i == 32) {
                    if (this.line2[i].Trim() == string.Empty) { this.line2[i] = "// 0:する。1：しない。"; }
                    this.sendData(this.key[i], this.TextBox54.Text.Trim(), this.line2[i], des);
                } else if (i == 33) {
                    if (this.line2[i].Trim() == string.Empty) { this.line2[i] = "// リストのツリービューにNCファイル名を表示 0:しない。1：する。"; }
                    this.sendData(this.key[i], this.TextBox55.Text.Trim(), this.line2[i], des);
                } else if (i == 34) {
                    if (this.line2[i].Trim() == string.Empty) { this.line2[i] = "// 強制工具交換がONの場合に指定文字列を出力。"; }
                    this.sendData(this.key[i], this.TextBox56.Text.Trim(), this.line2[i], des);
                } else if (i == 35) {
                    if (this.line2[i].Trim() == string.Empty) { this.line2[i] = "// 強制工具交換がOFFの場合に指定文字列を出力。"; }
                    this.sendData(this.key[i], this.TextBox57.Text.Trim(), this.line2[i], des);
                } else if (i == 36) {
                    if (this.line2[i].Trim() == string.Empty) { this.line2[i] = "// R点のZを0:考慮しない。1：考慮する。"; }
                    // Keys 36 and 37 turn a blank value into "0" and also put that "0" back into
                    // the box on screen.
                    if (this.TextBox58.Text.Trim() == "") this.TextBox58.Text = "0";
                    this.sendData(this.key[i], this.TextBox58.Text.Trim(), this.line2[i], des);
                } else if (i == 37) {
                    if (this.line2[i].Trim() == string.Empty) { this.line2[i] = "// 0:出力する\u30001:出力しない"; }
                    if (this.TextBox59.Text.Trim() == "") this.TextBox59.Text = "0";
                    this.sendData(this.key[i], this.TextBox59.Text.Trim(), this.line2[i], des);
                }
            }

            // Trailer lines start with "///", which iniRead skips, so each save replaces the
            // previous timestamp instead of adding another.
            des.WriteLine("///---------------------------------------------------------");
            des.WriteLine("/// ファイル更新日時 : " + Microsoft.VisualBasic.DateAndTime.Now.ToString("yyyy年MM月dd日 HH:mm:ss"));
            des.WriteLine("///---------------------------------------------------------");

            des.Close();
            des.Dispose();
        }

        /// <summary>
        /// Restores by reading the backup into the form only; the main file on disk is unchanged
        /// until the next save, and that save first copies the current main file over this backup.
        /// </summary>
        private void button2_Click(object sender, System.EventArgs e) {
            string filename = Form1.path + "\\JbmTpListBk.ini";
            if (!System.IO.File.Exists(filename)) {
                System.Windows.Forms.MessageBox.Show("復元のためのファイルは存在しません", "警告", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error);
                return;
            }
            this.iniRead(filename);
            System.Windows.Forms.MessageBox.Show("ファイルを以前のものに復元し,データを読み込みました。", "通知", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information);
            this.Refresh();
        }
    }
}
