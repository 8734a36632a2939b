using System;
using FarPoint.Win;
using FarPoint.Win.Spread;
using System.IO;
using Microsoft.VisualBasic;

namespace RaltaBex
{
	class comH
	{
		//' 配列<STRING> mainFilesは jbmMain*.txt という名前のファイルを格納する。
		public static String[] mainFiles;
		
		public comH()
		{

		}

//' ***************************************************************************************************
//'       （システム共通関数群）
//' ***************************************************************************************************

		//' Shift-JISでの文字列の長さを求める。半角=1, 全角=2とカウント
		public static int getLeng(String data)
		{
			// A null argument is not caught here and fails at data.Length.
			if(data== "") {
				return 0;
			}
			int l=data.Length;
			int ll = 0;

			// Example: "aあ" counts 1 for "a" and 2 for "あ", giving 3.
			for(int i = 0; i<l; i++) {
				//  半角の文字コードは正数、全角の文字は負数になる。
				if(Strings.Asc(data.Substring(i,1))>=0) {
					ll++;
				} else {
					ll+=2;
				}
			}
			return ll;
		}

		//'---------------------------------------------------------------------------------------------------
		//' A=1,　Z=26, AA=27, BA=53…… 任意の自然数 N（1<= N）を EXCELの横軸セルのアルファベット使用文字列に変換する。
		//'---------------------------------------------------------------------------------------------------
		public static  String covNtoEx(int self)
		{
			if(self<= 0) {
				return "";
			}
			int m = self% 26;
			// Multiples of 26 must map to 'Z', not '@'. For 52, m becomes 26 ("Z"), then
			// (52-26)/26 = 1 gives "A", so the result is "AZ".
			if (m == 0) m = 26;
			String str = ((char)(m+ 64)).ToString();
			if(self==m) return str;

			// Trace for 53: m = 1 gives "A", then (53-1)/26 = 2 gives "B", which equals m and ends
			// the recursion, so the result is "BA".
			return covNtoEx((self-m) / 26) + str;
		}
		//'---------------------------------------------------------------------------------------------------
		//' EXCELの横軸セルのアルファベット(Ex)を自然数（N）に変換する。　Ex=BA, return N=53
		//'---------------------------------------------------------------------------------------------------
		public static int covExToN(String self)
		{
			int result= 0;
			if(self==null) return result;
			char[] ch = self.ToCharArray();
			// The leftmost letter gets the highest power of 26.
			int place = self.Length-1;
			foreach(char c in ch)
			{
				// Only uppercase A-Z map to 1..26. Lowercase, digits or symbols make the whole
				// result 0, as does an empty string.
				int m = c - 64;
				if(m<1 || m>26) return 0;
				// Trace for "BA": B = 2*26^1 = 52, A = 1*26^0 = 1, so the result is 53.
				result+= m * (int)Math.Pow(26, place--);
			}
			return result;
		}

		public static bool get_ExN(String exString ,ref String Ex, ref String N)
		{
			//' AAAA9999    判定不能の場合 falseを返す
			//' AAAA99  ESCAPEキーで EDIT CELLが閉じられた場合
			if(exString.Length<2) return false;
			// The input must be at least two characters, must not start with a digit and must end
			// with a digit. When it fails, Ex and N keep their previous values.
			if(exString[0]>= '0' && '9'>= exString[0]) return false;  // 先頭が数字で
			if(exString[exString.Length-1]< '0' || '9'< exString[exString.Length-1]) return false;  // 終わりがアルファベットなら


			String xs = ""; 
			String xn = "";
			// Every non-digit goes to Ex and every digit to N, in order, even when they alternate:
			// "A1B2" gives Ex "AB" and N "12".
			for(int i = 0; i<exString.Length; i++) {
				if(exString[i]< '0' ||  '9'< exString[ i]) {
					xs+= exString[i];
				} else {
					xn+= exString[i];
				}
			}
			Ex = xs; 
			N = xn;
			return true;
		}

		public static bool get_ExNN(String exString ,ref int ExN, ref int NN)
		{
			String a="",b="";
			// Example: "AB12" gives ExN = 28 and NN = 12. Lowercase letters pass get_ExN but make
			// ExN 0, and this still returns true.
			if(get_ExN(exString, ref a, ref b)) {
				ExN = covExToN(a);
				// int.Parse throws when the digit part is too long for an int.
				NN = int.Parse(b);
			} else {
				return false;
			}
			return true;
		}

		public static bool isAlfa(String st)
		{
			// Accepts only ASCII letters. An empty string returns true.
			for(int i = 0; i<st.Length; i++) {
				char aChar = st[i];
				if('A' <= aChar && aChar<= 'Z') {
					continue;
				} else if('a' <= aChar && aChar<= 'z') {
					continue;
				} else {
					return false;
				}
			}
			return true;
		}

		//' ***************************************************************************************************
		//'
		//'         ファイル入出力関係サブルーチン
		//'
		//' ***************************************************************************************************

		//'---------------------------------------------------------------------------------------------------
		//' ファイル名＝ mFile、 
		//' 項目数＝ 制御変数 colName()の要素数  ＝ noOfCol ・・値
		//' テキスト項目値＝ 制御変数 colName()の要素値
		//' 制御データの 数字値＝ 制御変数 colData()の要素値
		//'---------------------------------------------------------------------------------------------------

		//'---------------------------------------------------------------------------------------------------
		//' プログラムファイル（jbmMain*.txt）を読み、基本情報部の制御テキスト、制御データからなる1行情報を
		//' noOfCol件の要素とし、
		//' 制御変数名付けし 制御変数名 colName()の各配列に保存し、制御文章部の情報を1行情報を cycCnt件に従い、
		//' 各対応する要素配列 cycNo[]、 cycType[]、 cycName[]、 cycRetract[]、 cycApproch[]、cycShift[] に保存する。
		//' 制御変数名とは、制御テキストと、対応する制御データ対を総称する変数を指す。
		//' プログラムファイル（jbmMain*.txt）は例えば ^jbmMain*.txt のように 「jbmMain」と「.txt」で挟まれる ファイル名を指す
		//'---------------------------------------------------------------------------------------------------
		public static void mParRead(String mFile)
		{
			String[] darr;
			String aLine;
			// Stays -1 until the first section header, so any lines before it are skipped.
			int whichMode = -1;  //1:基本情報, 2:cycle
			int noOfDarr;
			using StreamReader sr = new StreamReader(mFile, System.Text.Encoding.Default);

			// Resetting the counts makes a new read overwrite from index 0. Entries past the new
			// counts stay in the arrays but lie outside the counts.
			noOfCol = 0;
			cycCnt = 0;

			while(sr.Peek()>= 0) {
				aLine = sr.ReadLine();
				//' 空白行 や コメント行は無視
				if(aLine==string.Empty || (aLine.Substring(0,1)== "'")) {
					continue;
				}

				// The header is found anywhere in the line, not only at its start.
				if(aLine.IndexOf("[基本情報]")>= 0) { 
					//文字列中に部分文字列が無ければ-1。　文字列中に部分文字列の開始位置(0～)を返す。
					whichMode= 1; // モード切換え
					continue;
				}
				if(aLine.IndexOf("[cycle]")>= 0) {
					whichMode= 2; // モード切換え
					continue;
				}

				//' 基本情報モード時の処理
				if(whichMode== 1) {
					// A line with no '=' leaves darr with one element, and darr[1] then throws.
					// Text after a second '=' is dropped.
					darr = aLine.Split('=');
					darr[0] = darr[0].Trim();
					darr[1] = darr[1].Trim();
					// The controller entry goes to contData, not to colName, and mFileOut writes
					// it separately after the other entries.
					if(darr[0]== "コントローラ") {
						contData = darr[1]; 
						continue;
					}
					// colName and colData hold 50 entries, and a 51st entry throws.
					colName[noOfCol]   = darr[0];
					colData[noOfCol]   = darr[1];
					noOfCol++;
				}

				//' cycleモード時の処理
				if(whichMode== 2) {
					darr = aLine.Split(',');
					noOfDarr = darr.Length;
					for(int i = 0; i<noOfDarr; i++) {
						darr[i] = darr[i].Trim();
					}
					// The cycle arrays hold 20 rows. Convert.ToInt32 throws on a non-numeric
					// number or type field.
					cycNo[cycCnt] = Convert.ToInt32(darr[0]);
					cycType[cycCnt] = Convert.ToInt32(darr[1]);
					cycName[cycCnt] = darr[2];
					// bigData marks a missing value. Empty or absent trailing fields keep it.
					cycRetract[cycCnt] = bigData;
					cycApproach[cycCnt] = bigData;
					cycShift[cycCnt] = bigData;
					// Example: "1, 5, 穴あけ, 2.5" gives cycRetract 2.5, while cycApproach and
					// cycShift stay bigData.
					if(noOfDarr >= 4) {
						if(darr[3]== string.Empty) {
							cycRetract[cycCnt] = bigData;
						} else {
							cycRetract[cycCnt] = Convert.ToDouble(darr[3]);
						}
					}
					if(noOfDarr >= 5) {
						if(darr[4]== string.Empty) {
							cycApproach[cycCnt] = bigData;
						} else {
							cycApproach[cycCnt] = Convert.ToDouble(darr[4]);
						}
					}
					// Shift is read only when the row has exactly six fields. A row with more
					// fields keeps bigData for shift.
					if(noOfDarr == 6) {
						if(darr[5]== string.Empty) {
							cycShift[cycCnt] = bigData;
						} else {
							cycShift[cycCnt] = Convert.ToDouble(darr[5]);				
						}
					}
					cycCnt = cycCnt + 1;
				}
			} //' while EOF
			sr.Close();
			sr.Dispose();
		}

		//'---------------------------------------------------------------------------------------------------
		//' path付きのファイル名から、ファイル名部分を切り出して返す。
		//'---------------------------------------------------------------------------------------------------
		public static string makeFileName(string pathFName)
		{
			return Path.GetFileName(pathFName);
		}

		//' **************************************************************** jbmMain*.txt に関する処理
		public static void setMainFileTable()
		{
			// Looks up matching files in the folder held by Form1.path and stores their paths for
			// later use.
			mainFiles = Directory.GetFiles(Form1.path, "jbmMain*.txt");
		}

		//'---------------------------------------------------------------------------------------------------
		//' 制御用パラメータデータをファイルに出力。
		//'---------------------------------------------------------------------------------------------------
		public static bool mFileOut(String mFile)
		{
			using StreamWriter sw = new StreamWriter(mFile, false, System.Text.Encoding.Default);

			String lineSen = "'-----------------------------------------------------------------";
			String aLine = string.Empty;
			String aTxt = string.Empty;
			String asc = string.Empty;
			String wn = string.Empty;
			String ln = string.Empty;

			//' ファイル先頭部の表題ヘッダー記録出力 
			sw.WriteLine(sen2);
			aLine = "'* fileName = " + mFile;
			int wl = getLeng(aLine);
			// Pads to 90 width units so the closing '*' lines up with the frame lines. A longer
			// line gets " *" and stays unaligned.
			int spc = 90 - wl;
			if(spc< 0) {
				aLine+= " *";
			} else {
				aLine+= Strings.Space(spc) + "*";
			}
			sw.WriteLine(aLine);

			sw.WriteLine(sen1);
			sw.WriteLine("'* このファイルは加工指示書の穴明けファイルをカスタマイズするためのパラメータ             *");
			sw.WriteLine("'* ファイルです。                                                                         *");
			sw.WriteLine("'* このデータを修正する事で出力を自由に変更する事が可能となり,加工指示書の                *");
			sw.WriteLine("'* インタープリター部分で実行時に解読解読されます。よって、オンラインのまま               *");
			sw.WriteLine("'* 任意のエディターで修正しながらデバックすることが可能です。                             *");
			sw.WriteLine(sen1);
			aLine = "'*  このファイルの作成、更新の日付と時間 : " + DateAndTime.Now;
			wl = getLeng(aLine);
			// This line has no check that the width stays below 90.
			aLine+= Strings.Space(90 - wl) + "*";
			sw.WriteLine(aLine);
			sw.WriteLine(sen2);

			sw.WriteLine("");
			sw.WriteLine("");

			//' "[基本情報]" 記録 
			sw.WriteLine("[基本情報]");
			int ix = 0;
			aLine = string.Empty;
			for(int i = 0; i < noOfCol; i++) {
				aLine = colName[i];
				// Names are padded to 13 width units so that '=' lines up: "品名" (width 4) gets 9
				// spaces. A longer name gets no padding.
				ix = 13 - getLeng(aLine);

				if(ix > 0) {
					aLine+= Strings.Space(ix);
				}
				sw.WriteLine(aLine + "= " + colData[i]);
			}
			// Written last, and on the next read mParRead stores it in contData again.
			sw.WriteLine("コントローラ = " + contData);


			sw.WriteLine("");
			sw.WriteLine("[cycle]");
			sw.WriteLine("");


			//' cycle の記録
			for(int i = 0; i < cycCnt; i++) {
				// Number and type fields are padded to 6 characters, so "12," becomes "12,   ".
				aLine = cycNo[i] + ",";
				aLine = aLine.PadRight(6);

				aTxt = cycType[i] + ",";
				aTxt = aTxt.PadRight(6);

				asc = cycName[i];
				wl = getLeng(asc);
				// The name is padded to 22 units; a longer name is written as it is. The fields
				// after it are added with ',' directly after the padding.
				if(wl < 22) {
					asc+= Strings.Space(22 - wl);
				}

				wn = aLine + aTxt + asc;

				// Only types 4, 5, 6, 8, 9, 10 and 11 append values. Any other type writes just
				// number, type and name.
				switch (cycType[i]) {
				case 5:
					ln = Convert.ToString(cycRetract[i]);
					// Whole values get ".0": 3 is written as "3.0", and an unset bigData as
					// "-99999.0".
					if(ln.IndexOf(".")== - 1) {
						ln+= ".0";
					}
					wn = wn + "," + ln;
					break;
				case 6:
					ln = Convert.ToString(cycRetract[i]);
					if(ln.IndexOf(".")== - 1) {
						ln+= ".0";
					}
					wn = wn + "," + ln;
					break;
				case 8:
					ln = Convert.ToString(cycRetract[i]);
					if(ln.IndexOf(".")== - 1) {
						ln+= ".0";
					}
					wn = wn + "," + ln;
					break;
				case 10:
					ln = Convert.ToString(cycRetract[i]);
					if(ln.IndexOf(".")== - 1) {
						ln+= ".0";
					}
					wn = wn + "," + ln;
					break;
				case 11:
					ln = Convert.ToString(cycRetract[i]);
					if(ln.IndexOf(".")== - 1) {
						ln+= ".0";
					}
					wn = wn + "," + ln;
					break;
				case 9:
					ln = Convert.ToString(cycRetract[i]);
					if(ln.IndexOf(".")== - 1) {
						ln+= ".0";
					}
					wn = wn + "," + ln.PadRight(5);
					ln = Convert.ToString(cycApproach[i]);
					if(ln.IndexOf(".")== -1) {
						ln+= ".0";
					}
					wn = wn + "," + ln;
					break;
				case 4:
					ln = Convert.ToString(cycShift[i]);
					if(ln.IndexOf(".")== - 1) {
						ln+= ".0";
					}
					// The two blank fields make six fields in all, so mParRead reads fields 3 and
					// 4 as empty (bigData) and field 5 as the shift.
					wn = wn + ",     ,     ," + ln;
					break;
				}

				// Removes the name padding left at the end when no values follow the name.
				wn = wn.Trim();
				sw.WriteLine(wn);
			}

			sw.WriteLine(lineSen);
			sw.WriteLine("");
			sw.WriteLine("");
			sw.Close();
			sw.Dispose();

			// Always returns true. Errors from the writer surface as exceptions.
			return true;
		}


		//' データファイルのファイル名などの識別・チェック
		public static bool isOkFname(String path, String pattrn, String ext)
		{
			// The prefix must be at index 0 of the string as given, so a path with a directory in
			// front does not pass. Each check shows a message box and stops at the first failure.
			if(path.IndexOf(pattrn) != 0){ // 先頭に一致
				System.Windows.Forms.MessageBox.Show("ファイル名は、" + pattrn + "　で始まる必要があります。");
				return false;
			}

			// The extension comparison is case-sensitive, so ".TXT" does not match ".txt".
			if(Path.GetExtension(path) != ext) {
				System.Windows.Forms.MessageBox.Show("このファイルの拡張子は、" + ext + " である必要があります。");
				return false;
			}

			return true;
		}

		/// <summary>
		/// Each instance copies the word-list lengths. The static arrays are already set by then,
		/// so these hold their sizes.
		/// </summary>
		public int gLeng = gWord.Length;
		public int kLeng = kWord.Length;
		public int tLeng = tWord.Length;

		public static String[] gWord = new String[] {
			"日付", "日付と時間", "ログインユーザー名", "PC名", "MCXファイル名", "MCXパス名", "NCパス名",
			"マシンファイル名", "マシンパス名", "ポストファイル名", "ポストパス名", "ワーク材質名", "工程数",
			"使用工具数", "全工程加工時間", "全切削距離", "総早送り距離",
			"最小座標値X", "最小座標値Y", "最小座標値Z", "最大座標値X", "最大座標値Y", "最大座標値Z",
			"最小値X", "最小値Y", "最小値Z", "最大値X", "最大値Y", "最大値Z",
			"ストック形状X(直径)", "ストック形状Y(長さ)", "ストック形状Z",
			"ストック原点X", "ストック原点Y", "ストック原点Z", "プログラム番号", "NCIファイル名", "BLANK"
		};
		public static String[] kWord = new String[] {
			"出力番号", "工程番号", "プログラム番号", "NCIファイル名", "NCIパス名", "加工名称", "コメント",
			"グループ名", "先端補正", "径補正", "補正方向", "アクティブ主軸", "タレット", "切込みピッチ",
			"追込みピッチ", "仕上げ代XY", "仕上げ代Z", "移動高さ", "退避高さ", "送り平面", "切削基準面",
			"深さ", "切削方法", "トータル公差", "ワーク座標系", "クーラント", "主軸回転数", "回転速度タイプ",
			"最高主軸回転数", "送り速度", "切込送り", "退避送り", "送り速度単位", "切込送り単位", "退避送り単位",
			"最小円弧", "加工時間", "切削時間", "早送り時間", "切削距離", "早送り距離", "以降のペック",
			"ペッククリアランス", "退避量", "ドウェル", "シフト",
			"整数変数1", "整数変数2", "整数変数3", "整数変数4", "整数変数5",
			"整数変数6", "整数変数7", "整数変数8", "整数変数9", "整数変数10",
			"実数変数1", "実数変数2", "実数変数3", "実数変数4", "実数変数5",
			"実数変数6", "実数変数7", "実数変数8", "実数変数9", "実数変数10",
			"ホームポジションX", "ホームポジションY", "ホームポジションZ",
			"リファレンス点X", "リファレンス点Y", "リファレンス点Z",
			"最小座標値X", "最小座標値Y", "最小座標値Z", "最大座標値X", "最大座標値Y", "最大座標値Z",
			"工具平面", "工具番号", "工具長補正番号", "工具径補正番号", "工具直径", "工具半径",
			"工具コーナー半径", "工具タイプ", "工具材質", "工具名", "工具刃数", "工具刃先角度", "工具全長",
			"工具刃長", "工具首下長", "工具軸直径", "ホルダ直径", "ホルダ長", "ホルダ名", "チップ名",
			"ステーション番号", "メーカー工具コメント", "チャック", "工具切削距離", "工具切削時間",
			"工具早送り距離", "工具早送り時間", "工具アイコン", "シャンク径", "BLANK",
			"最小値X", "最小値Y", "最小値Z", "最大値X", "最大値Y", "最大値Z",
			"Mill工具図", "旋盤工具図", "旋盤ホルダ図", "旋盤チップ図", "軸置換", "アセンブリ名",
			"強制工具交換", "選択穴数", "ツールパス画像"
		};
		public static String[] tWord = new String[] {
			"工具番号", "工具長補正番号", "工具径補正番号", "工具直径", "工具半径", "工具コーナー半径",
			"工具タイプ", "工具材質", "工具名", "工具刃数", "工具刃先角度", "工具全長", "工具刃長",
			"工具首下長", "工具軸直径", "ホルダ直径", "ホルダ長", "ホルダ名", "チップ名", "ステーション番号",
			"メーカー工具コメント", "チャック", "工具切削距離", "工具切削時間", "工具早送り距離",
			"工具早送り時間", "工具アイコン", "シャンク径", "Mill工具図", "旋盤工具図", "旋盤ホルダ図",
			"旋盤チップ図", "アセンブリ名", "BLANK"
		};

		public static int cb4Flag = 0, cb5Flag = 0, cb6Flag = 0, cb10Flag = 0, cb11Flag = 0;
		/// <summary>
		/// Fixed capacities: 50 entries for [基本情報] and 20 for [cycle]. noOfCol and cycCnt give the
		/// part in use.
		/// </summary>
		public static String[] colName= new String[50];
		public static String[] colData = new String[50];
		public static int noOfCol = 0;
		public static int[] cycNo = new int[20];
		public static int[] cycType = new int[20];
		public static String[] cycName = new String[20];
		public static double[] cycRetract = new double[20];
		public static double[] cycApproach = new double[20];
		public static double[] cycShift = new double[20];
		public static int cycCnt = 0;

		/// tag of  [基本情報]
		public static String tyuban = string.Empty;
		public static String kataban = string.Empty;
		public static String hinmei = string.Empty;
		public static String buhinmei = string.Empty;
		public static String sakuseisya = string.Empty;
		public static String seiban = string.Empty;
		public static String zaisitu = string.Empty;
		public static String zsunpou = string.Empty;
		public static String kyakusaki = string.Empty;
		public static String kisyumei = string.Empty;
		public static String yobi = string.Empty;
		public static String contData = string.Empty;

		/// <summary>
		/// This sentinel is also what mFileOut writes for an unset value.
		/// </summary>
		public static double bigData = -99999;
		/// <summary>
		/// The default name fits the jbmMain*.txt pattern that setMainFileTable searches for.
		/// </summary>
		public static String mFileStr = "jbmMain1.txt";

		/// <summary>
		/// Frame lines for the header box that mFileOut writes, and the width the padded header
		/// lines are aligned to.
		/// </summary>
		public static String sen2 = "'*========================================================================================*";
		public static String sen1 = "'*----------------------------------------------------------------------------------------*";
	}
}
