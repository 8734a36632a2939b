/*
 * Tests the main form by writing a data.txt into the Graphics folder under the startup path,
 * opening the form on the harness's forms thread, and checking what it draws, says and saves. The
 * chart tests read pixels from the rendered picture box, while the rule tests reach private
 * methods and fields by reflection through Ui.Call and Ui.Field. All the tests share the same
 * data.txt and capture paths, so each one writes or deletes the file it needs before the form
 * reads it.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Xunit;

public class Form1Tests
{
    static readonly string graphics = Path.Combine(Application.StartupPath, "Graphics");
    static readonly string dataTxt = Path.Combine(graphics, "data.txt");
    static readonly string capture = Path.Combine(graphics, "PelrobexTpList.png");

    // Two operations on slot 1 and one tool on that slot, in the layout of modes 1 and 2.
    static string Tree(int mode) =>
        $"mode={mode}\n操作数=2\n工具数=1\n1 ドリル\n1\n1\n2 面取り\n1\n1\nT01 D10.0 ドリル\n1\n1\n";

    // Two operations (a contour and a drill) and one tool, in the layout of modes 3 to 5.
    static string Chart(int mode) =>
        $"mode={mode}\n操作数=2\n工具数=1\n1\n1 輪郭\n1500\n150\n1500.000\n00:02:30\n2\n2 ドリル\n300\n60\n300.000\n00:01:00\n" +
        "T01\nH01\nD01\n10.0\nエンドミル\n1800\n210\n2\n1800\n210\n";

    /// <summary>
    /// The folder may not exist on a fresh run, so it is created first; WriteAllText then replaces
    /// whatever an earlier test left.
    /// </summary>
    static void WriteData(string text)
    {
        Directory.CreateDirectory(graphics);
        File.WriteAllText(dataTxt, text);
    }

    /// <summary>
    /// Pumping for 200 ms lets the form's load-time reading and first paint finish before the test
    /// looks at it.
    /// </summary>
    static tpGraph.Form1 Open()
    {
        var f = new tpGraph.Form1();
        f.Show();
        Ui.Pump(200);
        return f;
    }

    /// <summary>
    /// DrawToBitmap renders the picture box off screen at its own size, so pixels can be read
    /// without a screen grab; the caller disposes the bitmap.
    /// </summary>
    static Bitmap Paint(tpGraph.Form1 f)
    {
        var pb = Ui.Field<PictureBox>(f, "pictureBox1");
        var bmp = new Bitmap(pb.Width, pb.Height);
        pb.DrawToBitmap(bmp, new Rectangle(0, 0, pb.Width, pb.Height));
        return bmp;
    }

    [Theory]
    [InlineData(1, "(操作,工具 系統図)")]
    [InlineData(2, "(操作,工具 系統図)")]
    [InlineData(3, "(工程別 切削時間,加工時間棒ｸﾞﾗﾌ)")]
    [InlineData(4, "(工程別 累積切削時間棒ｸﾞﾗﾌ)")]
    [InlineData(5, "(工具別 切削時間, 加工時間棒ｸﾞﾗﾌ)")]
    public void EachModeDrawsItsChart(int mode, string title)
    {
        Ui.Run(() =>
        {
            // Modes 1 and 2 take the tree layout and modes 3 to 5 take the chart layout.
            WriteData(mode <= 2 ? Tree(mode) : Chart(mode));
            var f = Open();
            using (var bmp = Paint(f))
            {
                Assert.Contains(title, f.Text);
                if (mode <= 2)
                {
                    // Mode 1 runs the link up the tool's lane, halfway between the boxes, with
                    // elbows; mode 2 draws one straight line, which crosses the lane elsewhere.
                    float lane = 378 + (bmp.Width - 290 - 378) / 2f;
                    // The sample point lies a quarter of the way from a third to a half of the
                    // height; for a 600 px bitmap that is from 203 to 304, so y is 228.
                    float from = bmp.Height / 3f + 3, to = bmp.Height / 2f + 4;
                    var mid = bmp.GetPixel((int)lane, (int)(from + (to - from) / 4));
                    // Blue must be at that point in mode 1 and must be absent from it in mode 2.
                    Assert.Equal(mode == 1, mid.ToArgb() == Color.Blue.ToArgb());
                }
                else
                {
                    // In every chart mode the pixel at (10, 60) must be yellow.
                    Assert.Equal(Color.Yellow.ToArgb(), bmp.GetPixel(10, 60).ToArgb());
                }
            }
            f.Close();
            f.Dispose();
        });
    }

    [Fact]
    public void WithoutDataTheProgramSaysSoAndExits()
    {
        Ui.Run(() =>
        {
            // With no data file, loading the form is what triggers the message.
            if (File.Exists(dataTxt)) File.Delete(dataTxt);
            // The closer answers the message box from its timer and records its text, so the modal
            // call returns.
            using (var closer = new DialogCloser())
            {
                var f = new tpGraph.Form1();
                f.Show();
                Ui.Pump(300);
                Assert.Contains("グラフを描画するためのデータが見つかりません。", closer.Messages);
                // After the message the form is no longer visible.
                Assert.False(f.Visible);
                f.Dispose();
            }
        });
    }

    [Fact]
    public void CaptureSavesTheWindowInGraphicsAndCloseDeletesBoth()
    {
        Ui.Run(() =>
        {
            WriteData(Chart(3));
            var f = Open();
            var button = Ui.Field<Button>(f, "button1");
            // The viewer that Process.Start opens on Windows is not reachable under Mono.
            Assert.Throws<Win32Exception>(() => button.PerformClick());
            // The capture already exists when the viewer launch throws, so saving comes before it.
            Assert.True(File.Exists(capture));
            using (var png = new Bitmap(capture))
            {
                Assert.Equal(f.ClientSize, png.Size);
                // The chart's yellow name column and the khaki button are in the picture.
                Assert.Equal(Color.Yellow.ToArgb(), png.GetPixel(10, 60).ToArgb());
                Assert.Equal(Color.Khaki.ToArgb(), png.GetPixel(button.Left + 3, button.Top + 3).ToArgb());
            }
            f.Close();
            f.Dispose();
            // Closing the form removes both data.txt and the saved capture.
            Assert.False(File.Exists(dataTxt));
            Assert.False(File.Exists(capture));
        });
    }

    [Fact]
    public void ScaleAndTimeRules()
    {
        var f = new tpGraph.Form1();
        // Expected values: 2345 gives 300, 2000 gives 200, 12345 gives 2000, and 0 gives 0.
        Assert.Equal(300, Ui.Call(f, "getMemori", 2345.0));
        Assert.Equal(200, Ui.Call(f, "getMemori", 2000.0));
        Assert.Equal(2000, Ui.Call(f, "getMemori", 12345.0));
        Assert.Equal(0, Ui.Call(f, "getMemori", 0.0));
        // Minutes under an hour, tens of minutes up to five hours, hours beyond.
        var args = new object[] { 150.0, 0, 0 };
        Assert.Equal(3, Ui.Call(f, "getTmemori", args));
        // The second and third entries are by-reference parameters that reflection writes back:
        // 150 s returns 3 with 1 and 1.
        Assert.Equal(new object[] { 150.0, 1, 1 }, args);
        args = new object[] { 7300.0, 0, 0 };
        Assert.Equal(130, Ui.Call(f, "getTmemori", args));
        Assert.Equal(new object[] { 7300.0, 10, 2 }, args);
        args = new object[] { 7200.0, 0, 0 };
        Assert.Equal(120, Ui.Call(f, "getTmemori", args));
        args = new object[] { 20000.0, 0, 0 };
        Assert.Equal(6, Ui.Call(f, "getTmemori", args));
        Assert.Equal(new object[] { 20000.0, 1, 3 }, args);
        // Fractional seconds are dropped, so 3725.9 gives 01:02:05, and hours are neither wrapped
        // nor capped, so 360000 gives 100:00:00.
        Assert.Equal("01:02:05", Ui.Call(f, "getTimeStr", 3725.9));
        Assert.Equal("100:00:00", Ui.Call(f, "getTimeStr", 360000.0));
        f.Dispose();
    }

    [Fact]
    public void OperationColoursAndSlotLookup()
    {
        var f = new tpGraph.Form1();
        // Expected colour indexes: code 1 gives 1, 15 gives 4, 134 gives 5, 138 gives 6, 18 gives
        // 50, and 7 gives 100.
        Assert.Equal(1, Ui.Call(f, "getOpColor", 1));
        Assert.Equal(4, Ui.Call(f, "getOpColor", 15));
        Assert.Equal(5, Ui.Call(f, "getOpColor", 134));
        Assert.Equal(6, Ui.Call(f, "getOpColor", 138));
        Assert.Equal(50, Ui.Call(f, "getOpColor", 18));
        Assert.Equal(100, Ui.Call(f, "getOpColor", 7));
        WriteData("mode=1\n操作数=3\n工具数=1\nA\n1\n2\nB\n2\n1\nC\n1\n2\nT\n1\n2\n");
        // fileRead must run before getOpPos, because it fills opNoPos.
        Ui.Call(f, "fileRead");
        Assert.Equal(2, Ui.Call(f, "getOpPos", 2));
        Assert.Equal(new[] { 0, 2 }, Ui.Field<int[]>(f, "opNoPos").Take(2));
        // A slot that no operation uses gives 0.
        Assert.Equal(0, Ui.Call(f, "getOpPos", 9));
        f.Dispose();
    }

    [Fact]
    public void FileReadTakesBothLayouts()
    {
        var f = new tpGraph.Form1();
        WriteData(Tree(2));
        // fileRead returns the mode read from the file.
        Assert.Equal(2, Ui.Call(f, "fileRead"));
        Assert.Equal(new[] { "1 ドリル", "2 面取り" }, Ui.Field<string[]>(f, "opName3"));
        Assert.Equal(new[] { "T01 D10.0 ドリル" }, Ui.Field<string[]>(f, "tlName3"));
        Assert.Equal(new[] { 1 }, Ui.Field<int[]>(f, "tTlSlot"));
        // Reading again on the same form replaces the mode-2 arrays with the chart data.
        WriteData(Chart(4));
        Assert.Equal(4, Ui.Call(f, "fileRead"));
        Assert.Equal(new[] { 1, 2 }, Ui.Field<int[]>(f, "opcode"));
        Assert.Equal(new[] { 150.0, 60.0 }, Ui.Field<double[]>(f, "kTimeD"));
        Assert.Equal(new[] { "エンドミル" }, Ui.Field<string[]>(f, "tTlTypeName"));
        Assert.Equal(new[] { 2.0 }, Ui.Field<double[]>(f, "tTlOpCntD"));
        // The totals come from the file's last two lines.
        Assert.Equal(1800.0, Ui.Field<double>(f, "totalLeng"));
        Assert.Equal(210.0, Ui.Field<double>(f, "totalTime"));
        f.Dispose();
    }
}
