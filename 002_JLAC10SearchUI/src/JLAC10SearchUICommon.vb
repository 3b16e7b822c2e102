Imports JLAC10SearchLib

''' <summary>
''' Shared state for all screens. The JLAC10 column arrays have upper bound 6, giving indexes 0 to
''' 6, while the index-term width array holds one entry. g_title is set while the startup screen
''' loads, and one g_JLAC10Logic instance serves the whole program.
''' </summary>
Module JLAC10SearchUICommon
#Region "定数定義"

   '''<summary>
   ''' [関数定義]ShellExecuteDLL関数を定義(ブラウザやメモ帳起動用)
   '''</summary>
   '''<remarks></remarks>
   Public Declare Function shellExecute Lib "shell32.dll" _
                    Alias "ShellExecuteA" (ByVal hwnd As Integer, _
                                           ByVal lpOperation As String, _
                                           ByVal lpFile As String, _
                                           ByVal lpParameters As String, _
                                           ByVal lpDirectory As String, _
                                           ByVal nShowCmd As Integer) As Integer

#End Region


   '''<summary>
   ''' [共通変数定義]検索結果とカラムindex格納場
   '''</summary>
   '''<remarks></remarks>
#Region "共通変数"

   '''<summary>
   ''' 検索結果(JLAC10用)
   '''</summary>
   ''' <remarks></remarks>
   Public g_JLAC10Result As JLAC10MasterDataSet.JLAC10MasterDatasDataTable

   '''<summary>
   ''' 検索結果カラムサイズ(JLAC10用)
   '''</summary>
   ''' <remarks></remarks>
   Public g_JLAC10ResultColumnSize(6) As Integer

   '''<summary>
   ''' 検索結果カラム名(JLAC10用)
   '''</summary>
   ''' <remarks></remarks>
   Public g_JLAC10ResultColumnName(6) As String

   '''<summary>
   ''' 検索結果(索引用語用)
   '''</summary>
   ''' <remarks></remarks>
   Public g_IndexResult As JLAC10MasterDataSet.索引用語DataTable

   '''<summary>
   ''' カラムサイズ(用語)
   '''</summary>
   ''' <remarks></remarks>
   Public g_IndexResultColumnSize(0) As Integer

   '''<summary>
   ''' INIファイルの定義思案(INIファイル)
   '''</summary>
   ''' <remarks></remarks>
   Public g_INI_File As Dictionary(Of String, String)

   '''<summary>
   ''' 共通定義ファイルの定数定義(インスタンス化)
   '''</summary>
   ''' <remarks></remarks>
   Public g_JLAC10Logic As New JLAC10Logic

   '''<summary>
   ''' JLAC10マスタバージョン格納用
   '''</summary>
   ''' <remarks></remarks>
   Public g_JLAC10MasterVersion As String

   '''<summary>
   ''' JLAC10用タイトル格納用
   '''</summary>
   ''' <remarks></remarks>
   Public g_title As String

   '''<summary>
   ''' JLAC10起動時のエラーコード
   '''</summary>
   ''' <remarks></remarks>
   Public g_SplashErrorCode As String()

#End Region


End Module
