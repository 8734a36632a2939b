Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'NCDのﾌｧｲﾙを読む
    Dim TAB As String = ControlChars.Tab

    Dim readFlag As Integer = 0

    ''' <summary>
    ''' Index 0 is column A, so col(n) gives the letter of the (n+1)th spreadsheet column. The 130
    ''' entries run from A to DZ, and an index above 129 throws IndexOutOfRangeException.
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
    ''' These are the field codes for one operation. name2 holds the heading for the code at the
    ''' same index, so both arrays must keep their 97 entries in the same order. Inserting or
    ''' removing a code here shifts every heading after it.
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
    ''' The headings follow the same order as name1, so edit the two arrays together.
    ''' </summary>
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
                "整数変数2",
                "整数変数4",
                "整数変数5",
                "整数変数6",
                "整数変数7",
                "整数変数8",
                "整数変数9",
                "整数変数10",
            "実数変数1",
            "実数変数2",
                "実数変数2",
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
    ''' These arrays are declared with upper bound 20, so each one holds 21 slots, indexes 0 to 20.
    ''' </summary>
    Dim cycleName(20) As String
    Dim cycleName2(20) As String
    Dim cycleRet(20) As Double
    Dim cycleApp(20) As Double
    Dim cycleSht(20) As Double

    ''' <summary>
    ''' These are eleven cycle names in half-width katakana. cName2 lists the same cycles in the
    ''' same order in full-width form, so one index picks the same cycle in both arrays.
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
    ''' This array must stay parallel to cName, entry for entry.
    ''' </summary>
    Public cName2() As String = {
            "ドリル",
            "ボーリング/タッピング",
            "ファインボーリング",
            "バックボーリング",
            "深穴",
            "高速深穴",
            "深穴タッピングﾞ",
            "高速深穴タッピング",
            "G73_01",
            "G83_01",
            "G83_02"}

    Public bigData As Double = -99999
    ''' <summary>
    ''' VB array bounds are inclusive, so each array declared with (10) has 11 slots, indexes 0 to
    ''' 10.
    ''' </summary>
    Public sheetNo(10) As Integer       'Infxx()→"No."を含む行がシート番号
    Public attriNo(10) As Integer   'infxx()→"型式"を含むシートの読み飛ばし行数、その行の属性はhtm(x)で分析
    Public attriNoHtm(10) As Integer    'attriNoをhtm(x)にしたもの
    Public noOfSheet As Integer = 0     'シート数=変数宣言して挿入した後に印刷を参考にして削除する

    Public pathG As String = "C:\mcamx4\chooks\PelrobexTpList"     '工程リスト用ファイルのパス
    Public listSheetNo(10) As Integer
    Public listCnt(10) As Integer
    Public listFlag(10) As Integer  '工程LIST 出力時のカラムの種類を判断する補助
    Public listAttri(10) As String
    Public noOfList As Integer

    Public bmpSheetNo(10) As Integer
    Public noOfBmp As Integer

    ''' <summary>
    ''' With upper bound 20, each cycle array holds 21 entries.
    ''' </summary>
    Public cycNo(20) As Integer
    Public cycType(20) As Integer
    Public cycName(20) As String
    Public cycRetract(20) As Double
    Public cycApproach(20) As Double
    Public cycShift(20) As Double

    ''' <summary>
    ''' Bound 40 gives 41 heading slots, indexes 0 to 40.
    ''' </summary>
    Public qTable1(40) As String    '品質表の列見出し:元データ：書き込むときはX5などの記号を書く
    Public colData(40) As String
    ''' <summary>
    ''' The table has 41 rows by 6 columns, indexes (0 to 40, 0 to 5).
    ''' </summary>
    Public qData(40, 5) As String   '品質表＝列見出し＋値
    Public noOfQt As Integer    '品質表の見出しの数

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even when disposing components throws.
        Try
            ' components is disposed only on an explicit Dispose call, because on the finalizer
            ' path (disposing False) other managed objects must not be touched. It is Nothing when
            ' the form has no designer components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
