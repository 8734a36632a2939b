/*
 * Reads a text data file from a folder next to the executable and paints one of several charts of
 * machining operations and tools onto a picture box that fills the window. Every repaint calls
 * fileRead first. fileRead refills the count and array fields, and the paint handler then picks a
 * layout from the mode it returns. The paint handler uses getOpPos, getOpColor, getMemori,
 * getTmemori and getTimeStr to place, color, scale and label what it draws. A button copies the
 * window into an image file and opens it, and closing the form deletes both the data file and that
 * image.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.Drawing.Printing;
using System.Text;
using System.Windows.Forms;
using System.IO;
using System.Security.Permissions;

namespace tpGraph
{
    /// <summary>
    /// The form keeps all parsed data in fields, so any drawing code that reads them must run after
    /// fileRead in the same paint pass.
    /// </summary>
    public class Form1 : Form
    {
        //--- for param ---
        private int noOfOp2;
        /// <summary>
        /// This count and the operation count above come from the third and second header lines of
        /// the data file, and they bound every per-tool and per-operation loop in this class.
        /// </summary>
        private int noOfTl2;
        /// <summary>
        /// The arrays from here to tTlSlot are filled in modes 1 and 2, and opName3 is filled in
        /// every mode; an operation and a tool are linked in the diagram when the operation's
        /// tlOpSlot value equals the tool's tTlSlot value.
        /// </summary>
        private string[] opName3;
        private int[] opTlNo2;
        private int[] tlOpSlot;
        private string[] tlName3;
        private int[] tlNo2;
        private int[] tTlSlot;
        /// <summary>
        /// The fields from opcode to totalTime are filled only in modes other than 1 and 2, with
        /// noOfOp2 entries in each operation array and noOfTl2 entries in each tTl and tK array.
        /// </summary>
        private int[] opcode;
        private double[] kLengD;
        /// <summary>
        /// Times are seconds: getTimeStr splits them into hours, minutes and seconds, and bar
        /// widths divide them by the axis span in seconds.
        /// </summary>
        private double[] kTimeD;
        private string[] kLengStr;
        private string[] kTimeStr;
        private string[] tTlNoStr;
        private string[] tTlLoff;
        private string[] tTlDoff;
        private string[] tTlDia;
        private string[] tTlTypeName;
        private double[] tKLengD;
        private double[] tKTimeD;
        private double[] tTlOpCntD;
        private double totalLeng;
        private double totalTime;
        /// <summary>
        /// Holds the result of the latest getOpPos call; only that many leading entries of opNoPos
        /// belong to the current tool.
        /// </summary>
        private int opNoCnt;
        /// <summary>
        /// Scratch list of zero-based operation indices, rewritten by each getOpPos call and read
        /// right afterwards by the diagram loop; it has room for 30 entries.
        /// </summary>
        private int[] opNoPos = new int[30];

        //--- for print ---
        private const int SRCCOPY = 0x00CC0020;
        /// <summary>
        /// GDI block copy used by CaptureControl; with SRCCOPY the source pixels are copied
        /// unchanged into the destination rectangle.
        /// </summary>
        [System.Runtime.InteropServices.DllImport("gdi32.dll")]
        private static extern bool BitBlt(IntPtr hdcDest, int nXDest, int nYDest,
            int nWidth, int nHeight, IntPtr hdcSrc, int nXSrc, int nYSrc, int dwRop);

        private System.ComponentModel.IContainer components = null;
        private System.Windows.Forms.PictureBox pictureBox1;
        private System.Windows.Forms.Button button1;
        private System.Windows.Forms.PrintPreviewDialog printPreviewDialog1;
        private System.Drawing.Printing.PrintDocument printDocument1;

        public Form1()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Enlarges the client area beyond the designer size, then sizes the picture box from the
        /// outer window size, which includes border and title bar, hence the subtracted margins.
        /// </summary>
        private void Form1_Load(object sender, EventArgs e)
        {
            ClientSize = new Size(1116, 814);
            Location = new Point(50, 20);

            pictureBox1.Width = this.Width - 16;
            pictureBox1.Height = this.Height - 64;
        }
        /// <summary>
        /// Every repaint re-reads the data file, so the chart follows the file's current content; a
        /// return of -1, or a mode outside 1 to 5, matches no branch, and only the fonts and pens
        /// are created and released.
        /// </summary>
        private void pictureBox1_Paint(object sender, PaintEventArgs e)
        {
            //--- for read param data ---
            int gCode = fileRead();

            //--- for winform paint ---
            Graphics g = e.Graphics;
            Font font1 = new Font("ＭＳ　明朝", 14, (FontStyle.Bold | FontStyle.Underline), GraphicsUnit.Point, (byte)(128));
            Font font2 = new Font("ＭＳ ゴシック", 9);
            Font font3 = new Font("ＭＳ Ｐゴシック", 9);
            Font font4 = new Font("ＭＳ ゴシック", 11);
            Brush brush1;
            Brush barLeng = Brushes.Khaki;
            Brush barTim1 = Brushes.PowderBlue;
            Brush barTim2 = Brushes.PaleGreen;
            Brush barTim3 = Brushes.Yellow;
            Brush barTim4 = Brushes.Blue;
            Brush barTim5 = Brushes.BurlyWood;
            Brush barTim6 = Brushes.LightGray;
            Brush barTim7 = Brushes.LightSteelBlue;
            Brush barTim8 = Brushes.LimeGreen;
            Brush barTim9 = Brushes.RoyalBlue;
            Brush strBrush = Brushes.Black;
            Brush strBrush2 = Brushes.DarkGreen;
            Brush dashBlush = Brushes.LightGreen;
            Brush barTm = Brushes.Pink;

            Pen penBlue = new Pen(Color.Blue);
            Pen penDarkG = new Pen(Color.DarkGreen);
            // Indexes 0 to 6 color the diagram's connection lines, and index 8 draws the dotted
            // length grid; the diagram's color counter wraps before it reaches 7.
            Pen[] penLine = new Pen[10];
            penLine[0] = new Pen(Color.Blue, 2);
            penLine[1] = new Pen(Color.Red, 2);
            penLine[2] = new Pen(Color.Indigo, 2);
            penLine[3] = new Pen(Color.DarkRed, 2);
            penLine[4] = new Pen(Color.Black, 2);
            penLine[5] = new Pen(Color.DarkMagenta, 2);
            penLine[6] = new Pen(Color.ForestGreen, 2);
            penLine[7] = new Pen(Color.DarkGreen, 2);
            penLine[8] = new Pen(Color.SkyBlue, 2);
            penLine[8].DashStyle = System.Drawing.Drawing2D.DashStyle.Dot;

            int lengTick;
            string str2;
            // All layout is relative to the picture box size, so columns placed at cx minus a
            // constant stay anchored to the right edge as the window grows.
            float cx = pictureBox1.Width;
            float ht = pictureBox1.Height;
            // Modes 1 and 2 draw the same operation and tool boxes and differ only in how the
            // connecting lines are routed.
            if (gCode == 1 || gCode == 2) //系統図
            {
                // Rows are spread evenly, e.g. 4 operations in a height of 750 give a step of 150,
                // so box tops sit at 146, 296, 446 and 596.
                float gyOpCy1 = ht / (noOfOp2 + 1);
                float gyTlCy1 = ht / (noOfTl2 + 1);

                //---加工指示書系統図処理 -----
                for (int i = 0; i < noOfOp2; i++)
                {
                    //--- 加工指示書の工程から工具の線を描く処理 ---
                    float gyy1 = ((i + 1) * gyOpCy1) - 4;
                    g.FillRectangle(barTim2, 18, gyy1, 360, 14);
                    g.FillRectangle(barTim1, 18, gyy1, 44, 14);
                    g.DrawString(opName3[i], font2, Brushes.Black, 20, gyy1 + 2);
                    g.FillRectangle(barTim3, 348, gyy1, 30, 14);
                    g.DrawRectangle(Pens.Black, 18, gyy1, 360, 14);
                    // The format prints the tool number after a literal T with at least two
                    // digits, so 5 becomes T05 and 123 becomes T123.
                    string strt = opTlNo2[i].ToString("T#0#");
                    g.DrawString(strt, font2, Brushes.Black, 350, gyy1 + 2);
                }
                for (int i = 0; i < noOfTl2; i++)
                {
                    //--- 工具を描く ---
                    float gyy2 = ((i + 1) * gyTlCy1) - 4;
                    g.FillRectangle(barTim2, cx - 290, gyy2, 270, 14);
                    g.FillRectangle(barTim3, cx - 290, gyy2, 32, 14);
                    g.FillRectangle(barTim5, cx - 260, gyy2, 32, 14);
                    g.FillRectangle(barTim6, cx - 230, gyy2, 32, 14);
                    g.FillRectangle(barTim1, cx - 132, gyy2, 112, 14);
                    g.DrawRectangle(Pens.Black, cx - 290, gyy2, 270, 14);
                    g.DrawString(tlName3[i], font2, Brushes.Black, cx - 288, gyy2 + 2);
                }

                // Lines run from the right end of the operation boxes at x 378 to the left edge of
                // the tool boxes, and each tool gets its own vertical lane, e.g. with cx 1100 and
                // 3 tools the lanes are 108 apart at 486, 594 and 702.
                float gxx2 = 378;
                float gxx3 = cx - 290;
                float gxCyTl1 = (gxx3 - gxx2) / (noOfTl2 + 1);
                int cnt1 = 0;
                string str3 = string.Empty;
                for (int i = 0; i < noOfTl2; i++)
                {
                    // A tool is connected to every operation whose slot matches its own slot;
                    // getOpPos leaves those operation indices in opNoPos and returns how many
                    // there are.
                    int slot = tTlSlot[i];
                    opNoCnt = getOpPos(slot);
                    if (opNoCnt > 0)
                    {
                        // The label starts with the count and then lists 1-based operation
                        // numbers, so a tool matching operations 0 and 2 gets the count 2 followed
                        // by ,1,3.
                        str3 = opNoCnt.ToString() + "工程";
                        float gxx4 = gxx2 + (i + 1) * gxCyTl1;
                        for (int j = 0; j < opNoCnt; j++)
                        {
                            str3 += "," + (opNoPos[j] + 1).ToString();
                            // gyPs21 is at the vertical middle of the operation's box row and
                            // gyPs22 near the middle of the tool's box row, using the same spacing
                            // that placed the boxes.
                            float gyPs21 = (opNoPos[j] + 1) * gyOpCy1 + 3;
                            float gyPs22 = (i + 1) * gyTlCy1 + 4;
                            // Mode 1 routes each connection at right angles: across at the
                            // operation's height to the tool's lane, across at the tool's height
                            // to the tool box, and a vertical segment joining both. Mode 2 draws
                            // one straight diagonal instead.
                            if (gCode == 1)
                            {
                                g.DrawLine(penLine[cnt1], gxx2, gyPs21, gxx4, gyPs21);
                                g.DrawLine(penLine[cnt1], gxx4, gyPs22, gxx3, gyPs22);
                                g.DrawLine(penLine[cnt1], gxx4, gyPs21, gxx4, gyPs22);
                            }
                            else
                            {
                                g.DrawLine(penLine[cnt1], gxx2, gyPs21, gxx3, gyPs22);
                            }
                        }
                        g.DrawString(str3, font2, Brushes.Black, cx - 130, (i + 1) * gyTlCy1 - 2);
                    }
                    else
                    {
                        // A tool with no matching operation gets a fixed label in place of the
                        // list.
                        g.DrawString("未使用", font2, Brushes.Black, cx - 130, (i + 1) * gyTlCy1 - 2);
                    }
                    //--- 線・色カウント ---
                    cnt1++;
                    if (cnt1 == 7)
                    {
                        cnt1 = 0;
                    }
                }
                //--- タイトルを表示 ---
                string str8 = "  操作数 : " + noOfOp2.ToString() + "  工具数 : " + noOfTl2.ToString();
                str8 = " 加工指示書 (操作,工具 系統図) ----- " + str8;
                g.DrawString(str8, font4, barTim4, 150, 2);
                // The same header is copied into the window title together with a fixed suffix.
                this.Text = str8 + "          PELROBEX Corporation";
            }
            else if (gCode == 3) 　//切削距離と加工時間の工程別棒グラフ
            {
                // Mode 3 draws two bars per operation: the upper half-row shows cutting length
                // against the top axis and the lower half-row shows time against the bottom axis.
                g.DrawString("上段/前側:切削距離　下段/後側:加工時間", font2, strBrush, cx - 240, 1);
                str2 = totalLeng.ToString("#####0.000");
                g.DrawString("全切削距離:" + str2, font2, strBrush, 580, 1);
                // getTimeStr renders the total seconds as hh:mm:ss.
                str2 = getTimeStr(totalTime);
                g.DrawString("加工時間合計:" + str2, font2, strBrush, 730, 1);

                //--- 棒グラフを描く ---
                float gxx3 = 262;
                // gCx1 is the pixel width of the bar area, running from x 262 to the two value
                // columns that take the last 109 pixels.
                float gCx1 = cx - 109 - gxx3;
                float gyy4 = 48;
                float gy2 = ht - 28;
                // Each operation gets an equal share of the height between the header band ending
                // at y 48 and a 28-pixel footer for the time labels; gyOpBar equals that share.
                float gyOpCy2 = (gy2 - gyy4) / noOfOp2;
                float gyOpBar = gyOpCy2;
                float gyy41 = 14;
                float gyOpCyZr = 28;
                float gyOpLettY = gyOpCyZr + 2;
                //--- 凡例表示 ---
                g.FillRectangle(barTim1, 3, gyOpCyZr, 28, gyy41);
                g.DrawRectangle(Pens.Black, 3, gyOpCyZr, 28, gyy41);
                g.DrawString("輪郭", font3, Brushes.Black, 4, gyOpLettY);
                g.FillRectangle(barTim6, 36, gyOpCyZr, 42, gyy41);
                g.DrawRectangle(Pens.Black, 36, gyOpCyZr, 42, gyy41);
                g.DrawString("穴明け", font3, Brushes.Black, 37, gyOpLettY);
                g.FillRectangle(barTim2, 83, gyOpCyZr, 44, gyy41);
                g.DrawRectangle(Pens.Black, 83, gyOpCyZr, 44, gyy41);
                g.DrawString("ポケット", font3, Brushes.Black, 84, gyOpLettY);
                g.FillRectangle(barTim7, 132, gyOpCyZr, 39, gyy41);
                g.DrawRectangle(Pens.Black, 132, gyOpCyZr, 39, gyy41);
                g.DrawString("複合面", font3, Brushes.Black, 133, gyOpLettY);
                g.FillRectangle(barLeng, 176, gyOpCyZr, 36, gyy41);
                g.DrawRectangle(Pens.Black, 176, gyOpCyZr, 36, gyy41);
                g.DrawString("ＨＭＭ", font3, Brushes.Black, 177, gyOpLettY);
                int opColor;
                for (int i = 0; i < noOfOp2; i++)
                {
                    float gyy3 = i * gyOpBar + gyy4 - 1;
                    g.FillRectangle(barTim3, 7, gyy3, 44, gyOpBar);
                    // getOpColor turns the operation code into a group; groups 1 to 5 have their
                    // own legend color, and every other group, including 6, 50 and 100, falls to
                    // the default brush.
                    opColor = getOpColor(opcode[i]);
                    switch (opColor)
                    {
                        case 1: brush1 = barTim1; break;
                        case 2: brush1 = barTim6; break;
                        case 3: brush1 = barTim2; break;
                        case 4: brush1 = barTim7; break;
                        case 5: brush1 = barLeng; break;
                        default: brush1 = barTim5; break;
                    }
                    // Besides the colored type band, each row paints fixed background strips for
                    // the name column and the two value columns at the right.
                    g.FillRectangle(brush1, 51, gyy3, 210, gyOpBar);
                    g.FillRectangle(barTim7, cx - 109, gyy3, 55, gyOpBar);
                    g.FillRectangle(dashBlush, cx - 54, gyy3, 47, gyOpBar);
                }
                //-- 棒グラフ用の軸とメモリを描く --
                double maxLeng = 0;
                double maxTime = 0;
                for (int i = 0; i < noOfOp2; i++)
                {
                    if (maxLeng < kLengD[i])
                    {
                        maxLeng = kLengD[i];
                    }
                    if (maxTime < kTimeD[i])
                    {
                        maxTime = kTimeD[i];
                    }
                }

                // noOfOp2 + 1 horizontal lines close every row at its top and bottom.
                for (int i = 0; i < (noOfOp2 + 1); i++)
                {
                    float gyy3 = i * gyOpBar + gyy4;
                    g.DrawLine(Pens.DarkBlue, 6, gyy3, cx - 7, gyy3);
                }

                float gyy2 = gyy4;
                float gyOpCy3 = gy2;
                g.DrawLine(Pens.DarkBlue, 6, gyy2, 6, gyOpCy3);
                g.DrawLine(Pens.DarkBlue, 51, gyy2, 51, gyOpCy3);
                g.DrawLine(Pens.DarkBlue, 261, gyy2, 261, gyOpCy3);
                g.DrawLine(Pens.DarkBlue, cx - 109, gyy2, cx - 109, gyOpCy3);
                g.DrawLine(Pens.DarkBlue, cx - 54, gyy2, cx - 54, gyOpCy3);
                g.DrawLine(Pens.DarkBlue, cx - 7, gyy2, cx - 7, gyOpCy3);

                // The top axis shows length in ten ticks of lengTick, starting at x 261.
                lengTick = getMemori(maxLeng);
                float gyAxis = gyy4;
                // Each tick is one tenth of the axis width, and a dotted grid line is drawn at
                // every tick except the origin.
                float gxCyCut = (cx - 109 - 261) / 10;
                float gxCy21;
                for (int i = 0; i < (10 + 1); i++)
                {
                    gxCy21 = 261 + i * gxCyCut;
                    g.DrawLine(Pens.DarkBlue, gxCy21, gyAxis, gxCy21, gyAxis - 6);
                    str2 = (i * lengTick).ToString();
                    g.DrawString(str2, font3, barTim4, gxCy21 - 10, gyAxis - 8 - 10);
                    if (i > 0)
                    {
                        g.DrawLine(penLine[8], gxCy21, gyAxis, gxCy21, gyOpCy3);
                    }
                }
                int step = 0;
                int unitCode = 0;
                // getTmemori returns the axis length in minutes or hours, sets step to the label
                // interval and sets unitCode to 1, 2 or 3; a maximum of 5000 seconds gives 90
                // minutes with labels every 10.
                int timeAxis = getTmemori(maxTime, ref step, ref unitCode);
                gyAxis = gy2;
                gxCyCut = (cx - 109 - 261) / timeAxis;
                float gxx8;
                // Labels run from 0 to timeAxis one step apart, each placed at its share of the
                // timeAxis-wide axis.
                for (int i = 0; i < (timeAxis + step); i += step)
                {
                    gxx8 = 261 + i * gxCyCut;
                    g.DrawLine(Pens.Green, gxx8, gyAxis, gxx8, gyAxis + 6);
                    str2 = i.ToString();
                    g.DrawString(str2, font3, strBrush2, gxx8 - 5, gyAxis + 2 + 6);
                }
                str2 = "単位 (分)";
                // Only unit code 3 measures the axis in hours; codes 1 and 2 both count minutes.
                if (unitCode == 3)
                {
                    str2 = "単位 (時間)";
                }
                g.DrawString(str2, font3, strBrush2, 180, gyAxis + 2 + 6);
                //-- 棒グラフの線を描く --
                for (int i = 0; i < noOfOp2; i++)
                {
                    float gyLine4 = i * gyOpBar + gyy4 + gyOpCy2 / 2.0f - 7;
                    g.DrawString(opName3[i], font2, Brushes.Black, 10, gyLine4 + 2);
                }
                for (int i = 0; i < noOfOp2; i++)
                {
                    // axisSec is the axis span in seconds: timeAxis minutes, or hours for unit code 3.
                    float axisSec = (float)(timeAxis * 60.0);
                    if (unitCode == 3)
                    {
                        axisSec = timeAxis * 3600;
                    }
                    // Each bar is a quarter of the row high: the length bar sits just above the
                    // row center and the time bar just below it.
                    float gyy9 = (float)(gyOpCy2 / 4.0);
                    float gyy8 = i * gyOpBar + gyy4 + gyOpCy2 / 2.0f;
                    float gyy7 = gyy8 - 6;
                    // lengTick * 10 maps to the full width, so with a tick of 300 a length of 1500
                    // fills half.
                    float gxLine = (float)(kLengD[i] * gCx1 / (lengTick * 10));
                    // The time bar is scaled by the axis span in seconds, e.g. on a 90-minute axis
                    // (5400 s) an operation of 2700 s fills half of gCx1.
                    float gyLine = (float)(kTimeD[i] * gCx1 / axisSec);
                    g.FillRectangle(barTim9, gxx3, gyy8 - gyy9, gxLine, gyy9);
                    g.FillRectangle(barTim8, gxx3, gyy8, gyLine, gyy9);
                    // The text columns show the preformatted strings read from the file, not
                    // values computed from kLengD and kTimeD.
                    g.DrawString(kLengStr[i].PadLeft(9), font3, strBrush, cx - 7 - 100, gyy7);
                    g.DrawString(kTimeStr[i], font3, strBrush, cx - 7 - 45, gyy7);
                }
                str2 = " 加工指示書 (工程別 切削時間,加工時間棒ｸﾞﾗﾌ)  Ver1.1 ";
                g.DrawString(str2, font4, barTim4, 150, 2);
                this.Text = str2 + "             PELROBEX Corporation";
            }
            else if (gCode == 4)　//時間の累積棒グラフ
            {
                // Mode 4 compares each operation's own time in the upper bar with the running
                // total up to and including that operation in the lower bar, both on one time
                // scale.
                g.DrawString("上段/前側:切削時間　下段/後側:累積時間", font2, strBrush, cx - 240, 1);
                str2 = totalLeng.ToString("#####0.000");
                g.DrawString("全切削距離:" + str2, font2, strBrush, 580, 1);
                str2 = getTimeStr(totalTime);
                g.DrawString("加工時間合計:" + str2, font2, strBrush, 730, 1);
                //--- 棒グラフを描く ---
                float gxx3 = 262;
                float gCx1 = cx - 109 - gxx3;
                float gyy4 = 48;
                float gy2 = ht - 28;
                float gyOpCy2 = (gy2 - gyy4) / noOfOp2;
                float gyOpBar = gyOpCy2;
                float gyy41 = 14;
                float gyOpCyZr = 28;
                float gyOpLettY = gyOpCyZr + 2;

                for (int i = 0; i < noOfOp2; i++)
                {
                    float gyy3 = i * gyOpBar + gyy4 - 1;
                    g.FillRectangle(barTim3, 7, gyy3, 44, gyOpBar);
                    int opColor = getOpColor(opcode[i]);
                    switch (opColor)
                    {
                        case 1: brush1 = barTim1; break;
                        case 2: brush1 = barTim6; break;
                        case 3: brush1 = barTim2; break;
                        case 4: brush1 = barTim7; break;
                        case 5: brush1 = barLeng; break;
                        default: brush1 = barTim5; break;
                    }
                    g.FillRectangle(brush1, 51, gyy3, 210, gyOpBar);
                    g.FillRectangle(barTim7, cx - 109, gyy3, 55, gyOpBar);
                    g.FillRectangle(dashBlush, cx - 54, gyy3, 47, gyOpBar);
                }
                //--- 凡例表示 ---
                g.FillRectangle(barTim1, 3, gyOpCyZr, 28, gyy41);
                g.DrawRectangle(Pens.Black, 3, gyOpCyZr, 28, gyy41);
                g.DrawString("輪郭", font3, Brushes.Black, 4, gyOpLettY);
                g.FillRectangle(barTim6, 36, gyOpCyZr, 42, gyy41);
                g.DrawRectangle(Pens.Black, 36, gyOpCyZr, 42, gyy41);
                g.DrawString("穴明け", font3, Brushes.Black, 37, gyOpLettY);
                g.FillRectangle(barTim2, 83, gyOpCyZr, 44, gyy41);
                g.DrawRectangle(Pens.Black, 83, gyOpCyZr, 44, gyy41);
                g.DrawString("ポケット", font3, Brushes.Black, 84, gyOpLettY);
                g.FillRectangle(barTim7, 132, gyOpCyZr, 39, gyy41);
                g.DrawRectangle(Pens.Black, 132, gyOpCyZr, 39, gyy41);
                g.DrawString("複合面", font3, Brushes.Black, 133, gyOpLettY);
                g.FillRectangle(barLeng, 176, gyOpCyZr, 36, gyy41);
                g.DrawRectangle(Pens.Black, 176, gyOpCyZr, 36, gyy41);
                g.DrawString("ＨＭＭ", font3, Brushes.Black, 177, gyOpLettY);
                // The scale comes from the sum of all operation times, so the last cumulative bar
                // reaches the end of the time axis or falls just short, since the axis is rounded
                // up.
                double allTime = 0;
                for (int i = 0; i < noOfOp2; i++)
                {
                    allTime += kTimeD[i];
                }

                for (int i = 0; i < (noOfOp2 + 1); i++)
                {
                    float gyy3 = i * gyOpBar + gyy4;
                    g.DrawLine(Pens.DarkBlue, 6, gyy3, cx - 7, gyy3);
                }

                float gyy2 = gyy4;
                float gyOpCy3 = gy2;
                g.DrawLine(Pens.DarkBlue, 6, gyy2, 6, gyOpCy3);
                g.DrawLine(Pens.DarkBlue, 51, gyy2, 51, gyOpCy3);
                g.DrawLine(Pens.DarkBlue, 261, gyy2, 261, gyOpCy3);
                g.DrawLine(Pens.DarkBlue, cx - 109, gyy2, cx - 109, gyOpCy3);
                g.DrawLine(Pens.DarkBlue, cx - 54, gyy2, cx - 54, gyOpCy3);
                g.DrawLine(Pens.DarkBlue, cx - 7, gyy2, cx - 7, gyOpCy3);

                int step = 0;
                int unitCode = 0;
                // The top and bottom axes both use the scale and unit from this single call.
                int timeAxis = getTmemori(allTime, ref step, ref unitCode);
                string str4 = "単位 (分)";
                if (unitCode == 3)
                {
                    str4 = "単位 (時間)";
                }
                float gyAxis = gyy4;
                float gxCyCut = (cx - 109 - 261) / timeAxis;
                for (int i = 0; i < (timeAxis + step); i += step)
                {
                    float gxx9 = 261 + i * gxCyCut;
                    g.DrawLine(Pens.DarkGreen, gxx9, gyAxis, gxx9, gyAxis - 6);
                    str2 = i.ToString();
                    g.DrawString(str2, font3, strBrush2, gxx9 - 5, gyAxis - 8 - 10);
                }
                g.DrawString(str4, font3, strBrush2, cx - 80, gyAxis - 8 - 10);
                gyAxis = gy2;
                gxCyCut = (cx - 109 - 261) / timeAxis;
                float gxx8;
                for (int i = 0; i < (timeAxis + step); i += step)
                {
                    gxx8 = 261 + i * gxCyCut;
                    g.DrawLine(Pens.Green, gxx8, gyAxis, gxx8, gyAxis + 6);
                    str2 = i.ToString();
                    g.DrawString(str2, font3, strBrush2, gxx8 - 5, gyAxis + 2 + 6);
                }
                g.DrawString(str4, font3, strBrush2, 180, gyAxis + 2 + 6);
                for (int i = 0; i < noOfOp2; i++)
                {
                    float gyLine4 = i * gyOpCy2 + gyy4 + gyOpCy2 / 2.0f - 7;
                    g.DrawString(opName3[i], font2, Brushes.Black, 10, gyLine4 + 2);
                }
                // Running sums, e.g. times of 60, 120 and 30 seconds give 60, 180 and 210. The
                // totalTime field is overwritten with the same sum; the header above was drawn
                // from the file's value, and the next repaint reloads it.
                double[] cumTime = new double[noOfOp2];
                totalTime = 0;
                for (int i = 0; i < noOfOp2; i++)
                {
                    totalTime += kTimeD[i];
                    cumTime[i] = totalTime;
                }
                for (int i = 0; i < noOfOp2; i++)
                {
                    float axisSec = (float)(timeAxis * 60.0);
                    if (unitCode == 3)
                    {
                        axisSec = timeAxis * 3600;
                    }
                    float gyy9 = (float)(gyOpCy2 / 4.0);
                    float gyy8 = (float)(i * gyOpCy2 + gyy4 + gyOpCy2 / 2.0);
                    float gyy7 = gyy8 - 5;
                    float gxLine = (float)(kTimeD[i] * gCx1 / axisSec);
                    float gyLine = (float)(cumTime[i] * gCx1 / axisSec);
                    // The cumulative column is formatted here with getTimeStr, while the
                    // per-operation column uses the text read from the file.
                    string cumStr = getTimeStr(cumTime[i]);
                    g.FillRectangle(barTim9, gxx3, gyy8 - gyy9, gxLine, gyy9);
                    g.FillRectangle(barTim8, gxx3, gyy8, gyLine, gyy9);
                    g.DrawString(kTimeStr[i], font3, strBrush, cx - 7 - 100, gyy7);
                    g.DrawString(cumStr, font3, strBrush, cx - 7 - 45, gyy7);
                }
                str2 = " 加工指示書 (工程別 累積切削時間棒ｸﾞﾗﾌ) Ver1.1 ";
                g.DrawString(str2, font4, barTim4, 150, 2);
                this.Text = str2 + "             PELROBEX Corporation";
            }
            else if (gCode == 5)　//時間の工具カートリッジ棒グラフ
            {
                // Mode 5 has one row per tool instead of per operation, with bars for each tool's
                // cutting length (upper) and time (lower).
                g.DrawString("上段/前側:各加工時間　下段/後側:累積加工時間", font2, strBrush, cx - 280, 1);
                str2 = totalLeng.ToString("#####0.000");
                g.DrawString("全切削距離:" + str2, font2, strBrush, 580, 1);
                str2 = getTimeStr(totalTime);
                g.DrawString("加工時間合計:" + str2, font2, strBrush, 730, 1);
                //--- 棒グラフを描く ---
                float gxx3 = 241;
                float gCx1 = cx - 109 - gxx3;
                float gyy4 = 48;
                float gy2 = ht - 28;
                // Rows are per tool, so the height is divided by the tool count rather than the
                // operation count.
                float gyTlCy2 = (gy2 - gyy4) / noOfTl2;
                float gyTlBar = gyTlCy2;

                // The background strips hold the tool number, two offsets, diameter, type name and
                // operation count, followed by the two value columns at the right.
                for (int i = 0; i < noOfTl2; i++)
                {
                    float gyy3 = i * gyTlBar + gyy4;
                    g.FillRectangle(barTim3, 7, gyy3, 35, gyTlBar);
                    g.FillRectangle(barTim1, 42, gyy3, 35, gyTlBar);
                    g.FillRectangle(barTim2, 77, gyy3, 35, gyTlBar);
                    g.FillRectangle(barLeng, 112, gyy3, 44, gyTlBar);
                    g.FillRectangle(barTim7, 154, gyy3, 70, gyTlBar);
                    g.FillRectangle(barTm, 224, gyy3, 16, gyTlBar);
                    g.FillRectangle(barTim7, cx - 109, gyy3, 55, gyTlBar);
                    g.FillRectangle(dashBlush, cx - 54, gyy3, 47, gyTlBar);
                }

                float gyy2 = gyy4;
                float gyTlCy3 = gy2;
                g.DrawLine(Pens.DarkBlue, 6, gyy2, 6, gyTlCy3);
                g.DrawLine(Pens.DarkBlue, 41, gyy2, 41, gyTlCy3);
                g.DrawLine(Pens.DarkBlue, 76, gyy2, 76, gyTlCy3);
                g.DrawLine(Pens.DarkBlue, 111, gyy2, 111, gyTlCy3);
                g.DrawLine(Pens.DarkBlue, 153, gyy2, 153, gyTlCy3);
                g.DrawLine(Pens.DarkBlue, cx - 109, gyy2, cx - 109, gyTlCy3);
                g.DrawLine(Pens.DarkBlue, cx - 54, gyy2, cx - 54, gyTlCy3);
                g.DrawLine(Pens.DarkBlue, cx - 7, gyy2, cx - 7, gyTlCy3);

                double maxLeng = 0;
                double maxTime = 0;
                for (int i = 0; i < noOfTl2; i++)
                {
                    if (maxLeng < tKLengD[i])
                    {
                        maxLeng = tKLengD[i];
                    }
                    if (maxTime < tKTimeD[i])
                    {
                        maxTime = tKTimeD[i];
                    }
                }

                for (int i = 0; i < noOfTl2 + 1; i++)
                {
                    float gyy3 = i * gyTlBar + gyy4;
                    g.DrawLine(Pens.DarkBlue, 6, gyy3, cx - 7, gyy3);
                }

                // The length axis uses the largest per-tool length and is scaled as in mode 3, but
                // its ticks start one pixel left of gxx3.
                lengTick = getMemori(maxLeng);
                float gyAxis = gyy4;
                float gxCyCut = (cx - 109 - gxx3) / 10;
                float gxCy21;
                for (int i = 0; i < (10 + 1); i++)
                {
                    gxCy21 = gxx3 - 1 + i * gxCyCut;
                    g.DrawLine(Pens.DarkBlue, gxCy21, gyAxis, gxCy21, gyAxis - 6);
                    str2 = (i * lengTick).ToString();
                    g.DrawString(str2, font3, Brushes.Blue, gxCy21 - 10, gyAxis - 8 - 10);
                    if (i > 0)
                    {
                        g.DrawLine(penLine[8], gxCy21, gyAxis, gxCy21, gy2);
                    }
                }

                int step = 0;
                int unitCode = 0;
                int timeAxis = getTmemori(maxTime, ref step, ref unitCode);
                gyAxis = gy2;
                gxCyCut = (cx - 109 - gxx3) / timeAxis;
                float gxx8;
                for (int i = 0; i < (timeAxis + step); i += step)
                {
                    gxx8 = gxx3 - 1 + i * gxCyCut;
                    g.DrawLine(Pens.Green, gxx8, gyAxis, gxx8, gyAxis + 6);
                    str2 = i.ToString();
                    g.DrawString(str2, font3, strBrush2, gxx8 - 5, gyAxis + 2 + 6);
                }
                //--- print 右下の単位 ---
                str2 = "単位 (分)";
                if (unitCode == 3)
                {
                    str2 = "単位 (時間)";
                }
                g.DrawString(str2, font3, strBrush2, 140, gyAxis + 2 + 6);
                //--- 棒グラフ用の線を描く ---
                for (int i = 0; i < noOfTl2; i++)
                {
                    // The operation count is stored as a double; a whole value prints without
                    // decimals, and PadLeft right-aligns it in two characters.
                    str2 = tTlOpCntD[i].ToString().PadLeft(2);
                    float gyLine4 = i * gyTlBar + gyy4 + gyTlBar / 2.0f - 7;
                    g.DrawString(tTlNoStr[i], font2, Brushes.Black, 8, gyLine4 + 2);
                    g.DrawString(tTlLoff[i], font2, Brushes.Black, 43, gyLine4 + 2);
                    g.DrawString(tTlDoff[i], font2, Brushes.Black, 78, gyLine4 + 2);
                    g.DrawString(tTlDia[i], font2, Brushes.Black, 111, gyLine4 + 2);
                    g.DrawString(tTlTypeName[i], font2, Brushes.Black, 155, gyLine4 + 2);
                    g.DrawString(str2, font2, Brushes.Black, 225, gyLine4 + 2);
                }
                for (int i = 0; i < noOfTl2; i++)
                {
                    // timeAxis * 60 is integer arithmetic done before the conversion to float, and
                    // gives seconds for the two minute units.
                    float axisSec = timeAxis * 60;
                    if (unitCode == 3)
                    {
                        axisSec = timeAxis * 3600;
                    }
                    float gyy9 = (float)(gyTlBar / 4.0);
                    float gyy8 = (float)(i * gyTlBar + gyy4 + gyTlBar / 2.0);
                    float gyy7 = gyy8 - 6;
                    // Length bars use the same ten-tick scale as in mode 3: a length of lengTick *
                    // 10 spans all of gCx1.
                    float gxLine = (float)(tKLengD[i] * gCx1 / (lengTick * 10));
                    float gyLine = (float)(tKTimeD[i] * gCx1 / axisSec);
                    // Unlike mode 3, the right-hand columns are formatted here: length with three
                    // decimals and time as hh:mm:ss.
                    string lengStr = tKLengD[i].ToString("####0.000");
                    string timeStr = getTimeStr(tKTimeD[i]);
                    g.FillRectangle(barTim9, 241, gyy8 - gyy9, gxLine, gyy9);
                    g.FillRectangle(barTim8, 241, gyy8, gyLine, gyy9);
                    g.DrawString(lengStr, font3, strBrush, cx - 7 - 100, gyy7);
                    g.DrawString(timeStr, font3, strBrush, cx - 7 - 45, gyy7);
                }
                // These two lines border the operation count column between x 224 and 240.
                e.Graphics.DrawLine(Pens.DarkBlue, 224, gyy2, 224, gyTlCy3);
                e.Graphics.DrawLine(Pens.DarkBlue, 240, gyy2, 240, gyTlCy3);
                str2 = " 加工指示書 (工具別 切削時間, 加工時間棒ｸﾞﾗﾌ)  Ver1.1";
                g.DrawString(str2, font4, barTim4, 150, 2);
                this.Text = str2 + "          PELROBEX Corporation";
            }
            // Fonts and pens created for this pass are released here; the brushes come from the
            // shared Brushes class and are not disposed.
            font1.Dispose();
            font2.Dispose();
            font3.Dispose();
            font4.Dispose();
            penBlue.Dispose();
            penDarkG.Dispose();
            penLine[0].Dispose(); penLine[1].Dispose(); penLine[2].Dispose(); penLine[3].Dispose();
            penLine[4].Dispose(); penLine[5].Dispose(); penLine[6].Dispose(); penLine[7].Dispose(); penLine[8].Dispose();
        }

        //=====data.txt file read======================================================
        private int fileRead()
        {
            // The data file is read from a Graphics folder under the executable's folder. If the
            // file is missing, the form is hidden, a stop message is shown, the application is
            // asked to exit, and -1 is returned so the current paint draws nothing.
            string fName = Application.StartupPath + @"\Graphics\data.txt";
            if (!File.Exists(fName))
            {
                this.Visible = false;
                MessageBox.Show("グラフを描画するためのデータが見つかりません。", "中断します", MessageBoxButtons.OK, MessageBoxIcon.Stop);
                Application.Exit();
                return -1;
            }
            // Encoding.Default reads with the system's default code page on .NET Framework, so the
            // file's names must be written in that same encoding.
            StreamReader sr = new StreamReader(fName, Encoding.Default);
            string line;
            int mode; string[] s;
            // The three header lines have the form key=value, and only the text after the first
            // '=' is used; the values are the mode, the operation count and the tool count, in
            // that order.
            s = sr.ReadLine().Split('=');
            mode = Convert.ToInt32(s[1]);
            s = sr.ReadLine().Split('=');
            noOfOp2 = Convert.ToInt32(s[1]);
            s = sr.ReadLine().Split('=');
            noOfTl2 = Convert.ToInt32(s[1]);
            // Modes 1 and 2 read three lines per operation (name, tool number, slot) and then
            // three per tool (name, tool number, slot); the line order is fixed, and nothing marks
            // where a record ends.
            if (mode == 1 || mode == 2)
            {
                // Array.Resize creates each array on the first read and grows or trims it on later
                // repaints, so its length equals the count just read.
                Array.Resize(ref opName3, noOfOp2);
                Array.Resize(ref opTlNo2, noOfOp2);
                Array.Resize(ref tlOpSlot, noOfOp2);
                Array.Resize(ref tlName3, noOfTl2);
                Array.Resize(ref tlNo2, noOfTl2);
                Array.Resize(ref tTlSlot, noOfTl2);
                for (int i = 0; i < noOfOp2; i++)
                {
                    opName3[i] = sr.ReadLine();
                    line = sr.ReadLine();
                    opTlNo2[i] = Convert.ToInt32(line);
                    line = sr.ReadLine();
                    tlOpSlot[i] = Convert.ToInt32(line);
                }
                for (int i = 0; i < noOfTl2; i++)
                {
                    tlName3[i] = sr.ReadLine();
                    line = sr.ReadLine();
                    tlNo2[i] = Convert.ToInt32(line);
                    line = sr.ReadLine();
                    tTlSlot[i] = Convert.ToInt32(line);
                }
            }
            else
            {
                // Every other mode reads six lines per operation (code, name, length, time, length
                // text, time text), then eight per tool, then the total length and the total time.
                Array.Resize(ref opcode, noOfOp2);
                Array.Resize(ref opName3, noOfOp2);
                Array.Resize(ref kLengD, noOfOp2);
                Array.Resize(ref kTimeD, noOfOp2);
                Array.Resize(ref kLengStr, noOfOp2);
                Array.Resize(ref kTimeStr, noOfOp2);
                Array.Resize(ref tTlNoStr, noOfTl2);
                Array.Resize(ref tTlLoff, noOfTl2);
                Array.Resize(ref tTlDoff, noOfTl2);
                Array.Resize(ref tTlDia, noOfTl2);
                Array.Resize(ref tTlTypeName, noOfTl2);
                Array.Resize(ref tKLengD, noOfTl2);
                Array.Resize(ref tKTimeD, noOfTl2);
                Array.Resize(ref tTlOpCntD, noOfTl2);
                for (int i = 0; i < noOfOp2; i++)
                {
                    line = sr.ReadLine();
                    opcode[i] = Convert.ToInt32(line);
                    opName3[i] = sr.ReadLine();
                    line = sr.ReadLine();
                    kLengD[i] = Convert.ToDouble(line);
                    line = sr.ReadLine();
                    kTimeD[i] = Convert.ToDouble(line);
                    kLengStr[i] = sr.ReadLine();
                    kTimeStr[i] = sr.ReadLine();
                }
                for (int i = 0; i < noOfTl2; i++)
                {
                    tTlNoStr[i] = sr.ReadLine();
                    tTlLoff[i] = sr.ReadLine();
                    tTlDoff[i] = sr.ReadLine();
                    line = sr.ReadLine();
                    tTlDia[i] = line;
                    tTlTypeName[i] = sr.ReadLine();
                    line = sr.ReadLine();
                    tKLengD[i] = Convert.ToDouble(line);
                    line = sr.ReadLine();
                    tKTimeD[i] = Convert.ToDouble(line);
                    line = sr.ReadLine();
                    tTlOpCntD[i] = Convert.ToDouble(line);
                }
                line = sr.ReadLine();
                totalLeng = Convert.ToDouble(line);
                line = sr.ReadLine();
                totalTime = Convert.ToDouble(line);
            }
            sr.Close();
            sr.Dispose();
            // The mode becomes the paint handler's layout selector.
            return mode;
        }
        //=====controll操作タイプ判定処理=====
        private int getOpColor(int opcode)
        {
            // Maps operation codes to color groups. Leading zeros in these literals are still
            // decimal in C#, so 0010 is ten and 0132 is one hundred thirty-two. Code 0018 gives 50
            // and unlisted codes give 100.
            int color;
            switch (opcode)
            {
                case 0001: color = 1; break;
                case 0002: color = 2; break;
                case 0003: color = 3; break;
                case 0010: color = 4; break;
                case 0015: color = 4; break;
                case 0132: color = 5; break;
                case 0134: color = 5; break;
                case 0136: color = 6; break;
                case 0137: color = 6; break;
                case 0138: color = 6; break;
                case 0018: color = 50; break;
                default: color = 100; break;
            }
            return color;
        }

        //=====グラフメモリを求める処理===
        private int getMemori(double data)
        {
            // Rounds the maximum up to a multiple of a power of ten chosen by its magnitude and
            // returns one tenth of that as the tick size, so ten ticks cover the maximum. For
            // 1234, q is 1000, the ceiling is 2000 and the tick is 200; for exactly 500 the tick
            // is 50.
            double q;
            if (data < 1000.0)
            {
                q = 100;
            }
            else if (data < 10000.0)
            {
                q = 1000;
            }
            else if (data < 100000.0)
            {
                q = 10000;
            }
            else
            {
                q = 100000;
            }
            double s = data / q;
            int cnt = (int)s;
            double t;
            if (cnt == s)
            {
                t = cnt * q;
            }
            else
            {
                t = (cnt + 1) * q;
            }
            return (int)(t / 10.0);
        }

        private int getTmemori(double data, ref int step, ref int code)
        {
            // Under one hour the axis is whole minutes with step 1 (code 1). Under five hours it
            // is minutes rounded up to a multiple of ten with step 10 (code 2). Otherwise it is
            // whole hours with step 1 (code 3). So 2000 s gives 34, 5000 s gives 90 and 20000 s
            // gives 6.
            int d = 0;
            double tt;
            if (data < 3600)
            {
                code = 1; step = 1;
                tt = data / 60;
                // An exact value is kept; otherwise adding one before truncating rounds the value
                // up.
                if ((int)tt == tt)
                {
                    d = (int)tt;
                }
                else
                {
                    d = (int)(tt + 1);
                }
            }
            else if (data < 18000)
            {
                code = 2; step = 10;
                tt = data / 600;
                if ((int)tt == tt)
                {
                    d = (int)tt * 10;
                }
                else
                {
                    d = (int)(tt + 1) * 10;
                }
            }
            else
            {
                code = 3; step = 1;
                tt = data / 3600;
                if ((int)tt == tt)
                {
                    d = (int)tt;
                }
                else
                {
                    d = (int)(tt + 1);
                }
            }
            return d;
        }

        //== 指定工具の設定されている工程Noを求める処理 ==
        private int getTlPos(int opTlNo)
        {
            // Linear search over the tool numbers loaded in modes 1 and 2; returns the first
            // matching index, or -1 when no tool has that number.
            for (int i = 0; i < noOfTl2; i++)
            {
                if (opTlNo == tlNo2[i])
                {
                    return i;
                }
            }
            return -1;
        }

        //== 工程Noと同じ工具番号を検索して行数を求める処理 ==
        private int getOpPos(int slotNo)
        {
            // Writes every operation index whose slot equals slotNo, in ascending order, into the
            // shared opNoPos array and returns the count; entries past the count keep values from
            // earlier calls.
            int cnt1 = 0;
            for (int i = 0; i < noOfOp2; i++)
            {
                if (slotNo == tlOpSlot[i])
                {
                    opNoPos[cnt1] = i;
                    cnt1 += 1;
                }
            }
            return cnt1;
        }

        private string getTimeStr(double tData)
        {
            // Truncates to whole seconds and splits them into hours, minutes and seconds; the ':'
            // in the formats is copied literally, so 3725.9 gives 01:02:05, and hours are not
            // wrapped at 24.
            int hh, mm, ss, x;
            x = (int)tData;
            hh = x / 3600;
            x = x - (3600 * hh);
            mm = x / 60;
            ss = x - (60 * mm);
            return hh.ToString("00:") + mm.ToString("00:") + ss.ToString("00");

        }

        //----HDCへ直接コピーして画面をキャプチャする関数
        public Bitmap CaptureControl(Control ctrl)
        {
            // Copies the control's on-screen pixels into a new bitmap of its client size; each
            // GetHdc is released before its Graphics is disposed, and the caller owns the returned
            // bitmap.
            Graphics g1 = ctrl.CreateGraphics();
            Bitmap bmp = new Bitmap(ctrl.ClientRectangle.Width, ctrl.ClientRectangle.Height, g1);
            Graphics bg = Graphics.FromImage(bmp);
            IntPtr dc1 = g1.GetHdc();
            IntPtr dc2 = bg.GetHdc();
            BitBlt(dc2, 0, 0, bmp.Width, bmp.Height, dc1, 0, 0, SRCCOPY);
            g1.ReleaseHdc(dc1);
            bg.ReleaseHdc(dc2);
            bg.Dispose();
            g1.Dispose();
            return bmp;
        }

        // --- Windows PICTUREから button1_clickの定義 ---
        private void button1_Click(object sender, EventArgs e)
        {
            // Captures the form's client area, including the button itself, saves it under the
            // Graphics folder and opens it with the shell's default program for the file.
            string bmpName = Application.StartupPath + @"\Graphics\PelrobexTpList.png";
            Bitmap bmp = CaptureControl(this);
            bmp.Save(bmpName.Replace('\\', Path.DirectorySeparatorChar));
            bmp.Dispose();
            System.Diagnostics.Process.Start(bmpName);
        }

        private void pictureBox1_Click(object sender, EventArgs e)
        {

        }

        private void Form1_FormClosing(object sender, FormClosingEventArgs e)
        {
            // Deletes the data file and the captured image on close, so the next launch needs a
            // freshly written data file or it shows the missing-data message and exits.
            string cPath = Application.StartupPath;
            string fName1 = cPath + @"\Graphics\data.txt";
            string fName2 = cPath + @"\Graphics\PelrobexTpList.png";
            if (File.Exists(fName1)) { File.Delete(fName1); }
            if (File.Exists(fName2)) { File.Delete(fName2); }
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Designer setup: the picture box fills the form and is wired to the paint handler, and
        /// the button sits over its top-left corner; Form1_Load later replaces the client size set
        /// here.
        /// </summary>
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            this.pictureBox1 = new System.Windows.Forms.PictureBox();
            this.button1 = new System.Windows.Forms.Button();
            this.printPreviewDialog1 = new System.Windows.Forms.PrintPreviewDialog();
            this.printDocument1 = new System.Drawing.Printing.PrintDocument();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).BeginInit();
            this.SuspendLayout();
            // 
            // pictureBox1
            // 
            this.pictureBox1.BackColor = System.Drawing.Color.White;
            this.pictureBox1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pictureBox1.Location = new System.Drawing.Point(0, 0);
            this.pictureBox1.Name = "pictureBox1";
            this.pictureBox1.Size = new System.Drawing.Size(895, 581);
            this.pictureBox1.TabIndex = 0;
            this.pictureBox1.TabStop = false;
            this.pictureBox1.Click += new System.EventHandler(this.pictureBox1_Click);
            this.pictureBox1.Paint += new System.Windows.Forms.PaintEventHandler(this.pictureBox1_Paint);
            // 
            // button1
            // 
            this.button1.BackColor = System.Drawing.Color.Khaki;
            this.button1.Location = new System.Drawing.Point(3, 3);
            this.button1.Name = "button1";
            this.button1.Size = new System.Drawing.Size(114, 20);
            this.button1.TabIndex = 1;
            this.button1.Text = "Windowsﾌｫﾄﾋﾞｭｰｱｰ";
            this.button1.UseVisualStyleBackColor = false;
            this.button1.Click += new System.EventHandler(this.button1_Click);
            // 
            // printPreviewDialog1
            // 
            this.printPreviewDialog1.AutoScrollMargin = new System.Drawing.Size(0, 0);
            this.printPreviewDialog1.AutoScrollMinSize = new System.Drawing.Size(0, 0);
            this.printPreviewDialog1.ClientSize = new System.Drawing.Size(400, 300);
            this.printPreviewDialog1.Enabled = true;
            this.printPreviewDialog1.Icon = ((System.Drawing.Icon)(resources.GetObject("printPreviewDialog1.Icon")));
            this.printPreviewDialog1.Name = "printPreviewDialog1";
            this.printPreviewDialog1.Visible = false;
            // 
            // Form1
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(895, 581);
            this.Controls.Add(this.button1);
            this.Controls.Add(this.pictureBox1);
            this.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.Name = "Form1";
            this.Text = "Form1";
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.Form1_FormClosing);
            this.Load += new System.EventHandler(this.Form1_Load);
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).EndInit();
            this.ResumeLayout(false);
        }
    }
}
