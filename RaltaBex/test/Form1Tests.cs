/*
 * Tests for the RaltaBex drilling-parameter window, its settings dialog and the comH routines
 * behind them, checked through controls, files and returned values. Most tests call NewFolder
 * first, which points the static Form1.path at a fresh temp folder, so a Form1 or iniForm made
 * afterwards reads and writes only there. comH keeps static fields that mParRead fills, the grid
 * handlers read and button1_Click rebuilds before mFileOut writes them. The round-trip and
 * column-letter tests call comH directly, without a window.
 */
using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using RaltaBex;
using Xunit;

public class Form1Tests
{
    // A drilling-parameter file as comH.mParRead reads it: one cycle row of each kind of field.
    const string MainFile =
        "'* test\n\n[基本情報]\n注番         = A-1001\n品名         = ブラケット\nコントローラ = FANUC\n\n[cycle]\n\n" +
        "0,    1,    ドリル\n1,    5,    深穴,   2.0\n2,    9,    高速深穴,   1.5,  3.0\n3,    4,    バックボーリング,     ,     ,     0.5\n";

    /// <summary>
    /// Each call gives a new folder, because the "N" format of a new Guid is 32 hex digits.
    /// Form1.path is set before any form is built, since Form1_Load lists files from it at once.
    /// </summary>
    static string NewFolder()
    {
        var dir = Path.Combine(Path.GetTempPath(), "raltabex-" + Guid.NewGuid().ToString("N"));
        Directory.CreateDirectory(dir);
        Form1.path = dir;
        return dir;
    }

    // A cycle name as mFileOut pads it: to 22 columns, as comH.getLeng counts them.
    static string Pad(string name) => name + new string(' ', 22 - comH.getLeng(name));

    /// <summary>
    /// PerformClick raises Click only when the button can be selected, so the form must be shown
    /// before this is called.
    /// </summary>
    static void Click(Form f, string button) => Ui.Field<Button>(f, button).PerformClick();

    /// <summary>
    /// A null cell value stays null, while numbers become text, so an int 2 reads "2" and a double
    /// 3.0 reads "3".
    /// </summary>
    static object[] Row(DataGridViewRow r) => r.Cells.Cast<DataGridViewCell>().Select(c => c.Value?.ToString()).ToArray();

    [Fact]
    public void MainWindowListsReadsAndSavesTheDrillingFiles()
    {
        Ui.Run(() =>
        {
            var dir = NewFolder();
            File.WriteAllText(Path.Combine(dir, "jbmMain1.txt"), MainFile);
            // other.txt does not start with jbmMain, so the list assert below shows that such
            // files are left out.
            File.WriteAllText(Path.Combine(dir, "other.txt"), "");
            var f = new Form1();
            f.Show();
            Assert.Equal(new object[] { "jbmMain1.txt" }, f.listBox1.Items.Cast<object>());
            // Setting SelectedIndex raises SelectedIndexChanged, which reads the file and fills
            // both grids.
            f.listBox1.SelectedIndex = 0;
            Assert.Equal("jbmMain1.txt", f.textBox1.Text);
            Assert.Equal(new[] { "注番", "A-1001" }, Row(f.dataGridView1.Rows[0]));
            // The file's section holds 注番, 品名 and コントローラ, and the handler adds the controller row
            // after the other two, so it sits at index 2.
            Assert.Equal(new[] { "コントローラ", "FANUC" }, Row(f.dataGridView1.Rows[2]));
            // Approach 3.0 shows as "3", and the blank shift read as -99999 shows as an empty
            // cell.
            Assert.Equal(new[] { "2", "9", "高速深穴", "1.5", "3", "" }, Row(f.dataGridView2.Rows[2]));
            Assert.Equal(new[] { "3", "4", "バックボーリング", "", "", "0.5" }, Row(f.dataGridView2.Rows[3]));

            // Edits go straight into the cells; button1_Click reads them back through cellText.
            f.dataGridView1.Rows[1].Cells[1].Value = "カバー";
            f.dataGridView2.Rows[1].Cells[3].Value = "4.5";
            f.textBox1.Text = "jbmMain2.txt";
            // Saving under a new name writes a second file, and fileList then lists both.
            f.button1.PerformClick();
            Assert.Equal(new object[] { "jbmMain1.txt", "jbmMain2.txt" }, f.listBox1.Items.Cast<object>());
            f.listBox1.SelectedIndex = 1;
            Assert.Equal(new[] { "品名", "カバー" }, Row(f.dataGridView1.Rows[1]));
            // The edited retract of 4.5 is saved, and the row's blank approach and shift stay
            // blank.
            Assert.Equal(new[] { "1", "5", "深穴", "4.5", "", "" }, Row(f.dataGridView2.Rows[1]));
            // Row 3 keeps its blank retract and approach and its 0.5 shift after the round trip.
            Assert.Equal(new[] { "3", "4", "バックボーリング", "", "", "0.5" }, Row(f.dataGridView2.Rows[3]));
            f.Close();
            f.Dispose();
        });
    }

    [Fact]
    public void ANameThatComHRefusesIsNotWritten()
    {
        Ui.Run(() =>
        {
            var dir = NewFolder();
            File.WriteAllText(Path.Combine(dir, "jbmMain1.txt"), MainFile);
            var f = new Form1();
            f.Show();
            f.listBox1.SelectedIndex = 0;
            // The closer gathers the text of each message box shown, so both refusals can be
            // checked in order.
            using (var closer = new DialogCloser())
            {
                // This name fails the jbmMain prefix rule.
                f.textBox1.Text = "main9.txt";
                f.button1.PerformClick();
                // This name has the right prefix but fails the .txt extension rule.
                f.textBox1.Text = "jbmMain9.csv";
                f.button1.PerformClick();
                Assert.Equal(new[] { "ファイル名は、jbmMain　で始まる必要があります。", "このファイルの拡張子は、.txt である必要があります。" }, closer.Messages);
            }
            // Neither refused name creates a file.
            Assert.Equal(new[] { "jbmMain1.txt" }, Directory.GetFiles(dir).Select(Path.GetFileName));
            f.Close();
            f.Dispose();
        });
    }

    /// <summary>
    /// Copies the JbmTplist.ini that sits next to the test program, and adds empty JbmExcel and
    /// JbmHtml files for the dialog's file lists to find.
    /// </summary>
    static string SettingsFolder()
    {
        var dir = NewFolder();
        File.Copy(Path.Combine(Application.StartupPath, "JbmTplist.ini"), Path.Combine(dir, "JbmTplist.ini"));
        foreach (var n in new[] { "JbmExcel1.txt", "JbmExcel2.txt", "JbmHtml1.txt" }) File.WriteAllText(Path.Combine(dir, n), "");
        return dir;
    }

    [Fact]
    public void SettingsOpenFromTheMainWindowOnItsFolder()
    {
        Ui.Run(() =>
        {
            var dir = SettingsFolder();
            var f = new Form1();
            f.Show();
            string shownPath = null, shownValue = null, shownComment = null;
            // The callback gets the open dialog and clicks button4, which closes it, so ShowDialog
            // in button2_Click can return.
            using (new DialogCloser(handle: d =>
            {
                var ini = (iniForm)d;
                (shownPath, shownValue, shownComment) = (ini.path, ini.TextBox27.Text, ini.Label63.Text);
                Click(ini, "button4");
            }))
            {
                f.button2.PerformClick();
            }
            // The dialog's path equals the temp folder, because button2_Click passes Form1.path
            // on.
            Assert.Equal((dir, "1", "図の色 0:カラー 1:モノクロ"), (shownPath, shownValue, shownComment));
            f.Close();
            f.Dispose();
        });
    }

    [Fact]
    public void SettingsDialogPagesListsSavesAndRestores()
    {
        Ui.Run(() =>
        {
            var dir = SettingsFolder();
            var ini = Path.Combine(dir, "JbmTplist.ini");
            var shipped = File.ReadAllLines(ini);
            var d = new iniForm { path = dir };
            d.Show();
            Assert.Equal(36, d.noOfLine);
            Assert.Equal("メインのパラメータファイル", d.Label65.Text);
            Assert.Equal("0", d.TextBox59.Text);
            // button5 and button1 switch between the two tab pages.
            Click(d, "button5");
            Assert.Same(Ui.Field<TabPage>(d, "tabPage2"), Ui.Field<TabControl>(d, "tabControl1").SelectedTab);
            Click(d, "button1");
            Assert.Same(Ui.Field<TabPage>(d, "tabPage1"), Ui.Field<TabControl>(d, "tabControl1").SelectedTab);
            // Only the two JbmExcel files appear in ComboBox8, and ComboBox9 stays empty even
            // though JbmHtml1.txt exists.
            Assert.Equal(new object[] { "JbmExcel1.txt", "JbmExcel2.txt" }, d.ComboBox8.Items.Cast<object>().OrderBy(x => x));
            Assert.Empty(d.ComboBox9.Items);
            d.ComboBox8.SelectedItem = "JbmExcel2.txt";
            Assert.Equal("JbmExcel2.txt", d.TextBox30.Text);

            d.TextBox27.Text = "0";
            // Answering Cancel to the save question leaves the ini file as it was.
            using (var closer = new DialogCloser(DialogResult.Cancel))
            {
                Click(d, "button3");
                Assert.Equal(shipped, File.ReadAllLines(ini));
            }
            // With the closer's default answer the save goes ahead, after the one confirmation
            // message.
            using (var closer = new DialogCloser())
            {
                Click(d, "button3");
                Assert.Equal(new[] { "保存してよろしいですか？" }, closer.Messages);
            }
            // The backup holds the contents from before the save.
            Assert.Equal(shipped, File.ReadAllLines(Path.Combine(dir, "JbmTpListBk.ini")));
            var saved = File.ReadAllLines(ini);
            // The first line of the file is written back unchanged.
            Assert.Equal(shipped[0], saved[0]);
            // key padded to 22 and value to 18 columns, as comH.getLeng counts them
            Assert.Equal("画面図色" + new string(' ', 22 - comH.getLeng("画面図色")) + " = 0" + new string(' ', 17) + "//図の色 0:カラー 1:モノクロ", saved[1]);
            Assert.Contains(saved, l => l.StartsWith("Excelファイル") && l.Contains(" = JbmExcel2.txt"));
            // The written file ends with a /// line.
            Assert.StartsWith("///", saved.Last());

            using (var closer = new DialogCloser())
            {
                // button2 copies the backup back and rereads it, so TextBox27 returns to "1" and
                // TextBox30 to JbmExcel1.txt.
                Click(d, "button2");
                Assert.Equal(new[] { "ファイルを以前のものに復元し,データを読み込みました。" }, closer.Messages);
            }
            Assert.Equal("1", d.TextBox27.Text);
            Assert.Equal("JbmExcel1.txt", d.TextBox30.Text);
            Click(d, "button4");
            Assert.True(d.IsDisposed || !d.Visible);
        });
    }

    [Fact]
    public void SettingsDialogMessagesWithoutItsFiles()
    {
        Ui.Run(() =>
        {
            // The folder is empty, so the dialog opens with no ini file at all.
            var dir = NewFolder();
            using (var closer = new DialogCloser())
            {
                var d = new iniForm { path = dir };
                d.Show();
                Click(d, "button3");
                Click(d, "button2");
                Ui.Pump(100);
                // The four messages come from opening with no file, the save question, a save with
                // nothing loaded and a restore with no backup.
                Assert.Equal(new[] { "JbmTpList.iniファイルは見つかりません", "保存してよろしいですか？", "初期データは読み込まれていません", "復元のためのファイルは存在しません" }, closer.Messages);
                d.Close();
                d.Dispose();
            }
            // None of these steps creates a file.
            Assert.Empty(Directory.GetFiles(dir));
        });
    }

    [Fact]
    public void IniReadLineRules()
    {
        Ui.Run(() =>
        {
            var dir = NewFolder();
            var file = Path.Combine(dir, "JbmTplist.ini");
            File.WriteAllLines(file, new[] {
                "// head comment", "", "/// footer", "   ",
                "画面図色 = 3 // colour",
                "実行選択 = 1",
                "未知のキー = 9 // unknown",
                "メインファイル = jbmMain2.txt // main file。more text",
                "工具番号 = T // tool。no cut",
                "工具直径 10 // no equals sign",
                "// second comment",
                "マニュアル入力 = 1 // manual",
            });
            var d = new iniForm { path = dir };
            d.iniRead(file);
            // Only the two // lines count as comments; the /// line and the blank lines are not
            // kept in com.
            Assert.Equal(2, d.noOfCom);
            Assert.Equal(new[] { "// head comment", "// second comment" }, d.com.Take(2));
            Assert.Equal(3, d.noOfLine);
            Assert.Equal("3", d.TextBox27.Text);
            // The comment after // becomes the label with its leading space kept.
            Assert.Equal(" colour", d.Label63.Text);
            Assert.Equal(string.Empty, d.TextBox28.Text);
            Assert.Equal("jbmMain2.txt", d.TextBox29.Text);
            Assert.Equal(" main file", d.Label65.Text);
            // Label65 is cut at 。, while line2 keeps the full comment text.
            Assert.Equal("// main file。more text", d.line2[2]);
            // For this key the label keeps the text after 。.
            Assert.Equal(" tool。no cut", d.Label68.Text);
            // The key with no equals sign leaves its box empty.
            Assert.Equal(string.Empty, d.TextBox37.Text);
            Assert.Equal("1", d.TextBox59.Text);
            d.Dispose();
        });
    }

    [Fact]
    public void IniWriteLeavesOutZeroesAndCommentsBlankKeys()
    {
        Ui.Run(() =>
        {
            var dir = NewFolder();
            var file = Path.Combine(dir, "JbmTplist.ini");
            File.WriteAllLines(file, new[] { "工具番号 = T // tool" });
            var d = new iniForm { path = dir };
            d.iniRead(file);
            // One key was read, so the write starts from an otherwise blank dialog.
            d.iniWrite();
            var keys = File.ReadAllLines(file).Where(l => !l.StartsWith("///")).Select(l => l.Split('=')[0].Trim()).ToArray();
            // Keys 0, 1, 7, 9, 12, 13 and 15 to 18 are left out when blank.
            Assert.Equal(d.key.Where((k, i) => !new[] { 0, 1, 7, 9, 12, 13, 15, 16, 17, 18 }.Contains(i)), keys);
            var lines = File.ReadAllLines(file);
            // A blank 出力フォルダフラグ is written as 0.
            Assert.Equal("0", lines.Single(l => l.StartsWith("出力フォルダフラグ")).Split('=')[1].Trim());
            Assert.Equal(string.Empty, d.TextBox5.Text);
            Assert.Equal("0", d.TextBox58.Text);
            // A key read without a comment gets the default comment on writing, while 工具番号 keeps
            // its own comment below.
            Assert.EndsWith("// 0:工具をソートしない。1:工具をソートする。", lines.Single(l => l.StartsWith("工具をソートする")));
            Assert.EndsWith("// tool", lines.Single(l => l.StartsWith("工具番号 ")));
            Assert.StartsWith("0 ", lines.Single(l => l.StartsWith("ドリルサイクル座標値")).Split('=')[1].Trim());
            d.Dispose();
        });
    }

    [Fact]
    public void DrillingFileRoundTripWritesTheFieldsOfEachCycleType()
    {
        // Runs without a window, since mParRead and mFileOut use only comH's static fields.
        var dir = NewFolder();
        var file = Path.Combine(dir, "jbmMain1.txt");
        File.WriteAllText(file, MainFile +
            "4,    6,    タップ,  1\n5,    8,    リーマ,  2.5\n6,    10,   G83_01,  3\n7,    11,   G83_02,  4\n8,    7,    その他,  9,  9,  9\n" +
            "9,    5,    深穴ドリル・ステップ送り・切りくず排出サイクル,  1\n");
        comH.mParRead(file);
        comH.mFileOut(file);
        // The first Skip leaves out the [cycle] header and the blank line after it, and TakeWhile
        // stops at the next line starting with '.
        var cycles = File.ReadAllLines(file).SkipWhile(l => l != "[cycle]").Skip(2).TakeWhile(l => !l.StartsWith("'")).ToArray();
        // A tap value of 1 is written as 1.0, type 7 (その他) is written without numbers, and a name
        // wider than 22 columns gets no padding.
        Assert.Equal(new[] {
            "0,    1,    ドリル",
            "1,    5,    " + Pad("深穴") + ",2.0",
            "2,    9,    " + Pad("高速深穴") + ",1.5  ,3.0",
            "3,    4,    " + Pad("バックボーリング") + ",     ,     ,0.5",
            "4,    6,    " + Pad("タップ") + ",1.0",
            "5,    8,    " + Pad("リーマ") + ",2.5",
            "6,    10,   " + Pad("G83_01") + ",3.0",
            "7,    11,   " + Pad("G83_02") + ",4.0",
            "8,    7,    その他",
            "9,    5,    深穴ドリル・ステップ送り・切りくず排出サイクル,1.0",
        }, cycles);
        comH.mParRead(file);
        Assert.Equal(10, comH.cycCnt);
        // Blank fields read back as -99999.
        Assert.Equal(new[] { 2.0, 1.5, -99999 }, new[] { comH.cycRetract[1], comH.cycRetract[2], comH.cycRetract[3] });
        Assert.Equal(3.0, comH.cycApproach[2]);
        Assert.Equal(0.5, comH.cycShift[3]);
        // Type 7 drops its three 9s on writing, so its retract reads back as -99999.
        Assert.Equal(-99999, comH.cycRetract[8]);
        // コントローラ is kept in contData, so only two named rows count.
        Assert.Equal(2, comH.noOfCol);
        Assert.Equal("FANUC", comH.contData);
    }

    [Fact]
    public void ColumnLettersAndCellNames()
    {
        Assert.Equal("A", comH.covNtoEx(1));
        Assert.Equal("Z", comH.covNtoEx(26));
        // 52 is 2 × 26, giving A then Z, and 53 moves on to BA.
        Assert.Equal("AZ", comH.covNtoEx(52));
        Assert.Equal("BA", comH.covNtoEx(53));
        Assert.Equal("", comH.covNtoEx(0));
        Assert.Equal(53, comH.covExToN("BA"));
        // Lowercase letters are refused and give 0, as null does.
        Assert.Equal(0, comH.covExToN("ba"));
        Assert.Equal(0, comH.covExToN(null));
        string ex = "", n = "";
        // Letters and digits are collected apart, so "A1B2" gives "AB" and "12".
        Assert.True(comH.get_ExN("A1B2", ref ex, ref n));
        Assert.Equal(("AB", "12"), (ex, n));
        // Text that starts with a digit, or has letters but no digits, is refused.
        Assert.False(comH.get_ExN("1A", ref ex, ref n));
        Assert.False(comH.get_ExN("AB", ref ex, ref n));
        Assert.False(comH.get_ExN("A", ref ex, ref n));
        int col = 0, row = 0;
        Assert.True(comH.get_ExNN("BA12", ref col, ref row));
        Assert.Equal((53, 12), (col, row));
        Assert.False(comH.get_ExNN("12", ref col, ref row));
        Assert.True(comH.isAlfa("aZ"));
        Assert.True(comH.isAlfa(""));
        Assert.False(comH.isAlfa("A1"));
        Assert.Equal(0, comH.getLeng(""));
        // Letters, digits and the hyphen each count as one column.
        Assert.Equal(4, comH.getLeng("A1-b"));
        Assert.Throws<NullReferenceException>(() => comH.getLeng(null));
    }
}
