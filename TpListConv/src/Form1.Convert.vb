' Turns the data already decoded into the form's controls and shared arrays into text parameter
' files, started by the Button4 handler. The handler checks the inputs, makes sure the output
' folder exists, writes the main parameter file, and then writes the Excel file, the Html file, or
' both, depending on which file names were entered. The Excel writer emits a control header and
' then one section per entry of sheetNo. Each section is followed by any list or graphics block
' whose sheet number matches, and after that by sections for lists that no sheet claimed. The
' writers share desFolder, the sheet, list and bitmap index arrays, and listFlag.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Linear search of the first colLeng entries of col; returns the index of the first exact
    ''' match, or -1 when nothing matches or colLeng is 0.
    ''' </summary>
    Private Function getColNo(ByVal data As String) As Integer
        For i = 0 To colLeng - 1
            If data = col(i) Then
                Return i
            End If
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Treats name1 and name2 as parallel arrays: returns the name2 entry at the index of the first
    ''' name1 match among the first nameLeng entries, or an empty string when there is no match.
    ''' </summary>
    Private Function getName(ByVal data As String) As String
        For i = 0 To nameLeng - 1
            If data = name1(i) Then
                Return name2(i)
            End If
        Next
        Return String.Empty
    End Function
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        ' A zero readFlag means no parameters have been decoded yet, so there is nothing to
        ' convert and the handler stops before touching the disk.
        If readFlag = 0 Then
            MessageBox.Show("PWSパラメータがまだ解読されていません", "警告")
            Exit Sub
        End If
        If TextBox48.Text = String.Empty Then
            MessageBox.Show("変換場所を示すフォルダの情報が入力されていません", "警告")
            Exit Sub
        End If
        If TextBox49.Text = String.Empty Then
            MessageBox.Show("メインパラメータのファイル名が入力されていません", "警告")
            Exit Sub
        End If
        ' At least one of the two optional file names (Excel or Html) must be present; each one
        ' that is non-empty later triggers its own writer.
        If TextBox50.Text = String.Empty And TextBox51.Text = String.Empty Then
            MessageBox.Show("Excel用,又はHtmlのどちらかのﾊﾟﾗﾒｰﾀ･ﾌｧｲﾙ名の入力が必要です。", "警告")
            Exit Sub
        End If

        ' desFolder is shared state: makeMainPFile and makeExcel build their output paths from it,
        ' so it must be set before either runs.
        desFolder = TextBox48.Text

        If Not Directory.Exists(desFolder) Then
            Dim r As DialogResult = MessageBox.Show("フォルダ " & desFolder & " が存在しません。作成しますか？" _
                                                    , "警告", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)

            If r = DialogResult.Cancel Then
                MessageBox.Show("フォルダの作成はキャンセルされました。", "警告")
                Exit Sub
            Else
                ' Creation is attempted only after the user confirms; any exception from
                ' CreateDirectory ends the conversion without writing files.
                Try
                    Directory.CreateDirectory(desFolder)
                Catch ex As Exception
                    MessageBox.Show("フォルダの作成に失敗しました。別の情報を入力して下さい", "エラー")
                    Exit Sub
                End Try
            End If
        End If

        ' The main file is always written first; the Excel and Html files follow only when their
        ' names are filled in.
        makeMainPFile()

        If TextBox50.Text <> String.Empty Then

            makeExcel()

        End If
        If TextBox51.Text <> String.Empty Then

            makeHtmlPFile()

        End If

        MessageBox.Show("パラメータの変換を終了しました。", "通知")

    End Sub
    ''' <summary>
    ''' Overwrites (append is False) the main file with a [基本情報] key/value block and a fixed 20-line
    ''' [cycle] table, using the system default encoding.
    ''' </summary>
    Private Function makeMainPFile() As Boolean

        ' The path is a plain concatenation, so the folder text is expected without a trailing
        ' backslash.
        mainPFile = desFolder & "\" & TextBox49.Text

        Dim desFile As New System.IO.StreamWriter(mainPFile, False, System.Text.Encoding.Default)

        Dim i, leng As Integer

        Dim wStr, dStr, dStr2 As String

        desFile.WriteLine("")
        desFile.WriteLine("")
        desFile.WriteLine("[基本情報]")

        If noOfQt > 0 Then
            For i = 0 To noOfQt - 1
                wStr = qTable1(i)
                leng = getLeng(wStr)
                ' Pads the key to 13 units as measured by getLeng so the "=" signs line up; for
                ' example a key measuring 4 gets 9 spaces. Keys measuring 13 or more are left
                ' unpadded.
                If 13 - leng > 0 Then
                    wStr = wStr & Space(13 - leng)
                End If
                dStr = wStr & "= " & colData(i)
                desFile.WriteLine(dStr)
            Next
        End If

        desFile.WriteLine("コントローラ = " & Label31.Text)

        desFile.WriteLine("")
        desFile.WriteLine("[cycle]")
        desFile.WriteLine("")

        ' Always writes indexes 0 to 19, so the cycle arrays need at least 20 entries.
        For i = 0 To 19
            wStr = i.ToString & ",    "
            ' The code plus comma is padded to 6 characters before the name; for example code 12
            ' gives "12,   " followed by cycleName2.
            dStr = cycleCode(i).ToString & ","
            dStr = dStr.PadRight(6) & cycleName2(i)
            dStr2 = ""
            ' Zero values are omitted rather than written as 0, so trailing fields simply end
            ' early.
            If cycleRet(i) <> 0.0# Then
                dStr2 = "," & cycleRet(i)
            End If
            If cycleApp(i) <> 0.0# Then
                dStr2 = dStr2 & "," & cycleApp(i)
            End If
            If cycleSht(i) <> 0.0# Then
                ' When only the sht value is non-zero, three leading commas keep it in its own
                ' field position: with code 12 and name X at index 3 the line is "3,    12,
                ' X,,,1.5".
                If dStr2 = String.Empty Then
                    dStr2 = ",,," & cycleSht(i)
                Else
                    dStr2 = dStr2 & "," & cycleSht(i)
                End If
            End If
            wStr = wStr & dStr & dStr2
            desFile.WriteLine(wStr)
        Next
    
        desFile.WriteLine("'-----------------------------------------------------------------")
        desFile.WriteLine("")
        desFile.WriteLine("")

        desFile.Close()
        desFile.Dispose()

        Return True

    End Function

    ''' <summary>
    ''' Maps a sheet number to 0 or 1 through the list slot that owns it. The slot is found by
    ''' matching listSheetNo; slots 0 to 4 read their attribute from a fixed label. "工具" gives 1,
    ''' and every other case gives 0, including no matching slot, an empty label or other text.
    ''' </summary>
    Private Function getAttri(ByVal shNo As Integer)
        Dim attri As String = String.Empty
        For i = 0 To noOfList - 1
            If shNo = listSheetNo(i) Then
                If i = 0 Then
                    attri = Label68.Text
                    Exit For
                ElseIf i = 1 Then
                    attri = Label69.Text
                    Exit For
                ElseIf i = 2 Then
                    attri = Label70.Text
                    Exit For
                ElseIf i = 3 Then
                    attri = Label99.Text
                    Exit For
                ElseIf i = 4 Then
                    attri = Label100.Text
                    Exit For
                End If
            End If
        Next
        If attri <> String.Empty Then
            If attri = "操作" Then
                Return 0
            ElseIf attri = "工具" Then
                Return 1
            Else
                Return 0
            End If
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Fills listAttri for each list slot with the tag line written before a stand-alone list
    ''' section. The two known label texts become " &lt;PATH&gt;" and " &lt;TOOL&gt;", any other
    ''' label text is kept unchanged, and slots past 4 get an empty string, which suppresses the
    ''' line.
    ''' </summary>
    Private Sub setListAttri()
        For i = 0 To noOfList - 1
            Dim attri As String
            If i = 0 Then
                attri = Label68.Text
            ElseIf i = 1 Then
                attri = Label69.Text
            ElseIf i = 2 Then
                attri = Label70.Text
            ElseIf i = 3 Then
                attri = Label99.Text
            ElseIf i = 4 Then
                attri = Label100.Text
            Else
                attri = String.Empty
            End If
            If attri = "操作" Then
                attri = " <PATH>"
            ElseIf attri = "工具" Then
                attri = " <TOOL>"
            End If
            listAttri(i) = attri
        Next
    End Sub
    Private Function getListNo(ByVal shNo As Integer) As Integer
        Dim i As Integer

        ' With no lists the search is skipped and -1 signals that the sheet has no list block.
        If noOfList = 0 Then
            Return -1
        End If

        For i = 0 To noOfList
            If shNo = listSheetNo(i) Then
                Return i
            End If
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Returns the bitmap slot whose bmpSheetNo equals shNo, or -1 when there is none; the slot
    ''' chooses which TextBox supplies the picture position.
    ''' </summary>
    Private Function getBmpNo(ByVal shNo As Integer) As Integer
        Dim i As Integer

        If noOfBmp = 0 Then
            Return -1
        End If

        For i = 0 To noOfBmp - 1
            If shNo = bmpSheetNo(i) Then
                Return i
            End If
        Next
        Return -1
    End Function
    Private Sub makeExcel()

        ' The path is set before the template check, so an early exit leaves excelPFile pointing
        ' at a file that was not written.
        excelPFile = desFolder & "\" & TextBox50.Text

        Dim tStr As String = TextBox46.Text
        If tStr = String.Empty Then
            MessageBox.Show("Exceテンプレートファイルの指定がありません。", "警告")
            Exit Sub
        End If

        ' Doubled backslashes are collapsed before makeFile processes the template path.
        tStr = tStr.Replace("\\", "\")
        Dim tStr2 As String = makeFile(tStr)

        tStr = tStr2

        ' tStr is now the file name alone. The split is at its first dot, for example a.b.xls
        ' gives aOut.b.xls; a name without a dot gets Out at its end.
        Dim leng As Integer = tStr.IndexOf(".")
        If leng = -1 Then leng = tStr.Length
        Dim str2 As String = tStr.Substring(leng)
        Dim str3 As String = tStr.Substring(0, leng) & "Out" & str2

        Dim desFile As System.IO.StreamWriter
        desFile = New System.IO.StreamWriter(excelPFile, False, System.Text.Encoding.Default)

        desFile.WriteLine("")
        desFile.WriteLine("")
        desFile.WriteLine("[制御情報]")
        desFile.WriteLine("雛形ファイル       = " & tStr2)
        desFile.WriteLine("出力ファイル       = " & str3)
        desFile.WriteLine("コメント           = ")
        desFile.WriteLine("")

        Dim i, l, bNo, shNo As Integer

        ' The previous attriNo values are kept in attriNoHtm before attriNo is recomputed from the
        ' list labels through getAttri, which the sheet writers then read.
        For i = 0 To noOfSheet - 1
            attriNoHtm(i) = attriNo(i)
            shNo = sheetNo(i)
            attriNo(i) = getAttri(shNo)
        Next

        ' listFlag marks list slots already written under a sheet, so it must be cleared before
        ' the sheet loop sets it.
        For i = 0 To noOfList - 1
            listFlag(i) = 0
        Next

        For i = 0 To noOfSheet - 1

            shNo = sheetNo(i)

            ' The sheet index, not the sheet number, selects the writer; each shtPFile variant
            ' reads its own set of TextBoxes and its own ListView7 column.
            If i = 0 Then
                shtPFile0(i, desFile)
            ElseIf i = 1 Then
                shtPFile1(i, desFile)
            ElseIf i = 2 Then
                shtPFile2(i, desFile)
            ElseIf i = 3 Then
                shtPFile3(i, desFile)
            ElseIf i = 4 Then
                shtPFile4(i, desFile)
            End If

            ' A list slot linked to this sheet's number is written straight after the sheet's
            ' basic block, using that slot's ListView and area TextBox, and is then flagged.
            l = getListNo(shNo)

            If l <> -1 Then

                If l = 0 Then
                    listPFile(shNo, ListView1, TextBox43, desFile)
                ElseIf l = 1 Then
                    listPFile(shNo, ListView2, TextBox44, desFile)
                ElseIf l = 2 Then
                    listPFile(shNo, ListView3, TextBox45, desFile)
                ElseIf l = 3 Then
                    listPFile(shNo, ListView5, TextBox192, desFile)
                ElseIf l = 4 Then
                    listPFile(shNo, ListView6, TextBox193, desFile)
                End If
                listFlag(l) = 1
            End If

            ' A bitmap slot linked to the same sheet number adds a <Graphics> block after any list
            ' block.
            bNo = getBmpNo(shNo)

            If bNo <> -1 Then

                If bNo = 0 Then
                    gPFile(shNo, TextBox7, desFile)
                ElseIf bNo = 1 Then
                    gPFile(shNo, TextBox8, desFile)
                ElseIf bNo = 2 Then
                    gPFile(shNo, TextBox9, desFile)
                ElseIf bNo = 3 Then
                    gPFile(shNo, TextBox194, desFile)
                ElseIf bNo = 4 Then
                    gPFile(shNo, TextBox195, desFile)
                End If

            End If

            desFile.WriteLine("'-----------------------------------------------------------------")
            desFile.WriteLine("")

        Next

        ' listAttri is rebuilt here, so the loop below always sees the current label texts.
        setListAttri()

        For i = 0 To noOfList - 1

            '未使用のリストシートを処理

            If listFlag(i) = 0 Then

                ' An unflagged list gets its own [sheetN] section, with N taken from listSheetNo,
                ' followed by the attribute tag when one exists, a <Basic> marker and the list
                ' rows.
                shNo = listSheetNo(i)

                desFile.WriteLine(makeSheetStr(shNo))
                desFile.WriteLine("")
                Dim attStr As String = listAttri(i)
                If attStr <> String.Empty Then
                    desFile.WriteLine(attStr)
                    desFile.WriteLine("")
                End If
                desFile.WriteLine(" <Basic>")
                desFile.WriteLine("")

                If i = 0 Then
                    listPFile(shNo, ListView1, TextBox43, desFile)
                ElseIf i = 1 Then
                    listPFile(shNo, ListView2, TextBox44, desFile)
                ElseIf i = 2 Then
                    listPFile(shNo, ListView3, TextBox45, desFile)
                ElseIf i = 3 Then
                    listPFile(shNo, ListView5, TextBox192, desFile)
                ElseIf i = 4 Then
                    listPFile(shNo, ListView6, TextBox193, desFile)
                End If
            End If
        Next

        desFile.WriteLine("")
        desFile.WriteLine("")

        desFile.Close()
        desFile.Dispose()

    End Sub
    ''' <summary>
    ''' Writes the section for sheet index no, always 0 here: the header, the attribute tag from
    ''' attriNo, then the &lt;Basic&gt; rows. A row is skipped when its value is "---".
    ''' </summary>
    Private Sub shtPFile0(ByVal no As Integer, ByVal desFile As System.IO.StreamWriter)

        Dim i, shNo, shAtr As Integer

        Dim wStr As String

        shNo = sheetNo(no)
        shAtr = attriNo(no)

        desFile.WriteLine(makeSheetStr(shNo))
        desFile.WriteLine("")
        wStr = getAtrStr(shAtr)
        If wStr <> String.Empty Then
            desFile.WriteLine(wStr)
            desFile.WriteLine("")
        End If
        desFile.WriteLine(" <Basic>")
        setSheet2(TextBox25.Text, "日付,", desFile)
        setSheet2(TextBox52.Text, "日付と時間,", desFile)
        setSheet2(TextBox67.Text, "PC名,", desFile)
        setSheet2(TextBox99.Text, "総早送り距離,", desFile)
        setSheet2(TextBox31.Text, "全工程加工時間,", desFile)
        setSheet2(TextBox58.Text, "全切削距離,", desFile)
        setSheet2(TextBox34.Text, "工程数,", desFile)
        setSheet2(TextBox37.Text, "マシンファイル名,", desFile)
        setSheet2(TextBox61.Text, "マシンパス名,", desFile)
        setSheet2(TextBox40.Text, "使用工具数,", desFile)
        setSheet2(TextBox64.Text, "ログインユーザー名,", desFile)
        setSheet2(TextBox28.Text, "MCXファイル名,", desFile)
        setSheet2(TextBox55.Text, "MCXパス名,", desFile)
        setSheet2(TextBox70.Text, "ポストファイル名,", desFile)
        setSheet2(TextBox73.Text, "ポストパス名,", desFile)
        setSheet2(TextBox79.Text, "最小座標値X", desFile)
        setSheet2(TextBox82.Text, "最小座標値Y", desFile)
        setSheet2(TextBox85.Text, "最小座標値Z", desFile)
        setSheet2(TextBox88.Text, "最大座標値X", desFile)
        setSheet2(TextBox91.Text, "最大座標値Y", desFile)
        setSheet2(TextBox94.Text, "最大座標値Z", desFile)
        setSheet2(TextBox76.Text, "ワーク材質名,", desFile)

        ' Adds one row per qTable1 key, reading the value from column 3 of the matching ListView7
        ' row; ListView7 therefore needs at least noOfQt items.
        For i = 0 To noOfQt - 1
            Dim qStr As String = qTable1(i)
            Dim pStr As String = ListView7.Items(i).SubItems(3).Text
            setSheet2(pStr, qStr & ",", desFile)
        Next

    End Sub
    ''' <summary>
    ''' Same layout as shtPFile0, but reads the second set of TextBoxes and the values in ListView7
    ''' column 4.
    ''' </summary>
    Private Sub shtPFile1(ByVal no As Integer, ByVal desFile As System.IO.StreamWriter)

        Dim i, shNo, shAtr As Integer

        Dim wStr As String

        shNo = sheetNo(no)
        shAtr = attriNo(no)

        desFile.WriteLine(makeSheetStr(shNo))
        desFile.WriteLine("")
        wStr = getAtrStr(shAtr)
        If wStr <> String.Empty Then
            desFile.WriteLine(wStr)
            desFile.WriteLine("")
        End If
        desFile.WriteLine(" <Basic>")
        setSheet2(TextBox26.Text, "日付,", desFile)
        setSheet2(TextBox53.Text, "日付と時間,", desFile)
        setSheet2(TextBox68.Text, "PC名,", desFile)
        setSheet2(TextBox100.Text, "総早送り距離,", desFile)
        setSheet2(TextBox32.Text, "全工程加工時間,", desFile)
        setSheet2(TextBox59.Text, "全切削距離,", desFile)
        setSheet2(TextBox35.Text, "工程数,", desFile)
        setSheet2(TextBox38.Text, "マシンファイル名,", desFile)
        setSheet2(TextBox62.Text, "マシンパス名,", desFile)
        setSheet2(TextBox41.Text, "使用工具数,", desFile)
        setSheet2(TextBox65.Text, "ログインユーザー名,", desFile)
        setSheet2(TextBox29.Text, "MCXファイル名,", desFile)
        setSheet2(TextBox56.Text, "MCXパス名,", desFile)
        setSheet2(TextBox71.Text, "ポストファイル名,", desFile)
        setSheet2(TextBox74.Text, "ポストパス名,", desFile)
        setSheet2(TextBox80.Text, "最小座標値X", desFile)
        setSheet2(TextBox83.Text, "最小座標値Y", desFile)
        setSheet2(TextBox86.Text, "最小座標値Z", desFile)
        setSheet2(TextBox89.Text, "最大座標値X", desFile)
        setSheet2(TextBox92.Text, "最大座標値Y", desFile)
        setSheet2(TextBox95.Text, "最大座標値Z", desFile)
        setSheet2(TextBox77.Text, "ワーク材質名,", desFile)

        For i = 0 To noOfQt - 1
            Dim qStr As String = qTable1(i)
            Dim pStr As String = ListView7.Items(i).SubItems(4).Text
            setSheet2(pStr, qStr & ",", desFile)
        Next

    End Sub
    ''' <summary>
    ''' Same layout as shtPFile0, but reads the third set of TextBoxes and the values in ListView7
    ''' column 5.
    ''' </summary>
    Private Sub shtPFile2(ByVal no As Integer, ByVal desFile As System.IO.StreamWriter)

        Dim i, shNo, shAtr As Integer

        Dim wStr As String

        shNo = sheetNo(no)
        shAtr = attriNo(no)

        desFile.WriteLine(makeSheetStr(shNo))
        desFile.WriteLine("")
        wStr = getAtrStr(shAtr)
        If wStr <> String.Empty Then
            desFile.WriteLine(wStr)
            desFile.WriteLine("")
        End If
        desFile.WriteLine(" <Basic>")
        setSheet2(TextBox27.Text, "日付,", desFile)
        setSheet2(TextBox54.Text, "日付と時間,", desFile)
        setSheet2(TextBox69.Text, "PC名,", desFile)
        setSheet2(TextBox101.Text, "総早送り距離,", desFile)
        setSheet2(TextBox33.Text, "全工程加工時間,", desFile)
        setSheet2(TextBox60.Text, "全切削距離,", desFile)
        setSheet2(TextBox36.Text, "工程数,", desFile)
        setSheet2(TextBox39.Text, "マシンファイル名,", desFile)
        setSheet2(TextBox63.Text, "マシンパス名,", desFile)
        setSheet2(TextBox42.Text, "使用工具数,", desFile)
        setSheet2(TextBox66.Text, "ログインユーザー名,", desFile)
        setSheet2(TextBox30.Text, "MCXファイル名,", desFile)
        setSheet2(TextBox57.Text, "MCXパス名,", desFile)
        setSheet2(TextBox72.Text, "ポストファイル名,", desFile)
        setSheet2(TextBox75.Text, "ポストパス名,", desFile)
        setSheet2(TextBox81.Text, "最小座標値X", desFile)
        setSheet2(TextBox84.Text, "最小座標値Y", desFile)
        setSheet2(TextBox87.Text, "最小座標値Z", desFile)
        setSheet2(TextBox90.Text, "最大座標値X", desFile)
        setSheet2(TextBox93.Text, "最大座標値Y", desFile)
        setSheet2(TextBox96.Text, "最大座標値Z", desFile)
        setSheet2(TextBox78.Text, "ワーク材質名,", desFile)

        For i = 0 To noOfQt - 1
            Dim qStr As String = qTable1(i)
            Dim pStr As String = ListView7.Items(i).SubItems(5).Text
            setSheet2(pStr, qStr & ",", desFile)
        Next

    End Sub
    ''' <summary>
    ''' Same layout as shtPFile0, but reads the fourth set of TextBoxes and the values in ListView7
    ''' column 6.
    ''' </summary>
    Private Sub shtPFile3(ByVal no As Integer, ByVal desFile As System.IO.StreamWriter)

        Dim i, shNo, shAtr As Integer

        Dim wStr As String

        shNo = sheetNo(no)
        shAtr = attriNo(no)

        desFile.WriteLine(makeSheetStr(shNo))
        desFile.WriteLine("")
        wStr = getAtrStr(shAtr)
        If wStr <> String.Empty Then
            desFile.WriteLine(wStr)
            desFile.WriteLine("")
        End If
        desFile.WriteLine(" <Basic>")
        setSheet2(TextBox102.Text, "日付,", desFile)
        setSheet2(TextBox103.Text, "日付と時間,", desFile)
        setSheet2(TextBox104.Text, "PC名,", desFile)
        setSheet2(TextBox105.Text, "総早送り距離,", desFile)
        setSheet2(TextBox106.Text, "全工程加工時間,", desFile)
        setSheet2(TextBox107.Text, "全切削距離,", desFile)
        setSheet2(TextBox108.Text, "工程数,", desFile)
        setSheet2(TextBox109.Text, "マシンファイル名,", desFile)
        setSheet2(TextBox110.Text, "マシンパス名,", desFile)
        setSheet2(TextBox111.Text, "使用工具数,", desFile)
        setSheet2(TextBox158.Text, "ログインユーザー名,", desFile)
        setSheet2(TextBox170.Text, "MCXファイル名,", desFile)
        setSheet2(TextBox172.Text, "MCXパス名,", desFile)
        setSheet2(TextBox174.Text, "ポストファイル名,", desFile)
        setSheet2(TextBox176.Text, "ポストパス名,", desFile)
        setSheet2(TextBox178.Text, "最小座標値X", desFile)
        setSheet2(TextBox180.Text, "最小座標値Y", desFile)
        setSheet2(TextBox182.Text, "最小座標値Z", desFile)
        setSheet2(TextBox184.Text, "最大座標値X", desFile)
        setSheet2(TextBox186.Text, "最大座標値Y", desFile)
        setSheet2(TextBox188.Text, "最大座標値Z", desFile)
        setSheet2(TextBox190.Text, "ワーク材質名,", desFile)

        For i = 0 To noOfQt - 1
            Dim qStr As String = qTable1(i)
            Dim pStr As String = ListView7.Items(i).SubItems(6).Text
            setSheet2(pStr, qStr & ",", desFile)
        Next

    End Sub
    ''' <summary>
    ''' Same layout as shtPFile0, but reads the fifth set of TextBoxes and the values in ListView7
    ''' column 7.
    ''' </summary>
    Private Sub shtPFile4(ByVal no As Integer, ByVal desFile As System.IO.StreamWriter)

        Dim i, shNo, shAtr As Integer

        Dim wStr As String

        shNo = sheetNo(no)
        shAtr = attriNo(no)

        desFile.WriteLine(makeSheetStr(shNo))
        desFile.WriteLine("")
        wStr = getAtrStr(shAtr)
        If wStr <> String.Empty Then
            desFile.WriteLine(wStr)
            desFile.WriteLine("")
        End If
        desFile.WriteLine(" <Basic>")
        setSheet2(TextBox159.Text, "日付,", desFile)
        setSheet2(TextBox160.Text, "日付と時間,", desFile)
        setSheet2(TextBox161.Text, "PC名,", desFile)
        setSheet2(TextBox162.Text, "総早送り距離,", desFile)
        setSheet2(TextBox163.Text, "全工程加工時間,", desFile)
        setSheet2(TextBox164.Text, "全切削距離,", desFile)
        setSheet2(TextBox165.Text, "工程数,", desFile)
        setSheet2(TextBox166.Text, "マシンファイル名,", desFile)
        setSheet2(TextBox167.Text, "マシンパス名,", desFile)
        setSheet2(TextBox168.Text, "使用工具数,", desFile)
        setSheet2(TextBox169.Text, "ログインユーザー名,", desFile)
        setSheet2(TextBox171.Text, "MCXファイル名,", desFile)
        setSheet2(TextBox173.Text, "MCXパス名,", desFile)
        setSheet2(TextBox175.Text, "ポストファイル名,", desFile)
        setSheet2(TextBox177.Text, "ポストパス名,", desFile)
        setSheet2(TextBox179.Text, "最小座標値X", desFile)
        setSheet2(TextBox181.Text, "最小座標値Y", desFile)
        setSheet2(TextBox183.Text, "最小座標値Z", desFile)
        setSheet2(TextBox185.Text, "最大座標値X", desFile)
        setSheet2(TextBox187.Text, "最大座標値Y", desFile)
        setSheet2(TextBox189.Text, "最大座標値Z", desFile)
        setSheet2(TextBox191.Text, "ワーク材質名,", desFile)

        For i = 0 To noOfQt - 1
            Dim qStr As String = qTable1(i)
            Dim pStr As String = ListView7.Items(i).SubItems(7).Text
            setSheet2(pStr, qStr & ",", desFile)
        Next

    End Sub
    ''' <summary>
    ''' Writes a &lt;List&gt; block: an Area line unless the area TextBox holds "---", then one row
    ''' per ListView item. Each row is sub-item 1 plus a comma, padded to 22 units by getLeng,
    ''' followed by sub-item 2.
    ''' </summary>
    Private Sub listPFile(ByVal no As Integer, ByVal listV As ListView, ByVal textB As TextBox, ByVal desFile As System.IO.StreamWriter)

        desFile.WriteLine("")

        Dim i, leng, en As Integer

        If textB.Text <> "---" Then
            Dim wStr As String = " <List> " & "Area = " & textB.Text
            desFile.WriteLine(wStr)
        End If

        ' An empty ListView still produces the blank line and, when an area is set, the Area line.
        en = listV.Items.Count

        If en > 0 Then
            For i = 0 To en - 1
                Dim qStr As String = listV.Items(i).SubItems(1).Text
                Dim vStr As String = listV.Items(i).SubItems(2).Text

                qStr = qStr & ","

                leng = getLeng(qStr)

                desFile.WriteLine(qStr & Space(22 - leng) & vStr)

            Next
        End If

    End Sub
    ''' <summary>
    ''' Writes a &lt;Graphics&gt; block whose picture-position row uses a 14-unit key column. Colons
    ''' in the TextBox value become commas, so "a:b" is written as "a,b"; a "---" value leaves only
    ''' the block marker.
    ''' </summary>
    Private Sub gPFile(ByVal no As Integer, ByVal textB As TextBox, ByVal desFile As System.IO.StreamWriter)

        desFile.WriteLine("")
        desFile.WriteLine(" <Graphics>")

        If textB.Text <> "---" Then

            Dim lStr As String = "画像位置,"

            Dim leng As Integer = getLeng(lStr)

            Dim vStr As String = textB.Text

            desFile.WriteLine(lStr & Space(14 - leng) & vStr.Replace(":", ","))

        End If

    End Sub
    ''' <summary>
    ''' Section headers take the form "[sheetN]"; for example sheet number 3 gives "[sheet3]".
    ''' </summary>
    Private Function makeSheetStr(ByVal shNo As Integer) As String

        Dim shtStr As String = "[sheet" & shNo.ToString & "]"

        Return shtStr

    End Function
    ''' <summary>
    ''' 0 gives " &lt;PATH&gt;", 1 gives " &lt;TOOL&gt;", and any other value gives an empty string,
    ''' which the sheet writers treat as "write no tag line".
    ''' </summary>
    Private Function getAtrStr(ByVal atrNo As Integer) As String

        If atrNo = 0 Then
            Return " <PATH>"
        ElseIf atrNo = 1 Then
            Return " <TOOL>"
        Else
            Return String.Empty
        End If
    End Function
    ''' <summary>
    ''' Writes strData padded to 22 units followed by tb2, but only when tb1 is non-empty and tb2 is
    ''' not "---".
    ''' </summary>
    Private Sub setSheet(ByVal tb1 As String, ByVal tb2 As String, ByVal strData As String, ByVal desFile As System.IO.StreamWriter)
        If tb1 <> String.Empty And tb2 <> "---" Then
            Dim wStr As String = strData
            Dim leng As Integer = getLeng(wStr)
            wStr = wStr & Space(22 - leng) & tb2
            desFile.WriteLine(wStr)
        End If
    End Sub
    ''' <summary>
    ''' "---" marks a value that is not set, so its row is left out; any other value, including an
    ''' empty one, is written after the key padded to 22 units.
    ''' </summary>
    Private Sub setSheet2(ByVal tb As String, ByVal strData As String, ByVal desFile As System.IO.StreamWriter)
        If tb <> "---" Then
            Dim wStr As String = strData
            Dim leng As Integer = getLeng(wStr)
            wStr = wStr & Space(22 - leng) & tb
            desFile.WriteLine(wStr)
        End If
    End Sub
End Class
