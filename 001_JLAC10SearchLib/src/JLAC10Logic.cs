/*
 * Loads two XML master files into typed DataSets held in memory and answers keyword and code
 * lookups against them. Init must succeed before any query; each query first clears the shared
 * error code, and returns null with "LE30001" if Init has not succeeded. A keyword search finds
 * matching index-term rows, climbs two parent relations to collect 17-digit codes, then keeps the
 * master rows with those codes. The error code and the initialization flag are static, so all
 * instances share them, while each instance holds its own DataSets.
 */
using System;
using System.Collections;
using System.IO;
using System.Data;
using System.Xml;

namespace JLAC10SearchLib
{
	public class JLAC10Logic {

		/// <summary>
		/// Static, so GetLastErrorCode reports the code set by whichever instance ran last; ""
		/// means that call raised no error.
		/// </summary>
		private static string g_ErrorCode;
		/// <summary>
		/// Set only by a successful Init; every query checks it before touching the DataSets.
		/// </summary>
		private static bool   g_Initialize = false;

		// 一時メモリ上にデータセットを保持する。
		private	JLAC10MasterDataSet g_JLAC10MasterDataSet = new JLAC10MasterDataSet();
		/// <summary>
		/// Filled by Init from the index file; JLAC10Search selects from its term table and walks
		/// its relations.
		/// </summary>
		private JLAC10IndexDataSet  g_IndexMasterDataSet  = new JLAC10IndexDataSet();
		
		/// <summary>
		/// ロジック処理で使用する辞書、マスターファイルを検索用のオブジェクトに
		/// ロードするメソッドです。
		/// 
		/// string   strMSTFile         辞書マスターファイル(JLAC10マスターファイル[JLAC10_Master.xml])
		/// string   strIDXFile         索引用語マスターファイル(検索用索引用語マスターファイル[JLAC10_Index.xml])
		/// 
		/// bool     True               成功
		/// bool     False              失敗
		/// </summary>
		public bool Init( string strMSTFile, string strIDXFile ) 
        {
			// エラーコードをクリアする
			g_ErrorCode = "";

			// ファイルが存在しない場合は、falseを返す。
			if(File.Exists(strMSTFile) == false) 
			{
				g_ErrorCode = "LE00001";
				return false;
			}
			// Both files are checked before either is loaded, so a missing index file returns
			// false with nothing read.
			if(File.Exists(strIDXFile) == false) 
			{
				g_ErrorCode = "LE00002";
				return false;
			}

            // 辞書マスターファイルを読み込む
            XmlDataDocument xmldoc = new XmlDataDocument(g_JLAC10MasterDataSet);
			// The XmlDataDocument is bound to the DataSet, so Load fills the typed tables directly
			// from the XML.
			xmldoc.Load(strMSTFile);

			// 索引用語マスターファイルを読み込む
			XmlDataDocument xmldoc2 = new XmlDataDocument(g_IndexMasterDataSet);
			xmldoc2.Load(strIDXFile);

			// Reached only after both loads return; an exception from Load leaves the flag unset.
			g_Initialize = true;

			return true;

        }

		/// <summary>
		/// キーワードを入力し、該当するJLAC10マスターデータテーブルを返却します。
		/// 
		/// string                     strKeyword           検索キーワード     (e.g. "血清 AST *mio*" 等)
		/// JLAC10MasterDataTable      DataTable            辞書マスターデータテーブル
		/// null               　　                          失敗
		/// </summary>
		public JLAC10MasterDataSet.JLAC10MasterDatasDataTable JLAC10Search(string strKeyword)
		{
			// エラーコードをクリアする
			g_ErrorCode = "";

			if(g_Initialize == false) 
			{
				g_ErrorCode = "LE30001";
				return null;
			}

			JLAC10MasterDataSet.JLAC10MasterDatasDataTable ret = new JLAC10MasterDataSet.JLAC10MasterDatasDataTable();

            // アクセスが重複しないように、管理するコレクション
            // プライマリはKeyとしても使用します。
			Hashtable hs = new Hashtable();

			//
			// 全角半角変換処理
			//
			string strSearch = JLAC10Utility.ConvAllForJLAC10(strKeyword);

			// Each space-separated term becomes one LIKE condition, and all are joined with AND,
			// so every term must match the same index-term row.
			String[] arrSearch = strSearch.Split(' ');
			string strSearchWhere = "";

			for(int i = 0; i < (arrSearch.Length); i++)
			{
				strSearch  = arrSearch[i];
				// ワイルドカードのみの場合、ワイルドカードのままにしておく
				if(strSearch.StartsWith("*") && strSearch.EndsWith("*"))
				{
					// "*" and "**" are shorter than 3 characters and become "%", matching any
					// term; "*mio*" becomes "%mio%".
					if(strSearch.Length < 3){
						strSearch = "%";
					}
					else{
						strSearch = "%" + JLAC10Utility.EscForLike(strSearch.Substring(1, (strSearch.Length-2))) + "%";
					}
				}
				else if(strSearch.StartsWith("*") )
				{
					// "*mio" becomes "%mio", a suffix match.
					strSearch = "%" + JLAC10Utility.EscForLike((strSearch.Substring(1)));
				}
				else if(strSearch.EndsWith("*") )
				{
					// "mio*" becomes "mio%", a prefix match.
					strSearch = JLAC10Utility.EscForLike(strSearch.Substring(0, strSearch.Length-1)) + "%";
				}
				else
				{
					// A term without stars is treated like "*term*", a contains match.
					strSearch = "%" + JLAC10Utility.EscForLike(strSearch) + "%";
				}

				strSearchWhere = strSearchWhere + " 検索用索引用語_Column Like '"+ strSearch + "' AND";
			}

			// 末尾の"AND"を取り除く。
			strSearchWhere = strSearchWhere.Substring(0, strSearchWhere.Length - 3);

			// 選択
			JLAC10IndexDataSet.検索用索引用語Row[] drIndexTerms = (JLAC10IndexDataSet.検索用索引用語Row[])g_IndexMasterDataSet.検索用索引用語.Select(strSearchWhere);

			// No match gives an empty table, not null, with "LE10002" set.
			if(drIndexTerms.Length == 0)
			{
				g_ErrorCode = "LE10002";
				return ret;
			}

			for(int i=0; i < drIndexTerms.Length; i++)
			{
				// Climbs from the index term to its search item and then to the index data row
				// that holds the code; the relation names must match the DataSet schema.
				JLAC10IndexDataSet.JLAC10IndexMasterSearchItemsRow drSearchItem = (JLAC10IndexDataSet.JLAC10IndexMasterSearchItemsRow)drIndexTerms[i].GetParentRow(g_IndexMasterDataSet.Relations["JLAC10IndexMasterSearchItems_検索用索引用語"]);
				JLAC10IndexDataSet.JLAC10IndexMasterDatasRow   drIndexData = (JLAC10IndexDataSet.JLAC10IndexMasterDatasRow)  drSearchItem.GetParentRow(g_IndexMasterDataSet.Relations["JLAC10IndexMasterDatas_JLAC10IndexMasterSearchItems"]);

				// Several terms can lead to the same code, so the Hashtable keeps each code once.
				if( hs.ContainsKey(drIndexData.JLAC10コード17桁) == false )
				{
					hs.Add(drIndexData.JLAC10コード17桁, drIndexData.JLAC10コード17桁);
				}
			}

			// 選択
			String strSort = "分析物_コード, 結果識別_共通_コード, 材料_コード";
			DataRow[] drs;
			// Rows whose 変更区分 is '1' are excluded, and the sort sets the order of the returned
			// rows.
			string strSQL = "変更区分 <> '1'";

			drs = g_JLAC10MasterDataSet.JLAC10MasterDatas.Select(strSQL, strSort);

			foreach(DataRow dr in drs) 
			{
				JLAC10MasterDataSet.JLAC10MasterDatasRow drJLAC10 = (JLAC10MasterDataSet.JLAC10MasterDatasRow)dr;

				// Output follows the master sort order, not the order in which index terms
				// matched.
				if( hs.ContainsKey(drJLAC10.JLAC10コード17桁) == true )
				{
					ret.ImportRow(drJLAC10);
				}
			}

			return ret;
		}


		/// <summary>
		/// JLAC10コードを入力し、索引用語テーブルを返却します。
		/// 
		/// string                     strJLAC10            JLAC10コード       (e.g. "11037000901000008" 等)
		/// 索引用語DataTable          DataTable            索引用語テーブル
		/// null               　　                          失敗
		/// </summary>
		public JLAC10MasterDataSet.索引用語DataTable GetJLAC10Indexes(string strJLAC10)
		{
			// エラーコードをクリアする
			g_ErrorCode = "";

			if(g_Initialize == false) 
			{
				g_ErrorCode = "LE30001";
				return null;
			}

            // 検索条件を作る
			string strSQL = "JLAC10コード17桁='" + (strJLAC10 ?? "").Replace("'", "''") + "'";

			// 選択
			JLAC10MasterDataSet.JLAC10MasterDatasRow[] drjlac10s = (JLAC10MasterDataSet.JLAC10MasterDatasRow[])g_JLAC10MasterDataSet.JLAC10MasterDatas.Select(strSQL);

			// An unknown code gives null with "LE10001".
			if(drjlac10s.Length == 0)
			{
				g_ErrorCode = "LE10001";
				return null;
			}

			JLAC10MasterDataSet.索引用語DataTable drJLACind = new JLAC10MasterDataSet.索引用語DataTable();

			// Only the first matching master row and its first index-list row are used.
			foreach(JLAC10MasterDataSet.索引用語Row dr in drjlac10s[0].GetIndexListRows()[0].Get索引用語Rows()) 
			{
				drJLACind.ImportRow(dr);
			}

			JLAC10MasterDataSet.索引用語DataTable drJLACsort = new JLAC10MasterDataSet.索引用語DataTable();

			// Rows are copied a second time in 索引用語_Column order, because ImportRow keeps
			// insertion order.
			foreach(DataRow drsort in drJLACind.Select(null, "索引用語_Column")) 
			{
				drJLACsort.ImportRow(drsort);
			}

			return drJLACsort;

		}


		/// <summary>
		/// JLAC10マスターテーブルの複製を返却します。
		/// 
		/// JLAC10MasterDataTable      JLAC10マスターテーブル
		/// null               　　                          失敗
		/// </summary>
		public JLAC10MasterDataSet.JLAC10MasterDataTable GetJLAC10MasterAll()
		{
			// エラーコードをクリアする
			g_ErrorCode = "";

			if(g_Initialize == false) 
			{
				g_ErrorCode = "LE30001";
				return null;
			}

			// Copy returns a separate table, so the caller's changes do not touch the loaded
			// master.
			return (JLAC10MasterDataSet.JLAC10MasterDataTable)g_JLAC10MasterDataSet.JLAC10Master.Copy( );
		}


		/// <summary>
		/// JLAC10索引マスターテーブルの複製を返却します。
		/// 
		/// JLAC10IndexDataTable       JLAC10索引マスターテーブル
		/// null               　　                          失敗
		/// </summary>
		public JLAC10IndexDataSet.JLAC10IndexDataTable GetJLAC10MasterIndexAll()
		{
			// エラーコードをクリアする
			g_ErrorCode = "";

			if(g_Initialize == false) 
			{
				g_ErrorCode = "LE30001";
				return null;
			}

			return (JLAC10IndexDataSet.JLAC10IndexDataTable)g_IndexMasterDataSet.JLAC10Index.Copy( );
		}


		/// <summary>
		/// JLAC10マスターのバージョンを返却します。
		/// 
		/// string             成功                          JLAC10マスターバージョン
		/// null               　　                          失敗
		/// </summary>
		public string GetJLAC10MasterVersion()
		{
			// エラーコードをクリアする
			g_ErrorCode = "";

			if(g_Initialize == false) 
			{
				g_ErrorCode = "LE30001";
				return null;
			}

			// Returns the first column of the first version row as text.
			return g_JLAC10MasterDataSet.JLAC10MasterVersion.Select()[0][0].ToString();
		}


		/// <summary>
		/// 最後に発生したエラーコードを返却するメソッドです。
		/// 
		/// string   最終エラーコード
		/// ""       無し
		/// </summary>
		public static string GetLastErrorCode() 
        {
            // Has no initialization check, so it can be called at any time.
            return g_ErrorCode;
        }
    }
}
