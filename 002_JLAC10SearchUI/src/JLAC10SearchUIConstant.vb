''' <summary>
''' Constants shared by the search UI: display flags, return codes, the INI file name, screen text
''' and INI keys. g_INI_File is a Dictionary with the default comparer, so a key matches only its
''' exact, case-sensitive text; renaming one stops existing INI files from supplying it.
''' </summary>
Public Class JLAC10SearchUIConstant

#Region "定数定義"
   'リストビュー表示
   Public Const LIST_VIEW_DISPLAY_ON As String = "1"
   ''' <summary>
   ''' Flags are the strings "1" and "0", not Boolean, so they must be compared as text.
   ''' </summary>
   Public Const LIST_VIEW_DISPLAY_OFF As String = "0"

   '返り値
   Public Const RETOK As Long = 0
   Public Const RETERR As Long = 1


   'INIファイル名
   Public Const INI_FILE As String = "JLAC10UI.ini"

   '画面文言定義
   Public Const GROUP_SEARCH_TEXT As String = "検索(ｷｰﾜｰﾄﾞはｽﾍﾟｰｽで区切って{0}個まで指定可能)"
   'カレントカラムインデックス初期値
   Public Const CURRENT_COLUMN_INIT_VAL As Integer = -1

   '検索ワード区切り文字
   Public Const SEARCH_KEYWORD_SPLIT_CHAR As String = " "

   'INIファイルキー
   Public Const INI_KEY_RINSYO_XML As String = "臨床検査XML"
   Public Const INI_KEY_INDEX_XML As String = "索引用語XML"
   Public Const INI_KEY_MAX_SEARCH_COUNT As String = "最大検索件数"
   Public Const INI_KEY_SEARCH_CONDITION_MAXIMUM As String = "検索条件上限数"
   Public Const INI_KEY_SOFTWARE_HELP_FILE As String = "ソフトウェアヘルプファイル"
   Public Const INI_KEY_SOFTWARE_NAME As String = "ソフトウェア名"

   'INIファイルキー(表示系)
   Public Const INI_KEY_SEARCH_LIST_ODD_NUM_ROW_FORE_COLOR As String = "検索結果リスト奇数行ForeColor"
   ''' <summary>
   ''' Odd and even rows each get their own fore and back colour key, giving four colour keys per
   ''' list.
   ''' </summary>
   Public Const INI_KEY_SEARCH_LIST_EVEN_NUM_ROW_FORE_COLOR As String = "検索結果リスト偶数行ForeColor"
   Public Const INI_KEY_SEARCH_LIST_ODD_NUM_ROW_BACK_COLOR As String = "検索結果リスト奇数行BackColor"
   Public Const INI_KEY_SEARCH_LIST_EVEN_NUM_ROW_BACK_COLOR As String = "検索結果リスト偶数行BackColor"
   Public Const INI_KEY_SEARCH_LIST_GRID_DISPLAY As String = "検索結果リストGrid表示"
   ''' <summary>
   ''' Width keys 1 to 6 follow the six result columns in order; g_JLAC10ResultColumnSize is
   ''' declared with indexes 0 to 6, seven slots.
   ''' </summary>
   Public Const INI_KEY_SEARCH_LIST_CELL_WIDTH1 As String = "検索結果リストセル幅1"           '分類コード
   Public Const INI_KEY_SEARCH_LIST_CELL_WIDTH2 As String = "検索結果リストセル幅2"           '測定物
   Public Const INI_KEY_SEARCH_LIST_CELL_WIDTH3 As String = "検索結果リストセル幅3"           '識別
   Public Const INI_KEY_SEARCH_LIST_CELL_WIDTH4 As String = "検索結果リストセル幅4"           '検体
   Public Const INI_KEY_SEARCH_LIST_CELL_WIDTH5 As String = "検索結果リストセル幅5"           '方法
   Public Const INI_KEY_SEARCH_LIST_CELL_WIDTH6 As String = "検索結果リストセル幅6"           '結果識別
   Public Const INI_KEY_INDEX_LIST_ODD_NUM_ROW_FORE_COLOR As String = "索引用語リスト奇数行ForeColor"
   Public Const INI_KEY_INDEX_LIST_EVEN_NUM_ROW_FORE_COLOR As String = "索引用語リスト偶数行ForeColor"
   Public Const INI_KEY_INDEX_LIST_ODD_NUM_ROW_BACK_COLOR As String = "索引用語リスト奇数行BackColor"
   Public Const INI_KEY_INDEX_LIST_EVEN_NUM_ROW_BACK_COLOR As String = "索引用語リスト偶数行BackColor"
   Public Const INI_KEY_INDEX_LIST_GRID_DISPLAY As String = "索引用語リストGrid表示"
   ''' <summary>
   ''' The index-term list has a single column, matching the one slot in g_IndexResultColumnSize.
   ''' </summary>
   Public Const INI_KEY_INDEX_LIST_CELL_WIDTH1 As String = "索引用語リストセル幅1"              ' 索引用語
   ''' <summary>
   ''' Detail fields come as label, fore colour and back colour keys; JLAC101 and JLAC102 share this
   ''' one JLAC10 label key and have only colour keys.
   ''' </summary>
   Public Const INI_KEY_DETAILS_JLAC10_LABEL As String = "分類詳細JLAC10ラベル"
   Public Const INI_KEY_DETAILS_JLAC101_FORE_COLOR As String = "分類詳細JLAC101ForeColor"
   Public Const INI_KEY_DETAILS_JLAC101_BACK_COLOR As String = "分類詳細JLAC101BackColor"
   Public Const INI_KEY_DETAILS_JLAC102_FORE_COLOR As String = "分類詳細JLAC102ForeColor"
   Public Const INI_KEY_DETAILS_JLAC102_BACK_COLOR As String = "分類詳細JLAC102BackColor"
   Public Const INI_KEY_DETAILS_KENSA_LABEL As String = "分類詳細検査項目ラベル"
   Public Const INI_KEY_DETAILS_KENSA_FORE_COLOR As String = "分類詳細検査項目ForeColor"
   Public Const INI_KEY_DETAILS_KENSA_BACK_COLOR As String = "分類詳細検査項目BackColor"
   Public Const INI_KEY_DETAILS_BUNSEKIMONO_LABEL As String = "分類詳細分析物ラベル"
   Public Const INI_KEY_DETAILS_BUNSEKIMONO_FORE_COLOR As String = "分類詳細分析物ForeColor"
   Public Const INI_KEY_DETAILS_BUNSEKIMONO_BACK_COLOR As String = "分類詳細分析物BackColor"
   Public Const INI_KEY_DETAILS_SIKIBETU_LABEL As String = "分類詳細識別ラベル"
   Public Const INI_KEY_DETAILS_SIKIBETU_FORE_COLOR As String = "分類詳細識別ForeColor"
   Public Const INI_KEY_DETAILS_SIKIBETU_BACK_COLOR As String = "分類詳細識別BackColor"
   Public Const INI_KEY_DETAILS_ZAIRYO_LABEL As String = "分類詳細材料ラベル"
   Public Const INI_KEY_DETAILS_ZAIRYO_FORE_COLOR As String = "分類詳細材料ForeColor"
   Public Const INI_KEY_DETAILS_ZAIRYO_BACK_COLOR As String = "分類詳細材料BackColor"
   Public Const INI_KEY_DETAILS_SOKUTEIHO_LABEL As String = "分類詳細測定法ラベル"
   Public Const INI_KEY_DETAILS_SOKUTEIHO_FORE_COLOR As String = "分類詳細測定法ForeColor"
   Public Const INI_KEY_DETAILS_SOKUTEIHO_BACK_COLOR As String = "分類詳細測定法BackColor"
   Public Const INI_KEY_DETAILS_KEKKA_SIKIBETU_LABEL As String = "分類詳細結果識別ラベル"
   Public Const INI_KEY_DETAILS_KEKKA_SIKIBETU_FORE_COLOR As String = "分類詳細結果識別ForeColor"
   Public Const INI_KEY_DETAILS_KEKKA_SIKIBETU_BACK_COLOR As String = "分類詳細結果識別BackColor"
   Public Const INI_KEY_DETAILS_TANI_LABEL As String = "分類詳細単位ラベル"
   Public Const INI_KEY_DETAILS_TANI_FORE_COLOR As String = "分類詳細単位ForeColor"
   Public Const INI_KEY_DETAILS_TANI_BACK_COLOR As String = "分類詳細単位BackColor"
   Public Const INI_KEY_DETAILS_CODE1_LABEL As String = "分類詳細コード1ラベル"
   Public Const INI_KEY_DETAILS_CODE1_FORE_COLOR As String = "分類詳細コード1ForeColor"
   Public Const INI_KEY_DETAILS_CODE1_BACK_COLOR As String = "分類詳細コード1BackColor"
   Public Const INI_KEY_DETAILS_CODE2_LABEL As String = "分類詳細コード2ラベル"
   Public Const INI_KEY_DETAILS_CODE2_FORE_COLOR As String = "分類詳細コード2ForeColor"
   Public Const INI_KEY_DETAILS_CODE2_BACK_COLOR As String = "分類詳細コード2BackColor"
   ''' <summary>
   ''' Title keys 1 to 6 pair with width keys 1 to 6, one per result column.
   ''' </summary>
   Public Const INI_KEY_SEARCH_LIST_TITLE1 As String = "検索結果タイトル1"
   Public Const INI_KEY_SEARCH_LIST_TITLE2 As String = "検索結果タイトル2"
   Public Const INI_KEY_SEARCH_LIST_TITLE3 As String = "検索結果タイトル3"
   Public Const INI_KEY_SEARCH_LIST_TITLE4 As String = "検索結果タイトル4"
   Public Const INI_KEY_SEARCH_LIST_TITLE5 As String = "検索結果タイトル5"
   Public Const INI_KEY_SEARCH_LIST_TITLE6 As String = "検索結果タイトル6"
   'Copyright関連
   Public Const INI_KEY_COPYRIGHT_TITLE As String = "CopyrightTitle"
   Public Const INI_KEY_COPYRIGHT1 As String = "Copyright1"
   Public Const INI_KEY_COPYRIGHT2 As String = "Copyright2"
   Public Const INI_KEY_COPYRIGHT3 As String = "Copyright3"

#End Region

End Class
