' Shared state and helpers for the search screens, used across forms through this module.
' ReadIniFile fills g_INI_File from a UTF-8 key=value file, and g_INI_File must hold a dictionary
' before that call. On failure it returns a code and a parameter in the same shape that
' ShowMessage takes. ShowMessage titles its box with g_title. SetListViewColor stripes list rows
' from "R,G,B" string arrays. getActiveControl finds the focused control inside nested containers.
Imports JLAC10SearchLib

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

#Region "共通関数"

   '''<summary>
   ''' INIファイル(key=value形式、UTF-8)を読み込み、g_INI_File に格納する
   '''</summary>
   '''<param name="argIniFilePath">INIファイルのパス</param>
   '''<returns>成功時は Nothing、失敗時は エラーコードとパス</returns>
   '''<remarks></remarks>
   Public Function ReadIniFile(ByVal argIniFilePath As String) As String()
      ' The whole file is read at once, so a missing or locked file is caught here before any key
      ' is stored.
      Dim arrLines As String()
      Try
         arrLines = System.IO.File.ReadAllLines(argIniFilePath, System.Text.Encoding.UTF8)
      Catch ex As Exception
         ' The pair is code then path, matching ShowMessage's code and parameter, so the caller
         ' can show it directly.
         Return New String() {"UE00001", argIniFilePath}
      End Try

      For Each strLine As String In arrLines
         ' Only the first "=" splits the line, so a value may itself contain "=". For example,
         ' "最大検索件数 = 100" gives key "最大検索件数" and value "100".
         Dim intPos As Integer = strLine.IndexOf("=")
         ' Lines with no "=" or with "=" in the first column are skipped. A repeated key
         ' overwrites the earlier value, so the last one wins.
         If intPos > 0 Then
            g_INI_File(strLine.Substring(0, intPos).Trim) = strLine.Substring(intPos + 1).Trim
         End If
      Next
      Return Nothing
   End Function

   '''<summary>
   ''' メッセージを表示する(コードが My.Settings にあればその文言、なければ文字列そのもの)
   '''</summary>
   '''<param name="argCode">メッセージコード、またはメッセージ</param>
   '''<param name="argParam">文言に埋め込むパラメータ</param>
   '''<remarks></remarks>
   Public Sub ShowMessage(ByVal argCode As String, ByVal argParam As String)
      Dim strMessage As String = argCode
      ' When argCode names a My.Settings property, that setting's text is used as a format string
      ' and argParam fills {0}. Otherwise argCode itself is shown unchanged.
      If argCode IsNot Nothing AndAlso My.Settings.Properties(argCode) IsNot Nothing Then
         strMessage = String.Format(My.Settings(argCode).ToString, argParam)
      End If
      MessageBox.Show(strMessage, g_title)
   End Sub

   '''<summary>
   ''' リストアイテムの文字色/背景色を、奇数行・偶数行で切り替えてセットする
   '''</summary>
   '''<param name="argListViewItem">リストアイテム</param>
   '''<param name="argCount">行番号</param>
   '''<remarks>色は "R,G,B" を分割した配列</remarks>
   Public Sub SetListViewColor(ByVal argListViewItem As ListViewItem, ByVal argCount As Integer, _
                               ByVal argOddForeColor As String(), ByVal argOddBackColor As String(), _
                               ByVal argEvenForeColor As String(), ByVal argEvenBackColor As String())
      Dim arrForeColor As String() = argEvenForeColor
      Dim arrBackColor As String() = argEvenBackColor
      ' VB Mod keeps the sign, so a negative odd count such as -1 gives -1 and takes the even
      ' colors. Row 3 gives 1 and takes the odd colors.
      If argCount Mod 2 = 1 Then
         arrForeColor = argOddForeColor
         arrBackColor = argOddBackColor
      End If
      ' Each array needs at least three entries that CInt can convert, such as "255,0,0" split on
      ' commas for red. Color.FromArgb throws if a part falls outside 0 to 255.
      argListViewItem.ForeColor = Color.FromArgb(CInt(arrForeColor(0)), CInt(arrForeColor(1)), CInt(arrForeColor(2)))
      argListViewItem.BackColor = Color.FromArgb(CInt(arrBackColor(0)), CInt(arrBackColor(1)), CInt(arrBackColor(2)))
   End Sub

   '''<summary>
   ''' 入れ子になったコンテナをたどり、フォーカスのあるコントロールを返す
   '''</summary>
   '''<param name="argControl">フォームのアクティブコントロール</param>
   '''<remarks></remarks>
   Public Function getActiveControl(ByVal argControl As Control) As Control
      Dim ctrl As Control = argControl
      ' This descends one level per pass until it reaches a control that is not a container or has
      ' nothing focused. Passing Nothing fails the TypeOf test, so Nothing is returned.
      Do While TypeOf ctrl Is ContainerControl AndAlso CType(ctrl, ContainerControl).ActiveControl IsNot Nothing
         ctrl = CType(ctrl, ContainerControl).ActiveControl
      Loop
      Return ctrl
   End Function

#End Region


End Module
