''' <summary>
''' Reads a title, a file name, an image count and three lines per image from forPrn.txt beside the
''' executable, shows the first image, and prints every image as a grid of captioned pictures over
''' as many pages as needed. The print, preview and print-dialog buttons reset cnt and page, then
''' the PrintPage handler draws one page per call, carrying cnt across calls and setting
''' HasMorePages while images remain. The check box and radio buttons are read at each page to
''' choose the colour handling and a 12- or 6-per-page layout. A named mutex keeps a second copy
''' from running, and only the copy holding it asks before closing.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Number of images read from the file. The three arrays below are sized to kosuu, so indices 0
    ''' to kosuu-1 are filled and the last slot stays Nothing.
    ''' </summary>
    Public kosuu As Integer
    Public page As Integer = 1
    Public fName() As String
    Public opName() As String
    Public timeStr() As String
    Public title As String
    Public mcxFile As String
    Public dt As String

    Public font2 As New System.Drawing.Font("ＭＳ Ｐゴシック", 9)
    Public font3 As New System.Drawing.Font("ＭＳ Ｐゴシック", 10)
    Public font4 As New System.Drawing.Font("ＭＳ Ｐゴシック", 12)
    Public font5 As New System.Drawing.Font("ＭＳ Ｐゴシック", 16)

    ''' <summary>
    ''' Index of the next image to draw, shared between PrintPage calls so each page resumes where
    ''' the last stopped; every button resets it to 0.
    ''' </summary>
    Public cnt As Integer = 0

    ''' <summary>
    ''' Held for the program's lifetime; set to Nothing in a refused second copy, which FormClosing
    ''' and Button3 test.
    ''' </summary>
    Private objMutex As System.Threading.Mutex

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Top = 10
        Me.Left = 10

        objMutex = New System.Threading.Mutex(False, "fromPrint")
        ' WaitOne with a zero timeout returns at once; False means another process already owns
        ' the named mutex.
        If objMutex.WaitOne(0, False) = False Then
            MessageBox.Show(" このプログラムはすでに起動しています。", "停止")
            ' This copy holds no mutex; FormClosing lets it close without asking.
            objMutex = Nothing
            Me.Close()
            Exit Sub
        End If

        'ファイル情報読み込み
        Dim exePathFile As String = System.Windows.Forms.Application.StartupPath & "\forPrn.txt"
        ' Expected layout is one "key = value" line for each of title, file name and count, then
        ' path, name and time lines per image. Only the text between the first and second "=" of
        ' each line is kept, trimmed.
        Dim inp As System.IO.StreamReader = New System.IO.StreamReader( _
                                               exePathFile, System.Text.Encoding.Default)
        Try
            Dim str As String = inp.ReadLine()
            Dim spData() As String = str.Split("="c)
            title = spData(1).Trim

            str = inp.ReadLine()
            spData = str.Split("="c)
            mcxFile = spData(1).Trim

            str = inp.ReadLine()
            spData = str.Split("="c)
            spData(1) = spData(1).Trim
            kosuu = Convert.ToInt32(spData(1))

            ReDim fName(kosuu)
            ReDim opName(kosuu)
            ReDim timeStr(kosuu)

            For ix As Integer = 0 To kosuu - 1
                str = inp.ReadLine()
                spData = str.Split("="c)
                spData(1) = spData(1).Trim
                fName(ix) = spData(1)

                str = inp.ReadLine()
                spData = str.Split("="c)
                spData(1) = spData(1).Trim
                opName(ix) = spData(1)

                str = inp.ReadLine()
                spData = str.Split("="c)
                spData(1) = spData(1).Trim
                timeStr(ix) = spData(1)
            Next
        Finally
            inp.Close()
            inp.Dispose()
        End Try

        ' Shows image 0 on the form, so at least one image must be listed.
        PictureBox1.Image = Image.FromFile(fName(0))
        dt = DateTime.Now.ToString("yyyy年MM月dd日 HH時mm分ss秒")
    End Sub

    ''' <summary>
    ''' Prints without a dialog; cnt and page must be reset first because PrintPage resumes from
    ''' them.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        cnt = 0
        page = 1
        PrintDocument1.Print()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        cnt = 0
        page = 1
        ' The preview renders through the same PrintPage handler, so it uses the same reset state.
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.Width = 800
        PrintPreviewDialog1.Height = 960
        PrintPreviewDialog1.Top = 10
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim yy As Integer
        Dim pictureImage As Bitmap
        Dim imgWidth As Integer
        Dim imgHeight As Integer
        Dim mojiColor As Color
        Dim dColor As Color
        Dim pixColor As Color

        Dim img As Image = ImageList1.Images(0)

        Dim flg_monochrome As Integer = 0

        Dim zu As Integer = 3
        If CheckBox1.Checked = True Then
            flg_monochrome = 1
        End If
        If RadioButton1.Checked = True Then
            zu = 3
        End If
        If RadioButton2.Checked = True Then
            zu = 2
        End If

        Dim imageWidth As Integer      '画像幅
        Dim imageHeight As Integer     '画像高さ
        Dim line_pitch As Integer
        ' With x starting at 50 and stepping width+5, a 240 cell gives x = 50, 295, 540, then 785
        ' > 600 wraps, so 3 per row and 4 rows make 12. A 360 cell gives 50, 415, then 780 wraps,
        ' so 2 per row and 3 rows make 6.
        If zu = 3 Then
            line_pitch = 12            '1ページ当たり最大数
            imageWidth = 240
            imageHeight = 190
            yy = 0
        Else
            line_pitch = 6             '1ページ当たり最大数
            imageWidth = 360
            imageHeight = 265
            yy = 5
        End If

        e.Graphics.DrawImage(img, 730, 15, 50, 20)
        e.Graphics.DrawString(title, font5, Brushes.Black, 200, 55)
        e.Graphics.DrawString("Mastercam File : " & mcxFile, font4, Brushes.Black, 50, 90)

        e.Graphics.DrawString(dt, font3, Brushes.Black, 590, 90)

        dColor = Color.Black

        Dim x As Integer = 50
        Dim y As Integer = 120

        Dim line_cnt As Integer = 0
        Do
            pictureImage = CType(Image.FromFile(fName(cnt)), Bitmap)
            ' Integer percent of images done; with kosuu 3 and cnt 0, 100/3 = 33.3 is stored as
            ' 33. DoEvents below lets the bar repaint during printing.
            ProgressBar1.Value = ((cnt + 1) * 100) / kosuu
            Application.DoEvents()
            ' The first image is always drawn as loaded. For the others, the colour at pixel (1,1)
            ' is kept and every pixel of any other colour becomes black, so images must be at
            ' least 2 by 2.
            If flg_monochrome = 1 And cnt > 0 Then
                imgWidth = pictureImage.Width
                imgHeight = pictureImage.Height
                mojiColor = pictureImage.GetPixel(1, 1)

                For xx As Integer = 0 To imgWidth - 1
                    For py As Integer = 0 To imgHeight - 1
                        pixColor = pictureImage.GetPixel(xx, py)
                        If pixColor <> mojiColor Then
                            pictureImage.SetPixel(xx, py, dColor)
                        End If

                    Next py
                Next xx
            End If
            e.Graphics.DrawImage(pictureImage, x, y, imageWidth, imageHeight)
            ' Disposing releases the file that Image.FromFile keeps open.
            pictureImage.Dispose()
            e.Graphics.DrawRectangle(Pens.Black, x, y, imageWidth, imageHeight)

            e.Graphics.DrawString(opName(cnt), font2, Brushes.Black, x, y + imageHeight + 8)
            e.Graphics.DrawString(timeStr(cnt), font2, Brushes.Black, x, y + imageHeight + 23)

            x = x + imageWidth + 5
            If x > 600 Then
                x = 50
                ' Each row is the image height plus 45 for the two captions, plus yy in the
                ' 6-per-page layout: 120, 435, 750 for height 265.
                y = y + imageHeight + 45 + yy
            End If
            line_cnt = line_cnt + 1
            ' The page is full: write its number, step cnt past this image and return. If images
            ' remain, HasMorePages makes the printer call this handler again from cnt; if this was
            ' the last image, the run ends with cnt reset.
            If line_cnt = line_pitch Then   'プリンタ画面と印刷を一致させるため
                e.Graphics.DrawString("- page " & page.ToString & " -", font3, Brushes.Black, 400, 1080)
                page = page + 1
                line_cnt = 0
                x = 50
                y = 120
                cnt = cnt + 1
                If cnt = kosuu Then
                    cnt = 0
                    ProgressBar1.Value = 0
                    Application.DoEvents()
                Else
                    e.HasMorePages = True
                End If
                Exit Sub
            End If
            cnt = cnt + 1
        Loop While cnt < kosuu
        ' Reached when the images run out before the page fills; the footer is written and cnt
        ' reset so a later run starts at image 0.
        e.Graphics.DrawString("- page " & page.ToString & " -", font3, Brushes.Black, 400, 1080)
        cnt = 0
    End Sub

    ''' <summary>
    ''' Counts display width: each character whose Asc value is negative counts two, any other
    ''' counts one, so three characters with one negative gives 4; an empty string gives 0.
    ''' </summary>
    Private Function getLeng(ByVal data As String) As Integer
        Dim len As Integer
        Dim len1 As Integer
        Dim asc1 As Integer
        Dim str As String
        Dim ix As Integer

        len1 = 0
        len = data.Length

        If len = 0 Then
            getLeng = 0
            Exit Function
        End If

        For ix = 0 To len - 1
            str = data.Substring(ix, 1)
            asc1 = Asc(str)
            If asc1 >= 0 Then
                len1 = len1 + 1
            Else
                len1 = len1 + 2
            End If
        Next

        getLeng = len1
    End Function

    ''' <summary>
    ''' Pads with spaces up to width leng as measured by getLeng; a string of width 3 with leng 5
    ''' gets two spaces, and one already at or over leng is returned unchanged.
    ''' </summary>
    Private Function setLeng(ByVal data As String, ByVal leng As Integer) As String
        Dim len As Integer
        Dim sLen As Integer

        len = getLeng(data)

        sLen = leng - len

        If sLen <= 0 Then
            Return data
        End If

        setLeng = data & Space(sLen)
    End Function

    ''' <summary>
    ''' cnt and page are reset only when the dialog returns OK, so a cancelled dialog prints
    ''' nothing.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        PrintDialog1.Document = PrintDocument1

        Dim Result As DialogResult
        Result = PrintDialog1.ShowDialog()

        If Result = DialogResult.OK Then
            cnt = 0
            page = 1
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' This asks on every close, including the one from Button3, but not in a refused second copy.
        If objMutex Is Nothing Then Exit Sub
        Dim result = MessageBox.Show("ﾌﾟﾘﾝﾀｰ出力プログラムを終了します。よろしいですか?", "問い合わせ", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)

        If result = Windows.Forms.DialogResult.Cancel Then
            ' "キャンセル"が選択されたとき
            e.Cancel = True
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
        ''オブジェクトの破棄
        ' Only once the close went ahead: after Cancel the program runs on and keeps its mutex.
        If Me.IsDisposed Then objMutex.Close()
    End Sub
End Class
