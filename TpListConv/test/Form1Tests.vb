''' <summary>
''' Drives the TpListConv main window through its buttons and checks the controls, the message box
''' texts and the files it writes. Each test opens a new window and fills its text boxes. It then
''' clicks through Click, which hands back every message box the click opened. On the PWS path,
''' WritePws writes a parameter/ini pair into a fresh temp folder, Decoded loads the pair and clicks
''' Button3, and Convert fills the output boxes and clicks Button4, whose files are compared line by
''' line with the expected arrays. The tests show that Button4 writes nothing until a decode has
''' succeeded, and that RadioButton1 switches the inputs to reading converted files back.
''' </summary>
Public Class Form1Tests
    ''' <summary>
    ''' Assembly that holds Form1, handed to Ui.MainForm so the window comes from the program
    ''' itself.
    ''' </summary>
    Private Shared ReadOnly program As Reflection.Assembly = GetType(TpListConv.Form1).Assembly
    ''' <summary>
    ''' Field separator of the PWS parameter file, used both to build that file and the bad lines
    ''' the tests expect to be quoted back.
    ''' </summary>
    Private Shared ReadOnly TAB As String = ControlChars.Tab

    Private Shared Function NewFolder() As String
        ' The "N" format gives 32 hex digits with no hyphens, so each call makes a distinct
        ' folder. Nothing here removes it afterwards.
        Dim dir = Path.Combine(Path.GetTempPath(), "tplistconv-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    Private Shared Function Open() As TpListConv.Form1
        ' The cast lets tests reach Form1's controls and fields, and it throws
        ' InvalidCastException if the main form is some other type.
        Dim f = CType(Ui.MainForm(program), TpListConv.Form1)
        ' Button.PerformClick only raises Click when the button can be selected, which needs a
        ' visible form, so the window is shown before any test clicks.
        f.Show()
        Return f
    End Function

    Private Shared Sub Close(f As Form)
        ' Dispose follows Close so each test releases its window before the next test opens one.
        f.Close()
        f.Dispose()
    End Sub

    ''' <summary>Clicks b and returns what the message boxes it opened said, each answered with answer.</summary>
    Private Shared Function Click(b As Button, Optional answer As DialogResult = DialogResult.OK) As List(Of String)
        Using closer As New DialogCloser(answer)
            ' PerformClick raises Click synchronously, so any modal box the handler opens appears
            ' inside this call, while the closer is still live to answer it.
            b.PerformClick()
            Ui.Pump(100)
            Return closer.Messages
        End Using
    End Function

    Private Shared Function Enabled(ParamArray cs As Control()) As Boolean()
        ' Flags come back in argument order, so tests compare them position by position with
        ' literal arrays.
        Return cs.Select(Function(c) c.Enabled).ToArray()
    End Function

    ' A PWS pair: two sheets, a list on each, a picture on one, basic-info rows with per-sheet
    ' cells, three cycles.
    Public Shared Function WritePws(dir As String) As String()
        Dim param = Path.Combine(dir, "pws.txt")
        Dim ini = Path.Combine(dir, "pws.ini")
        ' Worked case: the 84 row has two empty tab fields and a half-width name, and expectedMain
        ' shows it written as "2,    84,   ボーリング/タッピング,,,1.5": the name is widened and the empty
        ' fields stay as empty comma fields.
        File.WriteAllLines(param, {
            "' PWS parameter file", "[基本情報]", "注番" & TAB & "A-1001", "品名" & TAB & "ブラケット", "",
            "コントローラ" & TAB & "FANUC", "[cycle]",
            "81" & TAB & "ドリル",
            "83" & TAB & "深穴" & TAB & "2.5",
            "84" & TAB & "ﾎﾞｰﾘﾝｸﾞ/ﾀｯﾋﾟﾝｸﾞ" & TAB & "" & TAB & "" & TAB & "1.5"})
        ' Each [InfNN] section is one sheet of "key = value" lines. As the expected files show, 型式
        ' picks <PATH> or <TOOL>, ONO/OTYPE/OMI3 and TLNO/TDIA/OMR3 become named list columns, and
        ' 画像位置 "3:5" is written as "3,5".
        File.WriteAllLines(ini, {
            "[Inf01]", "No. = 1", "型式 = 操作", "日付 = B3", "MCXファイル名 = C3", "マシンパス名 = D3", "注番 = E3",
            "リストエリア = A10", "ONO = A", "OTYPE = B", "OMI3 = C",
            "", "' second sheet",
            "[Inf02]", "No. = 2", "型式 = 工具", "品名 = F4", "リストエリア = B20", "TLNO = A", "TDIA = B", "OMR3 = C", "画像位置 = 3:5"})
        ' The parameter file comes first and the ini second; callers put index 0 into TextBox1 and
        ' index 1 into TextBox47.
        Return {param, ini}
    End Function

    <Fact>
    Public Sub WindowOpensInPwsConvertMode()
        Ui.Run(Sub()
                   Dim f = Open()
                   ' PWS convert mode is the default, with the PWS inputs enabled and the
                   ' read-back inputs TextBox97/98 and their buttons disabled.
                   Assert.True(f.RadioButton2.Checked)
                   Assert.Equal({True, True, True, True, True}, Enabled(f.TextBox47, f.Button5, f.TextBox1, f.Button1, f.TextBox46))
                   Assert.Equal({False, False, False, False}, Enabled(f.TextBox97, f.Button6, f.TextBox98, f.Button7))
                   Assert.Equal({"No.", "項目名", "列"}, f.ListView1.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text))
                   Assert.Equal(5, f.ListView4.Columns.Count)
                   Close(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub SwitchingModeClearsTheDecodeAndSwapsTheInputs()
        Ui.Run(Sub()
                   Dim dir = NewFolder()
                   Dim pws = WritePws(dir)
                   Dim f = Open()
                   f.TextBox1.Text = pws(0)
                   f.TextBox47.Text = pws(1)
                   ' A good decode is silent and gives two basic-info rows, the first being 注番, as
                   ' the full decode test confirms.
                   Assert.Empty(Click(f.Button3))
                   Assert.Equal(2, f.ListView7.Items.Count)
                   ' Leaving PWS mode empties every decoded list, resets the labels and boxes and
                   ' sets noOfSheet to 0. After switching back, Button4 therefore refuses to
                   ' convert until the pair is decoded again.
                   f.RadioButton1.Checked = True
                   Assert.Equal({False, False, False, False, False}, Enabled(f.TextBox47, f.Button5, f.TextBox1, f.Button1, f.TextBox46))
                   Assert.Equal({True, True, True, True}, Enabled(f.TextBox97, f.Button6, f.TextBox98, f.Button7))
                   Assert.Empty(f.ListView7.Items)
                   Assert.Empty(f.ListView1.Items)
                   Assert.Empty(f.ListView4.Items)
                   Assert.Equal("", f.Label31.Text)
                   Assert.Equal("---", f.TextBox7.Text)
                   Assert.Equal("", f.TextBox25.Text)
                   Assert.Equal(0, f.noOfSheet)
                   f.RadioButton2.Checked = True
                   Assert.Equal({True, False}, Enabled(f.TextBox1, f.TextBox97))
                   f.TextBox48.Text = dir
                   f.TextBox49.Text = "main.txt"
                   Assert.Equal({"PWSパラメータがまだ解読されていません"}, Click(f.Button4))
                   Close(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub EachFilePickerFillsItsBox()
        Ui.Run(Sub()
                   Dim dir = NewFolder()
                   Dim f = Open()
                   ' The file is created first, so a dialog that requires an existing file accepts
                   ' the typed name.
                   Dim pick = Sub(button As Button, box As TextBox, name As String)
                                  Dim chosen = Path.Combine(dir, name)
                                  File.WriteAllText(chosen, "")
                                  Using New DialogCloser(handle:=Sub(d)
                                                                     ' What a user does: types the name and presses the accept button.
                                                                     Dim combo = AllControls(d).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                                                                     ' The first DropDown-style combo found is taken as
                                                                     ' the file-name field, and the path is typed there
                                                                     ' in full.
                                                                     combo.Text = chosen
                                                                     ' This cast throws if the dialog's accept button is
                                                                     ' not a Button.
                                                                     CType(d.AcceptButton, Button).PerformClick()
                                                                 End Sub)
                                      button.PerformClick()
                                  End Using
                                  Assert.Equal(chosen, box.Text)
                              End Sub
                   pick(f.Button5, f.TextBox47, "pws.ini")
                   pick(f.Button1, f.TextBox1, "pws.txt")
                   ' Button6 and Button7 are disabled in PWS mode, and PerformClick does nothing
                   ' on a disabled button, so the mode must change first.
                   f.RadioButton1.Checked = True
                   pick(f.Button6, f.TextBox97, "main.txt")
                   pick(f.Button7, f.TextBox98, "excel.txt")
                   Close(f)
               End Sub)
    End Sub

    ''' <summary>
    ''' Walks the tree depth first, yielding each control before its descendants. The recursion goes
    ''' as deep as the controls are nested.
    ''' </summary>
    Private Shared Iterator Function AllControls(c As Control) As IEnumerable(Of Control)
        For Each child As Control In c.Controls
            Yield child
            For Each grand In AllControls(child)
                Yield grand
            Next
        Next
    End Function

    <Fact>
    Public Sub ConvertBeforeAnyDecodeWritesNothing()
        Ui.Run(Sub()
                   Dim dir = NewFolder()
                   Dim f = Open()
                   f.TextBox48.Text = dir
                   f.TextBox49.Text = "main.txt"
                   f.TextBox50.Text = "excel.txt"
                   Assert.Equal({"PWSパラメータがまだ解読されていません"}, Click(f.Button4))
                   ' The folder stays empty, so a refused convert writes not even the main file.
                   Assert.Empty(Directory.GetFiles(dir))
                   Close(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitClosesTheProgram()
        Ui.Run(Sub()
                   Dim f = Open()
                   f.Button2.PerformClick()
                   ' The form may be either disposed or merely hidden after Button2. Calling
                   ' Dispose again on an already disposed form does no harm.
                   Assert.True(f.IsDisposed OrElse Not f.Visible)
                   f.Dispose()
               End Sub)
    End Sub
    ' What 変換処理 writes from WritePws's pair, with the Excel template C:\tpl\report.xls.
    Private Shared ReadOnly expectedMain As String() = {
        "",
        "",
        "[基本情報]",
        "注番           = A-1001",
        "品名           = ブラケット",
        "コントローラ = FANUC",
        "",
        "[cycle]",
        "",
        "0,    81,   ドリル",
        "1,    83,   深穴,2.5",
        "2,    84,   ボーリング/タッピング,,,1.5",
        "3,    0,    ",
        "4,    0,    ",
        "5,    0,    ",
        "6,    0,    ",
        "7,    0,    ",
        "8,    0,    ",
        "9,    0,    ",
        "10,    0,    ",
        "11,    0,    ",
        "12,    0,    ",
        "13,    0,    ",
        "14,    0,    ",
        "15,    0,    ",
        "16,    0,    ",
        "17,    0,    ",
        "18,    0,    ",
        "19,    0,    ",
        "'-----------------------------------------------------------------",
        "",
        ""}

    ''' <summary>
    ''' The template path C:\tpl\report.xls is written as its bare name report.xls, and the output
    ''' name is report plus "Out". The &lt;Basic&gt; rows list マシンパス名 before MCXファイル名, which is not
    ''' the order the ini gives them in.
    ''' </summary>
    Private Shared ReadOnly expectedExcel As String() = {
        "",
        "",
        "[制御情報]",
        "雛形ファイル       = report.xls",
        "出力ファイル       = reportOut.xls",
        "コメント           = ",
        "",
        "[sheet1]",
        "",
        " <PATH>",
        "",
        " <Basic>",
        "日付,                   B3",
        "マシンパス名,               D3",
        "MCXファイル名,             C3",
        "注番,                   E3",
        "",
        " <List> Area = A10",
        "プログラム番号,              A",
        "加工名称,                 B",
        "整数変数3,                C",
        "'-----------------------------------------------------------------",
        "",
        "[sheet2]",
        "",
        " <TOOL>",
        "",
        " <Basic>",
        "品名,                   F4",
        "",
        " <List> Area = B20",
        "工具長補正番号,              A",
        "工具直径,                 B",
        "実数変数3,                C",
        "",
        " <Graphics>",
        "画像位置,         3,5",
        "'-----------------------------------------------------------------",
        "",
        "",
        ""}

    ''' <summary>
    ''' All five basic items from both sheets appear under [全体情報] with fixed colours. The sheet
    ''' whose 型式 is 工具 is written as [sheet4], not [sheet2].
    ''' </summary>
    Private Shared ReadOnly expectedHtml As String() = {
        "",
        "",
        "[制御情報]",
        "出力ファイル       = pelrobexTpList1.html",
        "加工指示書タイトル = html形式加工指示書",
        "出力後IEを起動     = yes",
        "IEのタイトル       = html形式加工指示書",
        "コメント           = HTML用のパラメータファイル",
        "",
        "[全体情報]",
        "width,200,350",
        "",
        "日付,                   #FFFF99, 左,    #FFFFFF, 中央",
        "MCXファイル名,             #FFFF99, 左,    #FFFFFF, 中央",
        "マシンパス名,               #FFFF99, 左,    #FFFFFF, 中央",
        "注番,                   #FFFF99, 左,    #FFFFFF, 中央",
        "品名,                   #FFFF99, 左,    #FFFFFF, 中央",
        "'-----------------------------------------------------------------",
        "",
        "",
        "[sheet1]",
        "",
        " <PATH>",
        "",
        "プログラム番号,               ﾌﾟﾛｸﾞﾗﾑ番号,           70,#FFFF99, #FFFFFF, 左",
        "加工名称,                  加工名称,                70,#FFFF99, #FFFFFF, 左",
        "整数変数3,                 整数変数3,               70,#FFFF99, #FFFFFF, 左",
        "'-----------------------------------------------------------------",
        "",
        "[sheet4]",
        "",
        " <TOOL>",
        "",
        "工具長補正番号,               工具長補正番号,             70,#FFFF99, #FFFFFF, 左",
        "工具直径,                  工具直径,                70,#FFFF99, #FFFFFF, 左",
        "実数変数3,                 実数変数3,               70,#FFFF99, #FFFFFF, 左",
        "'-----------------------------------------------------------------"}

    Private Shared Function ReadBack(file As String) As String()
        ' ReadAllLines gives no entry for a final line terminator, so the trailing "" entries in
        ' the expected arrays are real blank lines at the end of each file.
        Return IO.File.ReadAllLines(file)
    End Function

    ''' <summary>Decodes WritePws's pair in a new window, as the user does with パラメータ解読.</summary>
    Private Shared Function Decoded(dir As String) As TpListConv.Form1
        Dim pws = WritePws(dir)
        Dim f = Open()
        f.TextBox1.Text = pws(0)
        f.TextBox47.Text = pws(1)
        ' Any decode message fails the calling test here, before it relies on the decoded state.
        Assert.Empty(Click(f.Button3))
        Return f
    End Function

    Private Shared Function Convert(f As TpListConv.Form1, folder As String, main As String, excel As String, html As String) As List(Of String)
        ' All four boxes are set on every call, so nothing carries over from an earlier Convert.
        ' An empty name leaves that output unwritten.
        f.TextBox48.Text = folder
        f.TextBox49.Text = main
        f.TextBox50.Text = excel
        f.TextBox51.Text = html
        Return Click(f.Button4)
    End Function

    Private Shared Function Row(item As ListViewItem) As String()
        ' Subitem 0 is the item's own text, so the row includes its first column.
        Return item.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(i) i.Text).ToArray()
    End Function

    <Fact>
    Public Sub DecodeAPwsPairAndConvertItIntoTheThreeFiles()
        Ui.Run(Sub()
                   Dim dir = NewFolder()
                   Dim f = Decoded(dir)
                   Assert.Equal("FANUC", f.Label31.Text)
                   ' Columns are No., item name, value, then one cell per sheet, with "---" for
                   ' each sheet that does not place the item.
                   Assert.Equal({"1", "注番", "A-1001", "E3", "---", "---", "---", "---"}, Row(f.ListView7.Items(0)))
                   Assert.Equal({"---", "F4"}, {f.ListView7.Items(1).SubItems(3).Text, f.ListView7.Items(1).SubItems(4).Text})
                   Assert.Equal({"B3", "---", "C3"}, {f.TextBox25.Text, f.TextBox26.Text, f.TextBox28.Text})
                   Assert.Equal({"1", "2"}, {f.Label9.Text, f.Label10.Text})
                   ' For sheet 1 these are the list area, the 型式, a count of 3 (one per list key)
                   ' and the sheet No.
                   Assert.Equal({"A10", "操作", "3", "1"}, {f.TextBox43.Text, f.Label68.Text, f.Label53.Text, f.Label62.Text})
                   Assert.Equal({"B20", "工具", "3", "2"}, {f.TextBox44.Text, f.Label69.Text, f.Label54.Text, f.Label63.Text})
                   Assert.Equal({"1", "工具長補正番号", "A"}, Row(f.ListView2.Items(0)))
                   Assert.Equal({"3:5", "2", "---"}, {f.TextBox7.Text, f.Label8.Text, f.TextBox8.Text})
                   ' The decoded cycle row keeps the half-width name and shows each empty field as
                   ' 0. Widening happens only when the file is written.
                   Assert.Equal({"84", "ﾎﾞｰﾘﾝｸﾞ/ﾀｯﾋﾟﾝｸﾞ", "0", "0", "1.5"}, Row(f.ListView4.Items(2)))

                   f.TextBox46.Text = "C:\tpl\report.xls"
                   Dim outDir = Path.Combine(dir, "out")
                   ' The out folder does not exist yet, so the first message is the create prompt,
                   ' answered with the default OK, followed by the completion notice.
                   Assert.Equal({"フォルダ " & outDir & " が存在しません。作成しますか？", "パラメータの変換を終了しました。"},
                                Convert(f, outDir, "main.txt", "excel.txt", "html.txt"))
                   Assert.Equal(expectedMain, ReadBack(Path.Combine(outDir, "main.txt")))
                   Assert.Equal(expectedExcel, ReadBack(Path.Combine(outDir, "excel.txt")))
                   Assert.Equal(expectedHtml, ReadBack(Path.Combine(outDir, "html.txt")))
                   Close(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub ParameterLoadReadsConvertedFilesBackAndConvertsThemAgain()
        Ui.Run(Sub()
                   Dim dir = NewFolder()
                   Dim f = Decoded(dir)
                   f.TextBox46.Text = "C:\tpl\report.xls"
                   ' An empty HTML name leaves only the main and Excel files written.
                   Convert(f, dir, "main.txt", "excel.txt", String.Empty)
                   f.RadioButton1.Checked = True
                   f.TextBox97.Text = Path.Combine(dir, "main.txt")
                   f.TextBox98.Text = Path.Combine(dir, "excel.txt")
                   Assert.Empty(Click(f.Button3))
                   ' Reading back restores only the template's file name. Because that is the name
                   ' the Excel file holds, the second conversion reproduces the same Excel output.
                   Assert.Equal("report.xls", f.TextBox46.Text)
                   ' The folder already exists this time, so only the completion message appears,
                   ' and both outputs match the first run exactly.
                   Assert.Equal({"パラメータの変換を終了しました。"}, Convert(f, dir, "main2.txt", "excel2.txt", "html2.txt"))
                   Assert.Equal(expectedMain, ReadBack(Path.Combine(dir, "main2.txt")))
                   Assert.Equal(expectedExcel, ReadBack(Path.Combine(dir, "excel2.txt")))
                   Close(f)
               End Sub)
    End Sub
    <Fact>
    Public Sub DecodeRefusesMissingFilesAndLinesItCannotRead()
        Ui.Run(Sub()
                   Dim dir = NewFolder()
                   Dim pws = WritePws(dir)
                   Dim f = Open()
                   f.TextBox47.Text = pws(1)
                   ' A missing parameter file name is reported before the ini is checked at all.
                   Assert.Equal({"PWSのﾊﾟﾗﾒｰﾀ･ﾌｧｲﾙが入力されていません"}, Click(f.Button3))
                   f.TextBox1.Text = pws(0)
                   f.TextBox47.Text = Path.Combine(dir, "none.ini")
                   Assert.Equal({"pws iniファイル " & f.TextBox47.Text & " が存在しません"}, Click(f.Button3))
                   f.TextBox47.Text = pws(1)
                   ' Each line is one kind of unreadable input: an unknown key, an unknown list
                   ' key and an unknown column value. The message quotes the line verbatim.
                   For Each bad In {"未知の項目 = 1", "ZZZ = A", "ONO = ZZ"}
                       IO.File.WriteAllLines(pws(1), {"[Inf01]", "No. = 1", "リストエリア = A10", bad})
                       Assert.Equal({"解読できない行があります : " & bad}, Click(f.Button3))
                   Next
                   ' A basic-info line with no tab cannot be split into a name and a value.
                   IO.File.WriteAllLines(pws(0), {"[基本情報]", "注番 A-1001"})
                   Assert.Equal({"解読できない行があります : 注番 A-1001"}, Click(f.Button3))
                   ' A non-numeric extra field on a cycle row is refused.
                   IO.File.WriteAllLines(pws(0), {"[cycle]", "83" & TAB & "深穴" & TAB & "abc"})
                   Assert.Equal({"解読できない行があります : 83" & TAB & "深穴" & TAB & "abc"}, Click(f.Button3))
                   f.TextBox48.Text = dir
                   f.TextBox49.Text = "main.txt"
                   f.TextBox50.Text = "excel.txt"
                   ' A failed decode leaves nothing decoded, so Button4 still refuses.
                   Assert.Equal({"PWSパラメータがまだ解読されていません"}, Click(f.Button4))

                   f.RadioButton1.Checked = True
                   ' In read-back mode the main file box is checked first.
                   Assert.Equal({"メインファイルが入力されていません"}, Click(f.Button3))
                   f.TextBox97.Text = pws(0)
                   f.TextBox98.Text = Path.Combine(dir, "none.txt")
                   Assert.Equal({"Excelﾊﾟﾗﾒｰﾀ " & f.TextBox98.Text & " が存在しません"}, Click(f.Button3))
                   ' The read-back main file uses comma-separated cycle rows, and a non-numeric
                   ' field there is refused the same way.
                   IO.File.WriteAllLines(pws(0), {"[cycle]", "1, 83, 深穴, abc"})
                   f.TextBox98.Text = pws(1)
                   Assert.Equal({"解読できない行があります : 1, 83, 深穴, abc"}, Click(f.Button3))
                   Close(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub HtmlAloneTakesTheDecodedAttributesAndTheFourthSheetsDateAndTime()
        Ui.Run(Sub()
                   Dim dir = NewFolder()
                   Dim f = Decoded(dir)
                   ' Only the fourth section carries 日付と時間, and only the first one gives a 型式.
                   IO.File.WriteAllLines(f.TextBox47.Text, {"[Inf01]", "No. = 1", "型式 = 工具", "[Inf02]", "No. = 2", "[Inf03]", "No. = 3", "[Inf04]", "No. = 4", "日付と時間 = G1"})
                   Assert.Empty(Click(f.Button3))
                   ' Leaving the Excel name empty is accepted when an HTML name is given.
                   Assert.Equal({"パラメータの変換を終了しました。"}, Convert(f, dir, "main.txt", "", "html.txt"))
                   Dim html = ReadBack(Path.Combine(dir, "html.txt"))
                   Assert.Contains("日付と時間,                #FFFF99, 左,    #FFFFFF, 中央", html)
                   ' Here too the <TOOL> sheet is written as [sheet4], two lines below its header.
                   Assert.Equal(" <TOOL>", html(Array.IndexOf(html, "[sheet4]") + 2))
                   Close(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub ConvertChecksEachInputBeforeWriting()
        Ui.Run(Sub()
                   Dim dir = NewFolder()
                   Dim f = Decoded(dir)
                   ' The checks run in this order: folder, then main name, then at least one of
                   ' the Excel or HTML names.
                   Assert.Equal({"変換場所を示すフォルダの情報が入力されていません"}, Convert(f, "", "main.txt", "excel.txt", ""))
                   Assert.Equal({"メインパラメータのファイル名が入力されていません"}, Convert(f, dir, "", "excel.txt", ""))
                   Assert.Equal({"Excel用,又はHtmlのどちらかのﾊﾟﾗﾒｰﾀ･ﾌｧｲﾙ名の入力が必要です。"}, Convert(f, dir, "main.txt", "", ""))
                   Dim outDir = Path.Combine(dir, "out")
                   f.TextBox48.Text = outDir
                   f.TextBox50.Text = "excel.txt"
                   ' Cancel answers both boxes: the create prompt and the notice that creation was
                   ' cancelled. Nothing is created.
                   Assert.Equal({"フォルダ " & outDir & " が存在しません。作成しますか？", "フォルダの作成はキャンセルされました。"}, Click(f.Button4, DialogResult.Cancel))
                   Assert.False(Directory.Exists(outDir))
                   ' Without the Excel template the main file is still written, the Excel file not.
                   Assert.Equal({"Exceテンプレートファイルの指定がありません。", "パラメータの変換を終了しました。"}, Convert(f, dir, "main.txt", "excel.txt", ""))
                   Assert.True(IO.File.Exists(Path.Combine(dir, "main.txt")))
                   Assert.False(IO.File.Exists(Path.Combine(dir, "excel.txt")))
                   Close(f)
               End Sub)
    End Sub
End Class
