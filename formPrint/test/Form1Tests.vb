Imports System.Drawing.Printing
Imports System.Threading

Public Class Form1Tests
    ''' <summary>
    ''' Ui.MainForm uses this assembly to build Form1 the way the program does at start.
    ''' </summary>
    Private Shared ReadOnly program As Reflection.Assembly = GetType(formPrint.Form1).Assembly
    ''' <summary>
    ''' Block colours repeat every three images, so image 0 is blue, image 1 red and image 2 green.
    ''' Tests check these at pixel (20,15), which lies inside the block.
    ''' </summary>
    Private Shared ReadOnly colours As Color() = {Color.Blue, Color.Red, Color.Green}

    ''' <summary>Writes forPrn.txt beside the exe as the CAM system does, naming n images of 40x30:
    ''' a white edge round a block of one colour.</summary>
    Private Shared Function WriteForPrn(n As Integer) As String()
        Dim dir = Path.Combine(Application.StartupPath, "images")
        Directory.CreateDirectory(dir)
        ' The upper bound n - 1 gives n slots, one per image.
        Dim files(n - 1) As String
        ' These three lines feed Form1_Load's title, file and count. Load keeps only the trimmed
        ' text after "=", so the spaces around it do no harm.
        Dim lines As New List(Of String) From {"タイトル = 試験部品", "Mastercam = PART-01.mcx", "個数 = " & n}
        For i = 0 To n - 1
            files(i) = Path.Combine(dir, "tp" & i & ".png")
            Using bmp As New Bitmap(40, 30), g = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                ' The block covers (4,4) to (35,25) and leaves a 4-pixel white edge. Pixel (1,1)
                ' is therefore white, which monochrome printing takes as the background, so it
                ' blackens the block.
                g.FillRectangle(New SolidBrush(colours(i Mod 3)), 4, 4, 32, 22)
                bmp.Save(files(i), Imaging.ImageFormat.Png)
            End Using
            ' Each image gets three lines in the order Load reads them: file, operation, time. For
            ' example, i = 1 gives "2 輪郭" and "00:01:10", which the start-up test expects.
            lines.AddRange({"ファイル = " & files(i), "工程 = " & (i + 1) & " 輪郭", "時間 = 00:0" & (i Mod 10) & ":10"})
        Next
        ' The file is overwritten on each call, so every test's form reads its own count and
        ' names.
        File.WriteAllLines(Path.Combine(Application.StartupPath, "forPrn.txt"), lines)
        Return files
    End Function

    Private Shared Function Open(Optional n As Integer = 2) As formPrint.Form1
        ' The file must exist before Show, because Show raises Load, which reads it and takes the
        ' named mutex.
        WriteForPrn(n)
        Dim f = CType(Ui.MainForm(program), formPrint.Form1)
        f.Show()
        Return f
    End Function

    Private Shared Sub Close(f As Form)
        ' Closing raises the OK/Cancel question in FormClosing. Answering OK lets the close go
        ' ahead instead of blocking on the modal box.
        Using New DialogCloser(DialogResult.OK)
            f.Close()
        End Using
        f.Dispose()
    End Sub

    ''' <summary>Prints without paper: records the page number and first image of each page.</summary>
    Private Shared Function Preview(f As formPrint.Form1, click As Action) As List(Of Integer())
        Dim pages As New List(Of Integer())
        ' QueryPageSettings is raised before each PrintPage, so each entry holds the number and
        ' first image index of the page about to be drawn.
        Dim record As QueryPageSettingsEventHandler = Sub(s, e) pages.Add({f.page, f.cnt})
        ' PreviewPrintController renders pages in memory, so no printer or paper is used.
        f.PrintDocument1.PrintController = New PreviewPrintController()
        AddHandler f.PrintDocument1.QueryPageSettings, record
        click()
        ' Removing the handler keeps later Preview calls from recording into this list.
        RemoveHandler f.PrintDocument1.QueryPageSettings, record
        Return pages
    End Function

    <Fact>
    Public Sub StartReadsForPrnAndShowsTheFirstImage()
        Ui.Run(Sub()
                   Dim f = Open(2)
                   Assert.Equal(2, f.kosuu)
                   Assert.Equal("試験部品", f.title)
                   Assert.Equal("PART-01.mcx", f.mcxFile)
                   ' Index 1 is the second image, so this checks that the loop reads past the
                   ' first three-line group.
                   Assert.Equal("2 輪郭", f.opName(1))
                   Assert.Equal("00:01:10", f.timeStr(1))
                   Dim shown = CType(f.PictureBox1.Image, Bitmap)
                   ' A blue pixel inside the block shows that fName(0) was loaded into the picture
                   ' box.
                   Assert.Equal(Color.Blue.ToArgb(), shown.GetPixel(20, 15).ToArgb())
                   Close(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub ASecondCopyIsRefused()
        Ui.Run(Sub()
                   Dim first = Open(1)
                   Dim messages As List(Of String) = Nothing
                   Dim secondVisible As Boolean = True
                   ' A Mutex can be re-entered by the thread that owns it, so the second copy must
                   ' start on another thread for WaitOne(0) to fail.
                   Dim other As New Thread(Sub()
                                               Using closer As New DialogCloser(DialogResult.OK)
                                                   Dim second = Ui.MainForm(program)
                                                   second.Show()
                                                   ' The pumping gives the refusal message time to be
                                                   ' answered and Load's Close time to take effect.
                                                   Ui.Pump(300)
                                                   secondVisible = second.Visible
                                                   messages = closer.Messages
                                               End Using
                                           End Sub)
                   other.Start()
                   other.Join()
                   Assert.Contains(" このプログラムはすでに起動しています。", messages)
                   ' The refused copy closed itself during Load, so it ends up hidden.
                   Assert.False(secondVisible)
                   Close(first)
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintGoesToTheDefaultPrinter()
        Ui.Run(Sub()
                   Dim f = Open(2)
                   ' Printing is checked by counting PDF files in the profile's PDF folder before
                   ' and after. The test passes only where the default printer saves its output
                   ' there.
                   Dim pdfDir = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
                   Directory.CreateDirectory(pdfDir)
                   Dim before = Directory.GetFiles(pdfDir, "*.pdf").Length
                   f.Button1.PerformClick()
                   Dim waited = 0
                   ' This polls every 500 ms for up to 30 seconds.
                   Do While Directory.GetFiles(pdfDir, "*.pdf").Length = before AndAlso waited < 30000
                       Thread.Sleep(500)
                       waited += 500
                   Loop
                   Assert.True(Directory.GetFiles(pdfDir, "*.pdf").Length > before, "no PDF from the printer")
                   Close(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub PreviewShowsTheDocument()
        Ui.Run(Sub()
                   Dim f = Open(2)
                   Dim shownPages = 0
                   ' Instead of answering, the handler lets the preview lay out, reads its Rows
                   ' setting and then closes it.
                   Using closer As New DialogCloser(handle:=Sub(d)
                                                                Ui.Pump(300)
                                                                shownPages = f.PrintPreviewDialog1.PrintPreviewControl.Rows
                                                                d.Close()
                                                            End Sub)
                       f.Button2.PerformClick()
                   End Using
                   Assert.Same(f.PrintDocument1, f.PrintPreviewDialog1.Document)
                   Assert.Equal(1, shownPages)
                   Close(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintDialogPrintsOnlyOnOK()
        Ui.Run(Sub()
                   Dim f = Open(2)
                   Dim cancelled = Preview(f, Sub()
                                                  Using New DialogCloser(DialogResult.Cancel)
                                                      f.Button4.PerformClick()
                                                  End Using
                                              End Sub)
                   ' After Cancel, Button4 never calls Print, so no page is recorded.
                   Assert.Empty(cancelled)
                   Dim printed = Preview(f, Sub()
                                                Using New DialogCloser(DialogResult.OK)
                                                    f.Button4.PerformClick()
                                                End Using
                                            End Sub)
                   ' Two images fit on a single page in either layout.
                   Assert.Single(printed)
                   Close(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub CloseAsksAndCancelKeepsTheWindow()
        Ui.Run(Sub()
                   Dim f = Open(1)
                   Using closer As New DialogCloser(DialogResult.Cancel)
                       ' Button3 calls Close, which raises FormClosing's question. Cancel sets
                       ' e.Cancel, so the window stays.
                       f.Button3.PerformClick()
                       Ui.Pump(200)
                       ' The only message is the close question; no other dialog opens.
                       Assert.Single(closer.Messages)
                   End Using
                   Assert.True(f.Visible)
                   Using closer As New DialogCloser(DialogResult.OK)
                       f.Button3.PerformClick()
                       Ui.Pump(200)
                       Assert.Single(closer.Messages)
                   End Using
                   ' After OK, the form has been disposed or at least hidden.
                   Assert.True(f.IsDisposed OrElse Not f.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub PagesAndPageNumbersInBothLayoutsAndTheNextPrintRestarts()
        Ui.Run(Sub()
                   ' With 13 images, three across holds 12 per page, so pages start at image
                   ' indexes 0 and 12. Two across holds 6 per page, giving starts 0, 6 and 12.
                   Dim f = Open(13)
                   Dim threeAcross = Preview(f, Sub() f.Button1.PerformClick())
                   Assert.Equal({"1:0", "2:12"}, threeAcross.Select(Function(p) p(0) & ":" & p(1)))
                   ' The last image sets the progress to (13 * 100) / 13 = 100, and the partial
                   ' last page leaves it there.
                   Assert.Equal(100, f.ProgressBar1.Value)
                   Assert.Equal(0, f.cnt)
                   f.RadioButton2.Checked = True
                   Dim twoAcross = Preview(f, Sub() f.Button1.PerformClick())
                   Assert.Equal({"1:0", "2:6", "3:12"}, twoAcross.Select(Function(p) p(0) & ":" & p(1)))
                   ' A second run must start at image 0 again, which shows that the partial last
                   ' page reset cnt.
                   Dim again = Preview(f, Sub() f.Button1.PerformClick())
                   Assert.Equal({"1:0", "2:6", "3:12"}, again.Select(Function(p) p(0) & ":" & p(1)))
                   ' The print dialog path resets cnt and page the same way.
                   Dim fromDialog = Preview(f, Sub()
                                                   Using New DialogCloser(DialogResult.OK)
                                                       f.Button4.PerformClick()
                                                   End Using
                                               End Sub)
                   Assert.Equal({"1:0", "2:6", "3:12"}, fromDialog.Select(Function(p) p(0) & ":" & p(1)))
                   Close(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub MonochromeBlackensAllButTheFirstImageAndLeavesTheFiles()
        Ui.Run(Sub()
                   Dim files = WriteForPrn(2)
                   ' The form is built directly because this test needs the file paths that
                   ' WriteForPrn returns.
                   Dim f = CType(Ui.MainForm(program), formPrint.Form1)
                   f.Show()
                   Dim drawn As New List(Of Color)
                   ' Each image is drawn into the page after PrintPage has converted it; a
                   ' Graphics of the test's own records the colour at the block's middle.
                   Dim page As New Bitmap(850, 1100)
                   Dim run = Sub()
                                 ' The handler is invoked directly here, so the resets that the
                                 ' buttons do are repeated.
                                 f.cnt = 0
                                 f.page = 1
                                 Using g = Graphics.FromImage(page)
                                     g.Clear(Color.White)
                                     g.PageUnit = GraphicsUnit.Pixel
                                     Dim e As New PrintPageEventArgs(g, New Rectangle(0, 0, 850, 1100), New Rectangle(0, 0, 850, 1100), New PageSettings())
                                     ' The PrintPage handler is private, so reflection is used to
                                     ' call it with the test's own page.
                                     Dim handler = GetType(formPrint.Form1).GetMethod("PrintDocument1_PrintPage", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                                     handler.Invoke(f, {f.PrintDocument1, e})
                                 End Using
                                 ' In the three-across layout, image 0 is drawn at (50,120) and
                                 ' image 1 at (295,120), each 240x190. Adding 120 and 95 samples
                                 ' each image's middle.
                                 drawn.Add(page.GetPixel(50 + 120, 120 + 95))
                                 drawn.Add(page.GetPixel(295 + 120, 120 + 95))
                             End Sub
                   f.CheckBox1.Checked = True
                   run()
                   ' The first image is never converted, so it stays blue.
                   Assert.Equal(Color.Blue.ToArgb(), drawn(0).ToArgb())
                   ' The red block differs from the white pixel at (1,1), so it is drawn black.
                   Assert.Equal(Color.Black.ToArgb(), drawn(1).ToArgb())
                   Using onDisk As New Bitmap(files(1))
                       ' The conversion works on a loaded copy, so the file on disk keeps its red
                       ' block.
                       Assert.Equal(Color.Red.ToArgb(), onDisk.GetPixel(20, 15).ToArgb())
                   End Using
                   f.CheckBox1.Checked = False
                   drawn.Clear()
                   run()
                   ' With monochrome off, the second image is drawn in its own red.
                   Assert.Equal(Color.Red.ToArgb(), drawn(1).ToArgb())
                   Close(f)
               End Sub)
    End Sub
End Class
