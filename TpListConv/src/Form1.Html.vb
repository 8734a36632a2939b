' Writes the text parameter file that drives generation of an HTML work-instruction sheet, using
' values read from the form's text boxes and list views. makeHtmlPFile writes a control section
' and a layout section first. It then writes one label line for each global attribute whose five
' check boxes are not all "---", then the basic-information rows from ListView7, and then up to
' five [sheetN] sections. Those sections come from ListView1, 2, 3, 5 and 6, in that order, and
' noOfSheet decides how many are written. Column alignment relies on getLeng, which counts
' double-byte characters as two columns. desFolder must be set before makeHtmlPFile runs, because
' the output path is built from it.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "HTML形式加工指示書作成"

    ''' <summary>
    ''' Folder that receives the parameter file; makeHtmlPFile joins it to the file name with a
    ''' backslash, so it should not end in one.
    ''' </summary>
    Public desFolder As String
    ''' <summary>
    ''' Full path of the last parameter file written; makeHtmlPFile sets it on every run.
    ''' </summary>
    Public htmlPFile As String
    Public mainPFile As String
    Public excelPFile As String

    ''' <summary>
    ''' Builds and writes the whole parameter file in one pass; the order of the writes below is the
    ''' order of the sections in the file.
    ''' </summary>
    Private Function makeHtmlPFile() As Integer
        Dim intRtn As Integer

        ' For example, desFolder "C:\out" and TextBox51 "tp.txt" give "C:\out\tp.txt".
        htmlPFile = desFolder & "\" & TextBox51.Text
        Dim htmlPF As System.IO.StreamWriter

        'HTML用制御ファイル
        Dim outFile As String = "pelrobexTpList1.html"
        Dim titleTp As String = "html形式加工指示書"
        ' Appended unchanged after every padded global label, so each global line carries the same
        ' colour and alignment settings.
        Dim bkColer2 As String = "#FFFF99, 左,    #FFFFFF, 中央"

        ' Passing False overwrites any existing file. Encoding.Default is the system ANSI code
        ' page, which matches the byte-width counting that getLeng uses for padding.
        htmlPF = New System.IO.StreamWriter(htmlPFile, False, System.Text.Encoding.Default)
        htmlPF.WriteLine("")
        htmlPF.WriteLine("")
        htmlPF.WriteLine("[制御情報]")
        htmlPF.WriteLine("出力ファイル       = " & outFile)
        htmlPF.WriteLine("加工指示書タイトル = " & titleTp)
        htmlPF.WriteLine("出力後IEを起動     = yes")
        htmlPF.WriteLine("IEのタイトル       = " & titleTp)
        htmlPF.WriteLine("コメント           = HTML用のパラメータファイル")
        htmlPF.WriteLine("")
        htmlPF.WriteLine("[全体情報]")
        htmlPF.WriteLine("width,200,350")
        htmlPF.WriteLine("")

        Dim tb11, tb12, tb13, tb14, tb15 As String
        Dim atr1 As String

        'Global部の出力
        atr1 = "日付,"
        ' Each call handles one attribute, passing its five check text boxes, its label and the
        ' writer. The line is written only if at least one box is not "---", and the order of
        ' these calls fixes the order of the lines.
        setGloval(TextBox25.Text, TextBox26.Text, TextBox27.Text, TextBox102.Text, _
                  TextBox159.Text, atr1, bkColer2, htmlPF)

        atr1 = "日付と時間,"
        setGloval(TextBox52.Text, TextBox53.Text, TextBox54.Text, TextBox103.Text, _
                  TextBox160.Text, atr1, bkColer2, htmlPF)

        atr1 = "MCXファイル名,"
        setGloval(TextBox28.Text, TextBox29.Text, TextBox30.Text, TextBox170.Text, _
                  TextBox171.Text, atr1, bkColer2, htmlPF)

        atr1 = "MCXパス名,"
        setGloval(TextBox55.Text, TextBox56.Text, TextBox57.Text, TextBox172.Text, _
                  TextBox173.Text, atr1, bkColer2, htmlPF)

        atr1 = "マシンファイル名,"
        setGloval(TextBox37.Text, TextBox38.Text, TextBox39.Text, TextBox109.Text, _
                  TextBox166.Text, atr1, bkColer2, htmlPF)

        atr1 = "マシンパス名,"
        setGloval(TextBox61.Text, TextBox62.Text, TextBox63.Text, TextBox110.Text, _
                  TextBox167.Text, atr1, bkColer2, htmlPF)

        atr1 = "ポストファイル名,"
        setGloval(TextBox70.Text, TextBox71.Text, TextBox72.Text, TextBox174.Text, _
                  TextBox175.Text, atr1, bkColer2, htmlPF)

        atr1 = "ポストパス名,"
        setGloval(TextBox73.Text, TextBox74.Text, TextBox75.Text, TextBox176.Text, _
                  TextBox177.Text, atr1, bkColer2, htmlPF)

        atr1 = "ワーク材質名,"
        setGloval(TextBox76.Text, TextBox77.Text, TextBox78.Text, TextBox190.Text, _
                  TextBox191.Text, atr1, bkColer2, htmlPF)

        atr1 = "工程数,"
        setGloval(TextBox34.Text, TextBox35.Text, TextBox36.Text, TextBox108.Text, _
                  TextBox165.Text, atr1, bkColer2, htmlPF)

        atr1 = "使用工具数,"
        setGloval(TextBox40.Text, TextBox41.Text, TextBox42.Text, TextBox111.Text, _
                  TextBox168.Text, atr1, bkColer2, htmlPF)

        atr1 = "全工程加工時間,"
        setGloval(TextBox31.Text, TextBox32.Text, TextBox33.Text, TextBox106.Text, _
                  TextBox163.Text, atr1, bkColer2, htmlPF)

        atr1 = "全切削距離,"
        setGloval(TextBox58.Text, TextBox59.Text, TextBox60.Text, TextBox107.Text, _
                  TextBox164.Text, atr1, bkColer2, htmlPF)

        atr1 = "最小座標値X,"
        setGloval(TextBox79.Text, TextBox80.Text, TextBox81.Text, TextBox178.Text, _
                  TextBox179.Text, atr1, bkColer2, htmlPF)

        atr1 = "最小座標値Y,"
        setGloval(TextBox82.Text, TextBox83.Text, TextBox84.Text, TextBox180.Text, _
                  TextBox181.Text, atr1, bkColer2, htmlPF)

        atr1 = "最小座標値Z,"
        setGloval(TextBox85.Text, TextBox86.Text, TextBox87.Text, TextBox182.Text, _
                  TextBox183.Text, atr1, bkColer2, htmlPF)

        atr1 = "最大座標値X,"
        setGloval(TextBox88.Text, TextBox89.Text, TextBox90.Text, TextBox184.Text, _
                  TextBox185.Text, atr1, bkColer2, htmlPF)

        atr1 = "最大座標値Y,"
        setGloval(TextBox91.Text, TextBox92.Text, TextBox93.Text, TextBox186.Text, _
                  TextBox187.Text, atr1, bkColer2, htmlPF)

        atr1 = "最大座標値Z,"
        setGloval(TextBox94.Text, TextBox95.Text, TextBox96.Text, TextBox188.Text, _
                  TextBox189.Text, atr1, bkColer2, htmlPF)

        atr1 = "ログインユーザ名,"
        setGloval(TextBox64.Text, TextBox65.Text, TextBox66.Text, TextBox158.Text, _
                  TextBox169.Text, atr1, bkColer2, htmlPF)

        atr1 = "PC名,"
        setGloval(TextBox67.Text, TextBox68.Text, TextBox69.Text, TextBox104.Text, _
                  TextBox161.Text, atr1, bkColer2, htmlPF)

        '基本情報
        Dim idx2 As Integer = 0
        ' Writes one basic-information line per row, using subitems 3 to 7 as the five checks and
        ' qTable1 for the label. ListView7 and qTable1 must each hold at least noOfQt entries, or
        ' the indexing throws.
        For idx2 = 0 To noOfQt - 1
            tb11 = ListView7.Items(idx2).SubItems(3).Text
            tb12 = ListView7.Items(idx2).SubItems(4).Text
            tb13 = ListView7.Items(idx2).SubItems(5).Text
            tb14 = ListView7.Items(idx2).SubItems(6).Text
            tb15 = ListView7.Items(idx2).SubItems(7).Text
            atr1 = qTable1(idx2) & ","
            setGloval(tb11, tb12, tb13, tb14, tb15, atr1, bkColer2, htmlPF)
        Next

        htmlPF.WriteLine("'-----------------------------------------------------------------")
        htmlPF.WriteLine("")

        'sheet部の出力
        Dim bkColer1 As String = "70,#FFFF99, #FFFFFF, 左"  'tableのbgcolerで幅と色指定用
        ' Sheets whose kind is 0 are numbered from 1, and all other kinds from 4. For example,
        ' attriNoHtm = {0, 2, 0} gives sheet1, sheet4, sheet2 in write order.
        Dim idx As Integer = 1
        Dim otherIdx As Integer
        otherIdx = 4
        Dim shNo, sheetKind As Integer
        Dim tb1, tb2, tbb, atrStr As String

        'ボーリング用
        If noOfSheet >= 1 Then
            sheetKind = attriNoHtm(0)
            htmlPF.WriteLine("")

            If sheetKind = 0 Then
                shNo = idx
                idx += 1
            Else
                shNo = otherIdx
                otherIdx += 1
            End If
            htmlPF.WriteLine("[sheet" & shNo.ToString & "]")
            htmlPF.WriteLine("")
            ' The attribute line from getAtrStr, with its blank line, is written only when it is
            ' non-empty.
            atrStr = getAtrStr(sheetKind)
            If atrStr <> String.Empty Then
                htmlPF.WriteLine(atrStr)
                htmlPF.WriteLine("")
            End If

            Dim no, pd As Integer

            no = ListView1.Items.Count
            If no > 0 Then
                Dim k As Integer
                For k = 0 To no - 1
                    ' The trimmed text of subitem 1 becomes the first column, and its half-width
                    ' (Narrow) conversion becomes the second.
                    tb1 = ListView1.Items(k).SubItems(1).Text.Trim
                    tb2 = StrConv(tb1, VbStrConv.Narrow, 0)
                    tb1 = tb1 & ","
                    pd = getLeng(tb1)
                    ' Pads to 23 display columns including the comma. For example, three
                    ' full-width katakana plus "," measure 7, so 16 spaces are added. Space throws
                    ' ArgumentException if the text is wider than 23 columns.
                    tb1 = tb1 & Space(23 - pd)

                    tb2 = tb2 & ","
                    pd = getLeng(tb2)
                    ' The half-width copy is padded to 21 columns. For example, three katakana
                    ' that narrow to four single-byte characters, plus ",", measure 5, so 16
                    ' spaces are added.
                    tb2 = tb2 & Space(21 - pd)

                    ' Each row is the padded original, the padded half-width text, then the fixed
                    ' width and colour settings in bkColer1.
                    tbb = tb1 & tb2 & bkColer1
                    htmlPF.WriteLine(tbb)
                Next k
            End If
            ' The dashed line closes the sheet section and is written even when the list view is
            ' empty.
            htmlPF.WriteLine("'-----------------------------------------------------------------")
        End If

        'ミル用
        If noOfSheet >= 2 Then
            sheetKind = attriNoHtm(1)
            htmlPF.WriteLine("")

            If sheetKind = 0 Then
                shNo = idx
                idx += 1
            Else
                shNo = otherIdx
                otherIdx += 1
            End If
            htmlPF.WriteLine("[sheet" & shNo.ToString & "]")
            htmlPF.WriteLine("")
            atrStr = getAtrStr(sheetKind)
            If atrStr <> String.Empty Then
                htmlPF.WriteLine(atrStr)
                htmlPF.WriteLine("")
            End If

            Dim no, pd As Integer

            no = ListView2.Items.Count
            If no > 0 Then
                Dim k As Integer
                For k = 0 To no - 1
                    ' Same row layout as the first sheet block, read from ListView2.
                    tb1 = ListView2.Items(k).SubItems(1).Text.Trim
                    tb2 = StrConv(tb1, VbStrConv.Narrow, 0)
                    tb1 = tb1 & ","
                    pd = getLeng(tb1)
                    tb1 = tb1 & Space(23 - pd)

                    tb2 = tb2 & ","
                    pd = getLeng(tb2)
                    tb2 = tb2 & Space(21 - pd)

                    tbb = tb1 & tb2 & bkColer1
                    htmlPF.WriteLine(tbb)
                Next k
            End If

            htmlPF.WriteLine("'-----------------------------------------------------------------")
        End If

        '旋盤用
        If noOfSheet >= 3 Then
            sheetKind = attriNoHtm(2)

            htmlPF.WriteLine("")

            If sheetKind = 0 Then
                shNo = idx
                idx += 1
            Else
                shNo = otherIdx
                otherIdx += 1
            End If
            htmlPF.WriteLine("[sheet" & shNo.ToString & "]")
            htmlPF.WriteLine("")
            atrStr = getAtrStr(sheetKind)
            If atrStr <> String.Empty Then
                htmlPF.WriteLine(atrStr)
                htmlPF.WriteLine("")
            End If

            Dim no, pd As Integer
            no = ListView3.Items.Count
            If no > 0 Then
                Dim k As Integer
                For k = 0 To no - 1
                    ' Same row layout, read from ListView3.
                    tb1 = ListView3.Items(k).SubItems(1).Text.Trim
                    tb2 = StrConv(tb1, VbStrConv.Narrow, 0)
                    tb1 = tb1 & ","
                    pd = getLeng(tb1)
                    tb1 = tb1 & Space(23 - pd)

                    tb2 = tb2 & ","
                    pd = getLeng(tb2)
                    tb2 = tb2 & Space(21 - pd)

                    tbb = tb1 & tb2 & bkColer1
                    htmlPF.WriteLine(tbb)
                Next k
            End If

            htmlPF.WriteLine("'-----------------------------------------------------------------")
        End If

        '打ち抜き
        If noOfSheet >= 4 Then
            sheetKind = attriNoHtm(3)

            htmlPF.WriteLine("")

            If sheetKind = 0 Then
                shNo = idx
                idx += 1
            Else
                shNo = otherIdx
                otherIdx += 1
            End If
            htmlPF.WriteLine("[sheet" & shNo.ToString & "]")
            htmlPF.WriteLine("")
            atrStr = getAtrStr(sheetKind)
            If atrStr <> String.Empty Then
                htmlPF.WriteLine(atrStr)
                htmlPF.WriteLine("")
            End If

            Dim no, pd As Integer
            no = ListView5.Items.Count
            If no > 0 Then
                Dim k As Integer
                For k = 0 To no - 1
                    ' Same row layout, read from ListView5.
                    tb1 = ListView5.Items(k).SubItems(1).Text.Trim
                    tb2 = StrConv(tb1, VbStrConv.Narrow, 0)
                    tb1 = tb1 & ","
                    pd = getLeng(tb1)
                    tb1 = tb1 & Space(23 - pd)

                    tb2 = tb2 & ","
                    pd = getLeng(tb2)
                    tb2 = tb2 & Space(21 - pd)

                    tbb = tb1 & tb2 & bkColer1
                    htmlPF.WriteLine(tbb)
                Next k
            End If

            htmlPF.WriteLine("'-----------------------------------------------------------------")
        End If

        'レーザー
        If noOfSheet >= 5 Then
            sheetKind = attriNoHtm(4)

            htmlPF.WriteLine("")

            If sheetKind = 0 Then
                shNo = idx
                idx += 1
            Else
                shNo = otherIdx
                otherIdx += 1
            End If
            htmlPF.WriteLine("[sheet" & shNo.ToString & "]")
            htmlPF.WriteLine("")
            atrStr = getAtrStr(sheetKind)
            If atrStr <> String.Empty Then
                htmlPF.WriteLine(atrStr)
                htmlPF.WriteLine("")
            End If

            Dim no, pd As Integer
            no = ListView6.Items.Count
            If no > 0 Then
                Dim k As Integer
                For k = 0 To no - 1
                    ' Same row layout, read from ListView6.
                    tb1 = ListView6.Items(k).SubItems(1).Text.Trim
                    tb2 = StrConv(tb1, VbStrConv.Narrow, 0)
                    tb1 = tb1 & ","
                    pd = getLeng(tb1)
                    tb1 = tb1 & Space(23 - pd)

                    tb2 = tb2 & ","
                    pd = getLeng(tb2)
                    tb2 = tb2 & Space(21 - pd)

                    tbb = tb1 & tb2 & bkColer1
                    htmlPF.WriteLine(tbb)
                Next k
            End If

            htmlPF.WriteLine("'-----------------------------------------------------------------")
        End If

        ' Close flushes the buffered lines to disk; until it runs, the file may be incomplete.
        htmlPF.Close()
        htmlPF.Dispose()
        Return intRtn
    End Function

    ''' <summary>
    ''' Writes "label" padded to 22 display columns, followed by strData, but only when checkTBox
    ''' finds at least one entry. For example, "日付," measures 3 columns (2 + 1), so 19 spaces are
    ''' added.
    ''' </summary>
    Private Sub setGloval(ByVal tb1 As String, ByVal tb2 As String, _
                 ByVal tb3 As String, ByVal tb4 As String, ByVal tb5 As String, _
                 ByVal str1 As String, ByVal strData As String, ByVal desFile As StreamWriter)
        Dim leng As Integer
        Dim checkKensu As Integer

        checkKensu = checkTBox(tb1, tb2, tb3, tb4, tb5)
        If checkKensu > 0 Then
            leng = getLeng(str1)
            str1 = str1 & Space(22 - leng) & strData
            desFile.WriteLine(str1)
        End If
    End Sub

    ''' <summary>
    ''' Returns from 0 to 5, the number of arguments that differ from "---". An empty string counts
    ''' as set, and only the exact text "---" counts as unset.
    ''' </summary>
    Private Function checkTBox(ByVal tb1 As String, ByVal tb2 As String, _
                ByVal tb3 As String, ByVal tb4 As String, ByVal tb5 As String) As Integer
        Dim kensu As Integer = 0
        If tb1 <> "---" Then
            kensu += 1
        End If

        If tb2 <> "---" Then
            kensu += 1
        End If

        If tb3 <> "---" Then
            kensu += 1
        End If

        If tb4 <> "---" Then
            kensu += 1
        End If

        If tb5 <> "---" Then
            kensu += 1
        End If

        Return kensu
    End Function

    ''' <summary>
    ''' Returns the part after the last backslash. "C:\a\b.txt" gives "b.txt", a path with no
    ''' backslash comes back unchanged, and a trailing backslash gives an empty string.
    ''' </summary>
    Private Function makeFile(ByVal path As String) As String
        Dim pos As Integer

        pos = path.LastIndexOf("\")
        If pos = -1 Then
            Return path
        Else
            Return path.Substring(pos + 1)
        End If
    End Function

    ''' <summary>
    ''' Measures display width rather than character count. On a double-byte system code page, Asc
    ''' returns a negative value for a double-byte character, so that character adds 2 while a
    ''' single-byte one adds 1. For example, "日付," gives 5.
    ''' </summary>
    Private Function getLeng(ByVal data As String) As Integer
        Dim leng, i As Integer
        Dim rNo As Integer = 0
        leng = data.Length
        If leng = 0 Then
            Return 0
        End If

        Dim daiji As String
        Dim moziNo As Integer
        For i = 0 To leng - 1
            daiji = data.Substring(i, 1)
            moziNo = Asc(daiji)
            If moziNo >= 0 Then
                rNo += 1
            Else
                rNo += 2
            End If
        Next
        Return rNo
    End Function

    ''' <summary>
    ''' CheckedChanged fires both when the button is cleared and when it is set. Returning on the
    ''' cleared event means gClear and winSet run once per switch, from the newly selected button.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = False Then
            Exit Sub
        Else
            gClear()
            winSet()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as RadioButton1: the screen is reset and rebuilt only when this button becomes
    ''' checked.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = False Then
            Exit Sub
        Else
            gClear()
            winSet()
        End If
    End Sub

    ''' <summary>
    ''' Linear search of qTable1 for an exact match. It returns the first matching index, so with
    ''' duplicates the earlier entry wins, and it returns -1 when nothing matches.
    ''' </summary>
    Private Function getKihon(ByVal data As String) As Integer
        Dim len, i As Integer
        len = qTable1.Length - 1
        For i = 0 To len
            If data = qTable1(i) Then
                Return i
            End If
        Next
        Return -1
    End Function
#End Region


End Class
