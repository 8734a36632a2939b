' Decodes a pair of parameter files into the form's controls and into public arrays and counters.
' Button3_Click picks the pair by RadioButton2: either the PWS parameter and ini files, or the
' main parameter and Excel parameter files. It checks that both exist, empties everything with
' gClear, reads the first file and then the second, and sets readFlag to 1 only when both reads
' succeed. The first reader fills the [基本情報] table (qTable1, colData, ListView7) and the cycle
' arrays shown in ListView4. The second fills up to five sheet slots with their fields, lists and
' pictures, and ends with finishSheets; small functions map a slot, list or picture index to its
' fixed controls, so gClear and the sheet readers reach the same boxes by index.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'NCDのﾌｧｲﾙを読む
    Dim TAB As String = ControlChars.Tab

    ''' <summary>
    ''' 0 after gClear, and 1 once Button3_Click has read both files of the chosen mode with no bad
    ''' line, so 1 marks the arrays and screen as fully decoded.
    ''' </summary>
    Dim readFlag As Integer = 0

    ''' <summary>
    ''' Spreadsheet column letters in order, A to Z and then AA to DZ, 130 entries, so col(i) holds
    ''' the letters of column i + 1; for example col(26) is "AA".
    ''' </summary>
    Dim col() As Object = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N" _
    , "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "AA", "AB", "AC", "AD", "AE" _
    , "AF", "AG", "AH", "AI", "AJ", "AK", "AL", "AM", "AN", "AO", "AP", "AQ", "AR", "AS", "AT" _
    , "AU", "AV", "AW", "AX", "AY", "AZ", "BA", "BB", "BC", "BD", "BE", "BF", "BG", "BH", "BI" _
    , "BJ", "BK", "BL", "BM", "BN", "BO", "BP", "BQ", "BR", "BS", "BT", "BU", "BV", "BW", "BX" _
    , "BY", "BZ", "CA", "CB", "CC", "CD", "CE", "CF", "CG", "CH", "CI", "CJ", "CK", "CL", "CM" _
    , "CN", "CO", "CP", "CQ", "CR", "CS", "CT", "CU", "CV", "CW", "CX", "CY", "CZ", "DA", "DB" _
    , "DC", "DD", "DE", "DF", "DG", "DH", "DI", "DJ", "DK", "DL", "DM", "DN", "DO", "DP", "DQ" _
    , "DR", "DS", "DT", "DU", "DV", "DW", "DX", "DY", "DZ"}
    ''' <summary>
    ''' 130 while col is unchanged.
    ''' </summary>
    Dim colLeng As Integer = col.Length

    ''' <summary>
    ''' 97 item codes; name2 holds the display name of the same item at the same index, so the two
    ''' arrays must keep the same length and order, e.g. name1(2) "TNO" pairs with name2(2) "工具番号".
    ''' </summary>
    Public name1() As Object = {
            "OID",
            "ONO",
            "TNO",
            "OWCS",
            "OTYPE",
            "OZZEOR",
            "OZPITCH",
            "OREMXY",
            "OREMZ",
            "OCOM",
            "OFMOVE",
            "OFTIME",
            "OCTIP",
            "OASPN",
            "ONCI",
            "OSS",
            "OSSTYPE",
            "OSSMAX",
            "OFEED",
            "OFUNIT",
            "OFEEDD",
            "OFUNITD",
            "OCOOL",
            "OHOMEX",
            "OHOMEY",
            "OHOMEZ",
            "OMINX",
            "OMINY",
            "OMINZ",
            "OMAXX",
            "OMAXY",
            "OMAXZ",
            "OGRP",
            "TLNO",
            "TDNO",
            "TDIA",
            "TCR",
            "TTA",
            "TICON",
            "TTIP",
            "TCOM",
            "THNAME",
            "TLEN",
            "TFLEN",
            "TSLEN",
            "TADIA",
            "TSTA",
            "TNF",
            "TMAT",
            "TFMOVE",
            "OMI1",
            "OMI2",
            "OMI3",
            "OMI4",
            "OMI5",
            "OMI6",
            "OMI7",
            "OMI8",
            "OMI9",
            "OMI10",
            "OMR1",
            "OMR2",
            "OMR3",
            "OMR4",
            "OMR5",
            "OMR6",
            "OMR7",
            "OMR8",
            "OMR9",
            "OMR10",
            "ONUM",
            "OCCOMP",
            "OXYPITCH",
            "ONCI_PATH",
            "OZMOVE",
            "OZESC",
            "OZFEED",
            "OZDEPTH",
            "OCMETHOD",
            "OTOLE",
            "OFEEDU",
            "OFUNITU",
            "OMINR",
            "OTIME",
            "ORTIME",
            "ORMOVE",
            "OREFX",
            "OREFY",
            "OREFZ",
            "OTPLN",
            "TRAD",
            "TTYPE",
            "THDIA",
            "THLEN",
            "TMCODE",
            "TCHUCK",
            "TRMOVE"}
    ''' <summary>
    ''' 97, the length of both name1 and name2.
    ''' </summary>
    Dim nameLeng As Integer = name1.Length

    Public name2() As Object = {
            "工程番号",
            "プログラム番号",
                "工具番号",
            "ワーク座標系",
            "加工名称",
            "切削基準面",
            "切込みピッチ",
            "仕上げ代XY",
            "仕上げ代Z",
            "コメント",
            "切削距離",
            "切削時間",
            "先端補正",
            "アクティブ主軸",
            "NCIファイル名",
            "主軸回転数",
            "回転速度タイプ",
            "最高主軸回転数",
            "送り速度",
            "送り速度単位",
            "切込送り",
            "切込送り単位",
            "クーラント",
            "ホームポジションX",
            "ホームポジションY",
            "ホームポジションZ",
            "最小座標値X",
            "最小座標値Y",
            "最小座標値Z",
            "最大座標値X",
            "最大座標値Y",
            "最大座標値Z",
            "グループ名",
            "工具長補正番号",
            "工具径補正番号",
            "工具直径",
            "工具コーナー半径",
            "工具刃先角度",
            "工具アイコン",
            "チップ名",
            "工具名",
            "ホルダ名",
            "工具全長",
            "工具刃長",
            "工具首下長",
            "工具軸直径",
            "ステーション番号",
            "工具刃数",
            "工具材質",
            "工具切削距離",
            "整数変数1",
            "整数変数2",
                "整数変数3",
                "整数変数4",
                "整数変数5",
                "整数変数6",
                "整数変数7",
                "整数変数8",
                "整数変数9",
                "整数変数10",
            "実数変数1",
            "実数変数2",
                "実数変数3",
                "実数変数4",
                "実数変数5",
                "実数変数6",
                "実数変数7",
                "実数変数8",
                "実数変数9",
                "実数変数10",
            "出力番号",
            "径補正",
            "追込みピッチ",
            "NCIパス名",
            "移動高さ",
            "退避高さ",
            "送り平面",
            "深さ",
            "切削方法",
            "トータル公差",
            "退避送り",
            "退避送り単位",
            "最小円弧",
            "加工時間",
            "早送り時間",
            "早送り距離",
            "リファレンス点X",
            "リファレンス点Y",
            "リファレンス点Z",
            "工具平面",
            "工具半径",
            "工具タイプ",
            "ホルダ直径",
            "ホルダ長",
            "メーカー工具コメント",
            "チャック",
            "工具早送り距離"}

    'コード―名
    Dim cycleCode(20) As Integer
    ''' <summary>
    ''' With cycleCode, these six parallel arrays have 21 elements, index 0 to 20; addCycle fills
    ''' row i of each and gClear ReDims them back to zeros and Nothing. cycleName keeps the
    ''' half-width name and cycleName2 the full-width one.
    ''' </summary>
    Dim cycleName(20) As String
    Dim cycleName2(20) As String
    ''' <summary>
    ''' Retract, approach and shift of the row, 0 when the field is missing or blank.
    ''' </summary>
    Dim cycleRet(20) As Double
    Dim cycleApp(20) As Double
    Dim cycleSht(20) As Double

    ''' <summary>
    ''' Eleven cycle names in half-width katakana; cName2 holds the same names in full-width form at
    ''' the same index, which is what lets addCycle convert a name from one array to the other.
    ''' Entries 0, 4, 5 and 8 to 10 read the same in both.
    ''' </summary>
    Public cName() As String = {
            "ドリル",
            "ﾎﾞｰﾘﾝｸﾞ/ﾀｯﾋﾟﾝｸﾞ",
            "ﾌｧｲﾝﾎﾞｰﾘﾝｸﾞ",
            "ﾊﾞｯｸﾎﾞｰﾘﾝｸﾞ",
            "深穴",
            "高速深穴",
            "深穴ﾀｯﾋﾟﾝｸﾞ",
            "高速深穴ﾀｯﾋﾟﾝｸﾞ",
            "G73_01",
            "G83_01",
            "G83_02"}
    ''' <summary>
    ''' Array.IndexOf takes the first match, so a name that is spelled the same in both arrays
    ''' converts to itself.
    ''' </summary>
    Public cName2() As String = {
            "ドリル",
            "ボーリング/タッピング",
            "ファインボーリング",
            "バックボーリング",
            "深穴",
            "高速深穴",
            "深穴タッピング",
            "高速深穴タッピング",
            "G73_01",
            "G83_01",
            "G83_02"}

    Public bigData As Double = -99999
    Public sheetNo(10) As Integer       'Infxx()→"No."を含む行がシート番号
    ''' <summary>
    ''' In the readers below, a slot's value is 0 for 操作 or &lt;PATH&gt;, 1 for 工具 or &lt;TOOL&gt;,
    ''' and 2, set by addSheet, when the sheet names neither; finishSheets uses it to index its
    ''' three label texts.
    ''' </summary>
    Public attriNo(10) As Integer   'infxx()→"型式"を含むシートの読み飛ばし行数、その行の属性はhtm(x)で分析
    Public attriNoHtm(10) As Integer    'attriNoをhtm(x)にしたもの
    ''' <summary>
    ''' Counts sheet slots; the readers open no new section once it reaches 5, the number of slots
    ''' the screen has.
    ''' </summary>
    Public noOfSheet As Integer = 0     'シート数=変数宣言して挿入した後に印刷を参考にして削除する

    Public pathG As String = "C:\mcamx4\chooks\PelrobexTpList"     '工程リスト用ファイルのパス
    ''' <summary>
    ''' Indexed by list number 0 to 4: finishSheets fills listSheetNo and addListRow fills listCnt.
    ''' </summary>
    Public listSheetNo(10) As Integer
    Public listCnt(10) As Integer
    Public listFlag(10) As Integer  '工程LIST 出力時のカラムの種類を判断する補助
    Public listAttri(10) As String
    ''' <summary>
    ''' Number of lists read, at most 5; a list's index in the helper functions is its order of
    ''' reading.
    ''' </summary>
    Public noOfList As Integer

    ''' <summary>
    ''' bmpSheetNo(b) is set by finishSheets to the sheet number of the slot that picture b was read
    ''' in; noOfBmp counts pictures, at most 5.
    ''' </summary>
    Public bmpSheetNo(10) As Integer
    Public noOfBmp As Integer

    Public cycNo(20) As Integer
    Public cycType(20) As Integer
    Public cycName(20) As String
    Public cycRetract(20) As Double
    Public cycApproach(20) As Double
    Public cycShift(20) As Double

    ''' <summary>
    ''' Index noOfQt of qTable1 and colData is also row noOfQt of ListView7, because addKihon adds
    ''' to both together; setSheetData relies on this match.
    ''' </summary>
    Public qTable1(40) As String    '品質表の列見出し:元データ：書き込むときはX5などの記号を書く
    Public colData(40) As String
    Public qData(40, 5) As String   '品質表＝列見出し＋値
    ''' <summary>
    ''' After a decode, also the number of ListView7 rows.
    ''' </summary>
    Public noOfQt As Integer    '品質表の見出しの数

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Runs after InitializeComponent has created the controls; gClear and the readers only clear
    ''' and add items, so the columns are added just once, here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' The lists are in Details view, so each gets the columns that its rows fill.
        For Each lv As ListView In listViews()
            lv.Columns.Add("No.", 35)
            lv.Columns.Add("項目名", 110)
            lv.Columns.Add("列", 45)
        Next
        ' Five columns for the five cells that addCycle puts in each ListView4 row: code, name,
        ' retract, approach, shift.
        ListView4.Columns.Add("コード", 45)
        ListView4.Columns.Add("名称", 130)
        ListView4.Columns.Add("リトラクト", 55)
        ListView4.Columns.Add("アプローチ", 55)
        ListView4.Columns.Add("シフト", 50)
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#Region "画面の切替と解読"

    ''' <summary>
    ''' The 22 fields of a sheet, in the order shtPFile0 writes them.
    ''' </summary>
    Dim fieldName() As String = {"日付", "日付と時間", "PC名", "総早送り距離", "全工程加工時間", "全切削距離", "工程数",
            "マシンファイル名", "マシンパス名", "使用工具数", "ログインユーザー名", "MCXファイル名", "MCXパス名",
            "ポストファイル名", "ポストパス名", "最小座標値X", "最小座標値Y", "最小座標値Z", "最大座標値X", "最大座標値Y",
            "最大座標値Z", "ワーク材質名"}

    ''' <summary>
    ''' The boxes that shtPFile0 to shtPFile4 read for fieldName, for sheet slot 0 to 4.
    ''' </summary>
    Private Function fieldBoxes(ByVal slot As Integer) As TextBox()
        ' Builds a new array each call whose index follows fieldName, so fieldBoxes(slot)(i) shows
        ' fieldName(i); for example fieldBoxes(1)(6) is TextBox35, the 工程数 box of slot 1. Any slot
        ' above 3 gets the slot 4 boxes.
        Select Case slot
            Case 0
                Return New TextBox() {TextBox25, TextBox52, TextBox67, TextBox99, TextBox31, TextBox58, TextBox34, TextBox37,
                    TextBox61, TextBox40, TextBox64, TextBox28, TextBox55, TextBox70, TextBox73, TextBox79, TextBox82,
                    TextBox85, TextBox88, TextBox91, TextBox94, TextBox76}
            Case 1
                Return New TextBox() {TextBox26, TextBox53, TextBox68, TextBox100, TextBox32, TextBox59, TextBox35, TextBox38,
                    TextBox62, TextBox41, TextBox65, TextBox29, TextBox56, TextBox71, TextBox74, TextBox80, TextBox83,
                    TextBox86, TextBox89, TextBox92, TextBox95, TextBox77}
            Case 2
                Return New TextBox() {TextBox27, TextBox54, TextBox69, TextBox101, TextBox33, TextBox60, TextBox36, TextBox39,
                    TextBox63, TextBox42, TextBox66, TextBox30, TextBox57, TextBox72, TextBox75, TextBox81, TextBox84,
                    TextBox87, TextBox90, TextBox93, TextBox96, TextBox78}
            Case 3
                Return New TextBox() {TextBox102, TextBox103, TextBox104, TextBox105, TextBox106, TextBox107, TextBox108,
                    TextBox109, TextBox110, TextBox111, TextBox158, TextBox170, TextBox172, TextBox174, TextBox176,
                    TextBox178, TextBox180, TextBox182, TextBox184, TextBox186, TextBox188, TextBox190}
            Case Else
                Return New TextBox() {TextBox159, TextBox160, TextBox161, TextBox162, TextBox163, TextBox164, TextBox165,
                    TextBox166, TextBox167, TextBox168, TextBox169, TextBox171, TextBox173, TextBox175, TextBox177,
                    TextBox179, TextBox181, TextBox183, TextBox185, TextBox187, TextBox189, TextBox191}
        End Select
    End Function

    ''' <summary>
    ''' The ｼｰﾄNo labels over the two field columns of each sheet slot.
    ''' </summary>
    Private Function sheetLabels(ByVal slot As Integer) As Label()
        ' Indexes two array literals by slot, so slot must be 0 to 4; slot 3 gives Label87 and
        ' Label88.
        Return New Label() {New Label() {Label9, Label10, Label11, Label77, Label86}(slot),
                            New Label() {Label41, Label42, Label72, Label87, Label88}(slot)}
    End Function

    ''' <summary>
    ''' List l (0 to 4) is shown in listViews(l), with its area, attribute, 項目数 and ｼｰﾄNo at the
    ''' same index of the functions below.
    ''' </summary>
    Private Function listViews() As ListView()
        ' Like the functions after it, builds a fresh five-element array on each call, so callers
        ' index the result at once, as in listViews()(l).
        Return New ListView() {ListView1, ListView2, ListView3, ListView5, ListView6}
    End Function
    Private Function listAreas() As TextBox()
        Return New TextBox() {TextBox43, TextBox44, TextBox45, TextBox192, TextBox193}
    End Function
    Private Function listAttrLabels() As Label()
        Return New Label() {Label68, Label69, Label70, Label99, Label100}
    End Function
    Private Function listCntLabels() As Label()
        Return New Label() {Label53, Label54, Label55, Label91, Label92}
    End Function
    Private Function listSheetLabels() As Label()
        Return New Label() {Label62, Label63, Label64, Label95, Label96}
    End Function
    ''' <summary>
    ''' Picture slot b (0 to 4): its position box and its ｼｰﾄNo label.
    ''' </summary>
    Private Function bmpBoxes() As TextBox()
        Return New TextBox() {TextBox7, TextBox8, TextBox9, TextBox194, TextBox195}
    End Function
    Private Function bmpSheetLabels() As Label()
        Return New Label() {Label8, Label32, Label33, Label103, Label105}
    End Function

    ''' <summary>
    ''' Empties what a decode fills, back to the designer's values. The file boxes are left as
    ''' they are.
    ''' </summary>
    Private Sub gClear()
        ' ReDim without Preserve puts in new arrays with the same bounds, all zero or Nothing, so
        ' no value from the last decode is left in them.
        ReDim cycleCode(20)
        ReDim cycleName(20)
        ReDim cycleName2(20)
        ReDim cycleRet(20)
        ReDim cycleApp(20)
        ReDim cycleSht(20)
        ReDim sheetNo(10)
        ReDim attriNo(10)
        ReDim attriNoHtm(10)
        ReDim listSheetNo(10)
        ReDim listCnt(10)
        ReDim listFlag(10)
        ReDim listAttri(10)
        ReDim bmpSheetNo(10)
        ReDim qTable1(40)
        ReDim colData(40)
        ReDim qData(40, 5)
        noOfSheet = 0
        noOfList = 0
        noOfBmp = 0
        noOfQt = 0
        ' readFlag goes back to 0 so that, if the coming read fails, the data counts as not
        ' decoded.
        readFlag = 0

        ListView4.Items.Clear()
        ListView7.Items.Clear()
        Label31.Text = String.Empty
        For i = 0 To 4
            For Each tb As TextBox In fieldBoxes(i)
                tb.Text = String.Empty
            Next
            For Each lb As Label In sheetLabels(i)
                lb.Text = String.Empty
            Next
            listViews()(i).Items.Clear()
            listAreas()(i).Text = String.Empty
            listAttrLabels()(i).Text = String.Empty
            ' The first three count labels get a single space and the other two an empty string.
            listCntLabels()(i).Text = If(i < 3, " ", String.Empty)
            listSheetLabels()(i).Text = String.Empty
            ' Picture boxes show "---", the same mark that fieldsUnset uses for an unset field.
            bmpBoxes()(i).Text = "---"
            bmpSheetLabels()(i).Text = String.Empty
        Next
    End Sub

    ''' <summary>
    ''' Enables the inputs of the chosen mode and disables the other's.
    ''' </summary>
    Private Sub winSet()
        ' With RadioButton2 checked (PWS mode), the two PWS file boxes, their buttons and
        ' TextBox46 are enabled and the main/Excel inputs TextBox97, Button6, TextBox98 and
        ' Button7 are disabled; unchecked reverses all nine.
        Dim pws As Boolean = RadioButton2.Checked
        TextBox47.Enabled = pws
        Button5.Enabled = pws
        TextBox1.Enabled = pws
        Button1.Enabled = pws
        TextBox46.Enabled = pws
        TextBox97.Enabled = Not pws
        Button6.Enabled = Not pws
        TextBox98.Enabled = Not pws
        Button7.Enabled = Not pws
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' On Cancel the box keeps its text; the dialog is disposed either way.
    ''' </summary>
    Private Sub pickFile(ByVal box As TextBox)
        Dim dlg As New OpenFileDialog()
        If dlg.ShowDialog() = DialogResult.OK Then
            box.Text = dlg.FileName
        End If
        dlg.Dispose()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        pickFile(TextBox47)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        pickFile(TextBox1)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        pickFile(TextBox97)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        pickFile(TextBox98)
    End Sub

    ''' <summary>
    ''' パラメータ解読: reads the two PWS files, or in ﾊﾟﾗﾒｰﾀﾛｰﾄﾞ the main and Excel parameter
    ''' files, into the screen, arrays and counters that 変換処理 writes from.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Both files are checked before gClear, so a missing file leaves the previous decode on
        ' screen. AndAlso reads the second file only when the first had no bad line, and readFlag
        ' becomes 1 only if both did; a failed read leaves whatever was filled up to the bad line.
        If RadioButton2.Checked Then
            If Not checkFile(TextBox1.Text, "PWSのﾊﾟﾗﾒｰﾀ･ﾌｧｲﾙ") OrElse Not checkFile(TextBox47.Text, "pws iniファイル") Then
                Exit Sub
            End If
            gClear()
            If readPwsParam(TextBox1.Text) AndAlso readPwsIni(TextBox47.Text) Then
                readFlag = 1
            End If
        Else
            If Not checkFile(TextBox97.Text, "メインファイル") OrElse Not checkFile(TextBox98.Text, "Excelﾊﾟﾗﾒｰﾀ") Then
                Exit Sub
            End If
            gClear()
            If loadMainPFile(TextBox97.Text) AndAlso loadExcel(TextBox98.Text) Then
                readFlag = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' An empty name gives the 入力されていません warning and a name with no file gives the 存在しません one;
    ''' either way one message is shown and False is returned.
    ''' </summary>
    Private Function checkFile(ByVal fName As String, ByVal what As String) As Boolean
        If fName = String.Empty Then
            MessageBox.Show(what & "が入力されていません", "警告")
            Return False
        End If
        If Not IO.File.Exists(fName) Then
            MessageBox.Show(what & " " & fName & " が存在しません", "警告")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' The lines of a file, as every file of this program is read, without blank lines and lines
    ''' starting with '.
    ''' </summary>
    Private Function readLines(ByVal fName As String) As List(Of String)
        ' Reads with the platform's Default encoding. The blank test trims the line but the quote
        ' test does not, so a line with spaces before the quote, such as "  'note", is kept.
        Dim lines As New List(Of String)
        For Each aLine As String In IO.File.ReadAllLines(fName, System.Text.Encoding.Default)
            If aLine.Trim() <> String.Empty And Not aLine.StartsWith("'") Then
                lines.Add(aLine)
            End If
        Next
        Return lines
    End Function

    ''' <summary>
    ''' Always returns False, so a reader can show the message and stop in one step with Return
    ''' badLine(aLine).
    ''' </summary>
    Private Function badLine(ByVal aLine As String) As Boolean
        MessageBox.Show("解読できない行があります : " & aLine, "警告")
        Return False
    End Function

    ''' <summary>
    ''' A [基本情報] row: qTable1 and colData, and its ListView7 row with "---" for each sheet.
    ''' </summary>
    Private Sub addKihon(ByVal heading As String, ByVal data As String)
        ' noOfQt, before the increment, is both the array index and the index of the new ListView7
        ' row; the five "---" cells are the columns of sheet slots 0 to 4, which setSheetData
        ' overwrites at SubItems(3 + slot).
        qTable1(noOfQt) = heading
        colData(noOfQt) = data
        ListView7.Items.Add(New ListViewItem(New String() {(noOfQt + 1).ToString, heading, data, "---", "---", "---", "---", "---"}))
        noOfQt += 1
    End Sub

    ''' <summary>
    ''' Cycle row i from the fields f, its code at index c: code, name, retract, approach, shift.
    ''' name is the half-width name of cName, or with full the full-width one of cName2; a name
    ''' neither knows is kept in both.
    ''' </summary>
    Private Sub addCycle(ByVal i As Integer, ByVal f() As String, ByVal c As Integer, ByVal full As Boolean)
        ' For example, with full False and the name ﾎﾞｰﾘﾝｸﾞ/ﾀｯﾋﾟﾝｸﾞ, k is 1, so cycleName keeps
        ' the name as read and cycleName2 gets cName2(1), ボーリング/タッピング; with full True the lookup
        ' runs in cName2 and cName(k) fills cycleName.
        Dim name As String = f(c + 1).Trim
        Dim k As Integer = Array.IndexOf(If(full, cName2, cName), name)
        ' Callers test the code with IsNumeric before this conversion; i must be 0 to 20, the
        ' bounds of the cycle arrays.
        cycleCode(i) = CInt(f(c))
        cycleName(i) = If(full And k >= 0, cName(k), name)
        cycleName2(i) = If(Not full And k >= 0, cName2(k), name)
        cycleRet(i) = cycleData(f, c + 2)
        cycleApp(i) = cycleData(f, c + 3)
        cycleSht(i) = cycleData(f, c + 4)
        ' The list shows the name as read, not the converted one.
        ListView4.Items.Add(New ListViewItem(New String() {cycleCode(i).ToString, name, cycleRet(i).ToString, cycleApp(i).ToString, cycleSht(i).ToString}))
    End Sub

    ''' <summary>
    ''' A missing or blank field gives 0; for a PWS row of three fields, f(2) is the retract and
    ''' f(3) and f(4) lie past the end, so approach and shift are 0.
    ''' </summary>
    Private Function cycleData(ByVal f() As String, ByVal n As Integer) As Double
        If n >= f.Length OrElse f(n).Trim = String.Empty Then
            Return 0
        End If
        Return CDbl(f(n))
    End Function

    ''' <summary>
    ''' Starts sheet slot noOfSheet, with no attribute (2) until one is read.
    ''' </summary>
    Private Function addSheet() As Integer
        ' Returns the index of the new slot; callers check noOfSheet < 5 first because the screen
        ' has five slots.
        attriNo(noOfSheet) = 2
        noOfSheet += 1
        Return noOfSheet - 1
    End Function

    ''' <summary>
    ''' Every field of every sheet slot is "---" (not assigned) until a file names it.
    ''' </summary>
    Private Sub fieldsUnset()
        ' Unlike the empty text that gClear leaves, "---" marks a field that the file being read
        ' has not set.
        For i = 0 To 4
            For Each tb As TextBox In fieldBoxes(i)
                tb.Text = "---"
            Next
        Next
    End Sub

    Private Sub setSheetNo(ByVal slot As Integer, ByVal shNo As Integer)
        sheetNo(slot) = shNo
        For Each lb As Label In sheetLabels(slot)
            lb.Text = shNo.ToString
        Next
    End Sub

    ''' <summary>
    ''' A field of the sheet goes to its box, a [基本情報] heading to that row's cell of the sheet's
    ''' column; False when the name is neither.
    ''' </summary>
    Private Function setSheetData(ByVal slot As Integer, ByVal name As String, ByVal value As String) As Boolean
        ' fieldName is searched first, so a name that is both a field and a heading goes to the
        ' field box; an index from getKihon is used only when ListView7 already has that row, that
        ' is, when it is below noOfQt.
        Dim idx As Integer = Array.IndexOf(fieldName, name)
        If idx >= 0 Then
            fieldBoxes(slot)(idx).Text = value
            Return True
        End If
        idx = getKihon(name)
        If idx >= 0 And idx < noOfQt Then
            ListView7.Items(idx).SubItems(3 + slot).Text = value
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Starts list noOfList with its area; finishSheets gives it its sheet and attribute.
    ''' </summary>
    Private Function addList(ByVal area As String) As Integer
        ' Callers check noOfList < 5 first, since each list has one of five fixed sets of
        ' controls; the count label starts at "0".
        listAreas()(noOfList).Text = area
        listCntLabels()(noOfList).Text = "0"
        noOfList += 1
        Return noOfList - 1
    End Function

    ''' <summary>
    ''' Rows are numbered from 1 within their ListView, and listCnt(l) is set to that ListView's
    ''' item count.
    ''' </summary>
    Private Sub addListRow(ByVal l As Integer, ByVal name As String, ByVal column As String)
        Dim lv As ListView = listViews()(l)
        lv.Items.Add(New ListViewItem(New String() {(lv.Items.Count + 1).ToString, name, column}))
        listCnt(l) = lv.Items.Count
        listCntLabels()(l).Text = listCnt(l).ToString
    End Sub

    ''' <summary>
    ''' Gives each list and picture the sheet number of the slot it was read in, and each list
    ''' that sheet's attribute text; makeHtmlPFile takes the attributes read from attriNoHtm.
    ''' </summary>
    Private Sub finishSheets(ByVal listSlot As List(Of Integer), ByVal bmpSlot As List(Of Integer))
        ' Copied only after the whole file is read, so a 型式 or <PATH>/<TOOL> line that comes after
        ' a list still applies to it.
        Array.Copy(attriNo, attriNoHtm, attriNo.Length)
        For l = 0 To noOfList - 1
            ' listSlot(l) is the slot that was current when list l was added, since addList and
            ' listSlot.Add run together; for lists read in slots 0, 0 and 1 with sheetNo 3 and 7,
            ' listSheetNo becomes 3, 3, 7.
            listSheetNo(l) = sheetNo(listSlot(l))
            listSheetLabels()(l).Text = listSheetNo(l).ToString
            ' attriNo 0, 1 or 2 picks 操作, 工具 or no text.
            listAttrLabels()(l).Text = New String() {"操作", "工具", String.Empty}(attriNo(listSlot(l)))
        Next
        For b = 0 To noOfBmp - 1
            bmpSheetNo(b) = sheetNo(bmpSlot(b))
            bmpSheetLabels()(b).Text = bmpSheetNo(b).ToString
        Next
    End Sub

    ''' <summary>
    ''' PWS parameter file: TAB-separated [基本情報] rows (コントローラ to Label31) and [cycle] rows
    ''' code, name[, retract[, approach[, shift]]].
    ''' </summary>
    Private Function readPwsParam(ByVal fName As String) As Boolean
        ' mode stays empty until a section header, so any other line before the first header is a
        ' bad line.
        Dim mode As String = String.Empty
        Dim cnt As Integer = 0
        For Each aLine As String In readLines(fName)
            Dim f() As String = aLine.Split(TAB)
            If aLine.Trim = "[基本情報]" Or aLine.Trim = "[cycle]" Then
                mode = aLine.Trim
            ElseIf mode = "[基本情報]" And f.Length = 2 Then
                If f(0).Trim = "コントローラ" Then
                    Label31.Text = f(1).Trim
                Else
                    addKihon(f(0).Trim, f(1).Trim)
                End If
            ElseIf mode = "[cycle]" And f.Length >= 2 And f.Length <= 5 AndAlso IsNumeric(f(0)) AndAlso f.Skip(2).All(Function(x) x.Trim = String.Empty Or IsNumeric(x)) Then
                addCycle(cnt, f, 0, False)
                cnt += 1
            Else
                Return badLine(aLine)
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' PWS ini file: one section [Inf01] to [Inf05] a sheet, of key = value lines.
    ''' </summary>
    Private Function readPwsIni(ByVal fName As String) As Boolean
        ' slot stays -1 until the first [Inf section, so a key line before it is a bad line; l is
        ' the list that following rows join, -1 for none.
        Dim slot As Integer = -1
        Dim l As Integer = -1
        Dim listSlot As New List(Of Integer)
        Dim bmpSlot As New List(Of Integer)
        fieldsUnset()
        For Each aLine As String In readLines(fName)
            Dim eq As Integer = aLine.IndexOf("=")
            Dim key As String = If(eq < 0, aLine.Trim, aLine.Substring(0, eq).Trim)
            Dim value As String = If(eq < 0, String.Empty, aLine.Substring(eq + 1).Trim)
            ' Any line starting with [Inf opens a section, up to five; a sixth header has no "="
            ' and so becomes a bad line at the next test.
            If eq < 0 And key.StartsWith("[Inf") And noOfSheet < 5 Then
                slot = addSheet()
                ' Resetting l keeps the rows of one section from joining a list of the section
                ' before.
                l = -1
            ElseIf slot < 0 Or eq < 0 Then
                Return badLine(aLine)
            ElseIf key = "No." And IsNumeric(value) Then
                ' A non-numeric value falls through to the later tests.
                setSheetNo(slot, CInt(value))
            ElseIf key = "型式" And (value = "操作" Or value = "工具") Then
                ' Only 操作 and 工具 set the attribute here; any other 型式 value is passed on down the
                ' chain.
                attriNo(slot) = If(value = "操作", 0, 1)
            ElseIf key = "リストエリア" And noOfList < 5 Then
                ' From here on, key = value rows can join list l until the next section or the
                ' next リストエリア.
                l = addList(value)
                listSlot.Add(slot)
            ElseIf key = "画像位置" And noOfBmp < 5 Then
                bmpBoxes()(noOfBmp).Text = value
                noOfBmp += 1
                bmpSlot.Add(slot)
            ElseIf l >= 0 And getName(key) <> String.Empty And getColNo(value) >= 0 Then
                addListRow(l, getName(key), value)
            ElseIf Not setSheetData(slot, key, value) Then
                Return badLine(aLine)
            End If
        Next
        ' Reached only when every line was accepted.
        finishSheets(listSlot, bmpSlot)
        Return True
    End Function

    ''' <summary>
    ''' Main parameter file, as makeMainPFile writes it: [基本情報] rows heading = data and the
    ''' コントローラ row, [cycle] rows no, code, name[, retract[, approach[, shift]]] with the
    ''' full-width name. The empty rows it writes up to 20 are passed over.
    ''' </summary>
    Private Function loadMainPFile(ByVal fName As String) As Boolean
        ' Unlike readPwsParam, heading rows are heading = data and cycle rows are comma-separated
        ' with the row number first.
        Dim mode As String = String.Empty
        For Each aLine As String In readLines(fName)
            Dim eq As Integer = aLine.IndexOf("=")
            Dim f() As String = aLine.Split(","c)
            If aLine.Trim = "[基本情報]" Or aLine.Trim = "[cycle]" Then
                mode = aLine.Trim
            ElseIf mode = "[基本情報]" And eq > 0 Then
                If aLine.Substring(0, eq).Trim = "コントローラ" Then
                    Label31.Text = aLine.Substring(eq + 1).Trim
                Else
                    addKihon(aLine.Substring(0, eq).Trim, aLine.Substring(eq + 1).Trim)
                End If
            ElseIf mode = "[cycle]" And f.Length >= 3 And f.Length <= 6 AndAlso IsNumeric(f(0)) AndAlso IsNumeric(f(1)) AndAlso f.Skip(3).All(Function(x) x.Trim = String.Empty Or IsNumeric(x)) Then
                ' A cycle row has 3 to 6 fields, number and code numeric, the last three blank or
                ' numeric; a row with code 0 and no name is passed over. The row number, not the
                ' order, chooses the index: "2,86,ボーリング/タッピング,1" gives cycleCode(2) 86,
                ' cycleName(2) ﾎﾞｰﾘﾝｸﾞ/ﾀｯﾋﾟﾝｸﾞ, retract 1, and approach and shift 0.
                If CInt(f(1)) <> 0 Or f(2).Trim <> String.Empty Then
                    addCycle(CInt(f(0)), f, 1, True)
                End If
            Else
                Return badLine(aLine)
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Excel parameter file, as makeExcel writes it, read after the main file whose [基本情報]
    ''' headings it names: the template of [制御情報], then a sheet slot for each [sheetN].
    ''' </summary>
    Private Function loadExcel(ByVal fName As String) As Boolean
        ' slot, l and pic stay -1 until their first header; l is the current list and pic the
        ' current picture.
        Dim slot As Integer = -1
        Dim l As Integer = -1
        Dim pic As Integer = -1
        Dim listSlot As New List(Of Integer)
        Dim bmpSlot As New List(Of Integer)
        fieldsUnset()
        For Each aLine As String In readLines(fName)
            Dim t As String = aLine.Trim
            Dim cm As Integer = aLine.IndexOf(",")
            Dim key As String = If(cm < 0, t, aLine.Substring(0, cm).Trim)
            Dim value As String = If(cm < 0, String.Empty, aLine.Substring(cm + 1).Trim)
            ' setSheet2 writes the six coordinates without a comma after the label.
            Dim coord As Integer = -1
            ' Substring(6) is in range because t has at least 6 characters; the search covers only
            ' fieldName(15) to fieldName(20), the six coordinate names of six characters each, and
            ' returns the absolute index. For "最小座標値X 12.5", coord is 15 and the box gets "12.5".
            If t.Length >= 6 AndAlso Not t.Substring(6).TrimStart.StartsWith(",") Then
                coord = Array.IndexOf(fieldName, t.Substring(0, 6), 15, 6)
            End If
            ' Before the first sheet, any line with "=" after its first character is accepted;
            ' only 雛形ファイル is kept, in TextBox46.
            If slot < 0 And t.IndexOf("=") > 0 Then
                If t.Substring(0, t.IndexOf("=")).Trim = "雛形ファイル" Then
                    TextBox46.Text = t.Substring(t.IndexOf("=") + 1).Trim
                End If
            ElseIf t.StartsWith("[sheet") And t.EndsWith("]") AndAlso IsNumeric(t.Substring(6, t.Length - 7)) And noOfSheet < 5 Then
                slot = addSheet()
                setSheetNo(slot, CInt(t.Substring(6, t.Length - 7)))
                ' l and pic are reset so the rows of the new sheet start outside any list or
                ' picture.
                l = -1
                pic = -1
            ElseIf slot < 0 Then
                ' Before the first sheet, only the [制御情報] header and the "=" lines are accepted.
                If t <> "[制御情報]" Then
                    Return badLine(aLine)
                End If
            ElseIf t = "<PATH>" Or t = "<TOOL>" Then
                attriNo(slot) = If(t = "<PATH>", 0, 1)
            ElseIf t = "<Basic>" Then
                ' <Basic> ends the current list, so the rows after it are read as fields or
                ' headings again.
                l = -1
            ElseIf t.StartsWith("<List> Area =") And noOfList < 5 Then
                ' The area is the text after the first "=".
                l = addList(t.Substring(t.IndexOf("=") + 1).Trim)
                listSlot.Add(slot)
            ElseIf t = "<Graphics>" And noOfBmp < 5 Then
                ' pic marks the picture that a later 画像位置 row fills.
                pic = noOfBmp
                noOfBmp += 1
                bmpSlot.Add(slot)
            ElseIf pic >= 0 And key = "画像位置" Then
                ' Commas in the value become colons, e.g. the row 画像位置,B5,C10 gives B5:C10.
                bmpBoxes()(pic).Text = value.Replace(",", ":")
            ElseIf coord >= 0 And l < 0 Then
                ' A coordinate line counts as a field only outside a list.
                fieldBoxes(slot)(coord).Text = t.Substring(6).Trim
            ElseIf cm > 0 And l < 0 AndAlso setSheetData(slot, key, value) Then
                ' a field or a heading of the sheet
            ElseIf cm > 0 And noOfList < 5 Then
                ' listPFile writes no Area line for an area of "---": rows that are neither a
                ' field nor a heading are then the sheet's list.
                If l < 0 Then
                    ' A row that is neither a field nor a heading, before any Area line, starts a
                    ' list with area "---"; later rows join it until <Basic> or the next sheet.
                    l = addList("---")
                    listSlot.Add(slot)
                End If
                addListRow(l, key, value)
            Else
                ' A line of no known kind stops the read, which leaves readFlag at 0.
                Return badLine(aLine)
            End If
        Next
        ' Reached only when every line was accepted.
        finishSheets(listSlot, bmpSlot)
        Return True
    End Function
#End Region

End Class
