' Drives the main search window. On load it reads an INI file into the shared dictionary
' g_INI_File, applies captions, column widths and colours from it, and initialises the shared
' g_JLAC10Logic with two XML paths. A keyword search, started by Enter or the button, validates
' the input, clears the screen, stores the result table in g_JLAC10Result and fills the result
' list up to an INI row limit. Selecting a result row reads its 17-digit code from sub-item 6,
' loads the index-term list through g_JLAC10Logic and fills the detail text boxes from
' g_JLAC10Result. Column-header clicks sort the list, and menu items copy, paste, export the
' stored result to a tab-separated file, show help and show the version window.
Imports JLAC10SearchLib

Public Class JLAC10Search_Main

    ''' <summary>
    ''' Index of the column the result list is sorted by. CURRENT_COLUMN_INIT_VAL means no column is
    ''' sorted; a value above it tells ColumnClick and InitArea which caption to restore before the
    ''' next sort or search.
    ''' </summary>
    Dim m_CurrentColumn As Integer          '現在ソート中の列
    ''' <summary>
    ''' True when the last sort marked its column with △. Each further click on the same column
    ''' flips it, and a click on a different column sets it back to True.
    ''' </summary>
    Dim m_SortFlag As Boolean               '昇順か降順か
    ''' <summary>
    ''' Each m_Sel_ flag belongs to one text box. It stays False until that box's first click after
    ''' gaining focus, so only that first click selects all the text, and the box's LostFocus
    ''' handler sets it back to False.
    ''' </summary>
    Dim m_Sel_SearchKeyword As Boolean      '全選択用フラグ
    Dim m_Sel_JLAC10Cd1 As Boolean
    Dim m_Sel_JLAC10Cd2 As Boolean
    Dim m_Sel_JLAC10Nm As Boolean
    Dim m_Sel_BunsekiMonoCd As Boolean
    Dim m_Sel_BunsekiMonoNm As Boolean
    Dim m_Sel_SikibetuCd As Boolean
    Dim m_Sel_SikibetuNm As Boolean
    Dim m_Sel_ZairyoCd As Boolean
    Dim m_Sel_ZairyoNm As Boolean
    Dim m_Sel_SokuteiHoCd As Boolean
    Dim m_Sel_SokuteiHoNm As Boolean
    Dim m_Sel_KekkaSikibetuCd As Boolean
    Dim m_Sel_KekkaSikibetuNm As Boolean
    Dim m_Sel_Tani As Boolean
    Dim m_Sel_Code1 As Boolean
    Dim m_Sel_Code2 As Boolean
    ''' <summary>
    ''' One ToolTip instance is shared by both list views. Each MouseMove handler sets its text only
    ''' for its own control.
    ''' </summary>
    Dim m_toolTip As New ToolTip

    ''' <summary>
    ''' Loadイベント
    ''' 処理概要：
    '''     設定ファイルを読み込み、FORMの初期設定を行う
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub JLAC10Search_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '# iniファイルを読み込む
        Dim strIniFilePath As String = My.Application.Info.DirectoryPath & "\" & JLAC10SearchUIConstant.INI_FILE
        ' The dictionary is created before ReadIniFile runs, and every later lookup by an INI key
        ' constant reads from it. A key that is missing throws KeyNotFoundException at the point
        ' of use.
        g_INI_File = New Dictionary(Of String, String)
        ' Nothing means the INI read succeeded. Otherwise element 0 is passed to ShowMessage as
        ' the message, and element 1, when present, as its parameter.
        g_SplashErrorCode = ReadIniFile(strIniFilePath)

        '# ユーザ定義データのためのエラーチェック
        If (g_SplashErrorCode IsNot Nothing) Then
            ' The length test stops a one-element error array from being indexed at 1.
            If (g_SplashErrorCode.Length > 1) Then
                ShowMessage(g_SplashErrorCode(0), g_SplashErrorCode(1))
            Else
                ShowMessage(g_SplashErrorCode(0), Nothing)
            End If
            ' On an INI error the form closes before any control is set up, and Exit Sub skips the
            ' rest of Load.
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If

        '# 初期化など
        Try
            ' The wait cursor covers the INI-driven setup and the XML load done inside Initialize.
            Me.Cursor = Cursors.WaitCursor
            ' The form stays hidden while Initialize applies the INI settings, so default captions
            ' and colours are never shown. Any exception goes to the Catch below, which restores
            ' the cursor and shows the message text.
            Me.Visible = False
            Initialize()
            Me.Visible = True
            Me.Cursor = Cursors.Arrow
            ' Activate brings the now-visible form to the front once setup has completed without
            ' an exception.
            Me.Activate()
        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            ShowMessage(ex.Message, Nothing)
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' Close raises this event whether it comes from the Exit menu, a failed Load or the title bar,
    ''' and the handler disposes the form each time.
    ''' </summary>
    Private Sub JLAC10Search_Main_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        '# 自身のObjectを開放
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' 検索キー入力部で、エンターキーが押された時のイベント
    ''' 処理概要：
    '''     JLAC10検索を行う
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub TextBoxSearchKeyword_KeyDown(ByVal sender As System.Object, ByVal e As KeyEventArgs) Handles TextBoxSearchKeyword.KeyDown

        ' Only Enter starts a search; other keys reach the text box unchanged.
        If e.KeyCode = Keys.Return Then
            Try
                Me.Cursor = Cursors.WaitCursor
                ' GetJLAC10 shows its own messages for invalid input and empty results, so only
                ' unexpected exceptions reach the Catch.
                GetJLAC10(TextBoxSearchKeyword.Text)
                Me.Cursor = Cursors.Arrow

            Catch ex As Exception
                Me.Cursor = Cursors.Arrow
                ShowMessage(ex.Message, Nothing)
                Exit Sub

            End Try

        End If
    End Sub

    ''' <summary>
    ''' 検索ボタンを押した時のイベント
    ''' 処理概要：
    '''     JLAC10検索を行う
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub ButtonDiseaseSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDiseaseSearch.Click

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Takes the same path as pressing Enter in the keyword box, using the keyword text as
            ' typed.
            GetJLAC10(TextBoxSearchKeyword.Text)
            Me.Cursor = Cursors.Arrow

        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            ShowMessage(ex.Message, Nothing)
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' 検索結果リストの1行を選択した時のイベント
    ''' 処理概要：
    '''     索引用語リストをセットする
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub ListViewSearchResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewSearchResult.Click

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Sub-item 6 holds the 17-digit code added last by SetListViewSearchResult. The
            ' visible columns are 0 to 5.
            Dim strJLAC10_17Cd As String = ListViewSearchResult.Items(ListViewSearchResult.SelectedIndices(0)).SubItems(6).Text
            GetIndex(strJLAC10_17Cd)
            Me.Cursor = Cursors.Arrow

        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            ShowMessage(ex.Message, Nothing)
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' 検索結果リストの1行を選択した時のイベント
    ''' 処理概要：
    '''     索引用語リストをセットする
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub ListViewSearchResult_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewSearchResult.SelectedIndexChanged

        ' FocusedItem is used rather than the selection, so moving through the list with the
        ' keyboard also refreshes the index terms and details. The guard skips events that arrive
        ' with no focused row. A mouse click can raise both this handler and Click, and then
        ' GetIndex runs twice for the same row.
        If ListViewSearchResult.FocusedItem Is Nothing = False Then
            Try
                Me.Cursor = Cursors.WaitCursor
                Dim strJLAC10_17Cd As String = ListViewSearchResult.Items(ListViewSearchResult.FocusedItem.Index).SubItems(6).Text
                GetIndex(strJLAC10_17Cd)
                Me.Cursor = Cursors.Arrow

            Catch ex As Exception
                Me.Cursor = Cursors.Arrow
                ShowMessage(ex.Message, Nothing)
                Exit Sub

            End Try

        End If

    End Sub

    ''' <summary>
    ''' 検索結果リストの列名をクリックした時のイベント
    ''' 処理概要：
    '''     クリックされた列名で検索結果をソートする
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub ListViewSearchResult_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewSearchResult.ColumnClick

        Try
            Dim ch As ColumnHeader = Me.ListViewSearchResult.Columns(e.Column)

            ' Columns above 5 are not sortable, and an empty list has nothing to sort. In both
            ' cases the sort state and the captions are left unchanged.
            If ch.Index > 5 Or Me.ListViewSearchResult.Items.Count = 0 Then
                Me.Cursor = Cursors.Arrow
                Return
            End If

            '前とソートする列が違っていれば現在ソートされている列をもとの名前に戻す
            If m_CurrentColumn > JLAC10SearchUIConstant.CURRENT_COLUMN_INIT_VAL Then
                ' Removes the △ or ▽ marker from the previously sorted column by restoring the
                ' caption saved in g_JLAC10ResultColumnName.
                Me.ListViewSearchResult.Columns(m_CurrentColumn).Text = g_JLAC10ResultColumnName(m_CurrentColumn)
            End If

            ' Example: a first click on column 2 sorts it with m_SortFlag True and shows △. A
            ' second click on column 2 flips the flag to False and shows ▽. A later click on
            ' column 3 restores column 2's caption and starts column 3 at △.
            If e.Column = m_CurrentColumn Then
                'ソートされている列の場合は昇順・降順を切り替える
                If m_SortFlag = True Then
                    m_SortFlag = False
                    ' Assigning a new comparer to ListViewItemSorter makes the ListView re-sort
                    ' immediately with the given column and direction.
                    Me.ListViewSearchResult.ListViewItemSorter = New JLAC10SearchUILVItemComparer(e.Column, m_SortFlag)
                    Me.ListViewSearchResult.Columns(e.Column).Text = g_JLAC10ResultColumnName(e.Column) & " ▽"
                Else
                    m_SortFlag = True
                    Me.ListViewSearchResult.ListViewItemSorter = New JLAC10SearchUILVItemComparer(e.Column, m_SortFlag)
                    Me.ListViewSearchResult.Columns(e.Column).Text = g_JLAC10ResultColumnName(e.Column) & " △"
                End If
            Else
                'ほかの列がクリックされた
                m_SortFlag = True
                ' Records the new sort column, so the next click on it toggles the direction
                ' instead of starting over.
                m_CurrentColumn = e.Column

                Me.ListViewSearchResult.ListViewItemSorter = New JLAC10SearchUILVItemComparer(e.Column, m_SortFlag)
                Me.ListViewSearchResult.Columns(e.Column).Text = g_JLAC10ResultColumnName(e.Column) & " △"
            End If
            ' Row colours depend on position, so they are reapplied after the rows move.
            SetListViewSearchColor()
            ' Scrolls to the focused row if it is still selected. Otherwise it moves focus to the
            ' first row.
            SetEnsureVisible(ListViewSearchResult)
            ' Clearing the sorter after the sort stops later Items.Add calls from sorting rows as
            ' they are inserted, so the next search lists rows in result order.
            Me.ListViewSearchResult.ListViewItemSorter = Nothing
        Catch ex As Exception
            ShowMessage(ex.Message, Nothing)
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' 検索結果リストの上で、右クリックコンテキストメニュー「コピー」を押された時のイベント
    ''' 処理概要：
    '''     選択行の内容をクリップボードにコピーする
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub CopyMenuItemSearchResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyMenuItemSearchResult.Click
        ' The clipboard is emptied first, so an empty list or no selection leaves it empty rather
        ' than holding older text.
        Clipboard.Clear()
        If ListViewSearchResult.Items.Count <> 0 Then
            If ListViewSearchResult.SelectedIndices.Count = 0 Then Exit Sub

            Dim strCopyString As New System.Text.StringBuilder

            ' Copies only the six visible columns 0 to 5 of the first selected row, joined by
            ' single spaces. The code in sub-item 6 is not included.
            strCopyString.Append(ListViewSearchResult.Items(ListViewSearchResult.SelectedIndices(0)).SubItems(0).Text)
            strCopyString.Append(" ")
            strCopyString.Append(ListViewSearchResult.Items(ListViewSearchResult.SelectedIndices(0)).SubItems(1).Text)
            strCopyString.Append(" ")
            strCopyString.Append(ListViewSearchResult.Items(ListViewSearchResult.SelectedIndices(0)).SubItems(2).Text)
            strCopyString.Append(" ")
            strCopyString.Append(ListViewSearchResult.Items(ListViewSearchResult.SelectedIndices(0)).SubItems(3).Text)
            strCopyString.Append(" ")
            strCopyString.Append(ListViewSearchResult.Items(ListViewSearchResult.SelectedIndices(0)).SubItems(4).Text)
            strCopyString.Append(" ")
            strCopyString.Append(ListViewSearchResult.Items(ListViewSearchResult.SelectedIndices(0)).SubItems(5).Text)

            Clipboard.SetText(strCopyString.ToString)
        End If

    End Sub

    ''' <summary>
    ''' 検索結果リストの上でマウス移動した時のイベント
    ''' 処理概要：
    '''     カーソルのある項目の内容をToolTipテキストにセットする
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub ListViewSearchResult_MouseMove(ByVal sender As System.Object, _
                ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewSearchResult.MouseMove

        ' HitTest finds the row and the cell under the pointer. SubItem is Nothing over empty
        ' space, and it is checked before lvi is used.
        Dim lvsi As ListViewItem.ListViewSubItem = ListViewSearchResult.HitTest(e.X, e.Y).SubItem
        Dim lvi As ListViewItem = ListViewSearchResult.HitTest(e.X, e.Y).Item

        'lvsi が null の時は、ToolTipをブランクにする
        If lvsi Is Nothing OrElse lvsi.Text = "" Then
            ' Blank cells and empty areas clear the tip, so no stale text follows the pointer.
            m_toolTip.SetToolTip(ListViewSearchResult, "")
            Exit Sub
        End If

        ' Only the cell in sub-item 1 gets a tooltip. It is set only when its text differs from
        ' the tip already shown, so moving within one cell does not reset the tooltip on every
        ' event.
        If lvi.SubItems(1).Equals(lvsi) And _
            m_toolTip.GetToolTip(ListViewSearchResult).Equals(lvsi.Text) = False Then
            m_toolTip.SetToolTip(ListViewSearchResult, lvsi.Text)
        Else
            ' Over any other cell the tip is blanked, unless that cell's text matches the tip
            ' already shown.
            If m_toolTip.GetToolTip(ListViewSearchResult).Equals(lvsi.Text) Then
            Else
                '項目名だったらToolTipはブランク
                m_toolTip.SetToolTip(ListViewSearchResult, "")
            End If
        End If
    End Sub
    ''' <summary>
    ''' 索引用語リストの上でマウス移動した時のイベント
    ''' 処理概要：
    '''     カーソルのある項目の内容をToolTipテキストにセットする
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub ListViewIndexResult_MouseMove(ByVal sender As System.Object, _
                ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewIndexResult.MouseMove

        Dim lvsi As ListViewItem.ListViewSubItem = ListViewIndexResult.HitTest(e.X, e.Y).SubItem
        Dim lvi As ListViewItem = ListViewIndexResult.HitTest(e.X, e.Y).Item

        'lvsi が null の時は、ToolTipをブランクにする
        If lvsi Is Nothing OrElse lvsi.Text = "" Then
            m_toolTip.SetToolTip(ListViewIndexResult, "")
            Exit Sub
        End If

        ' The index list has a single column, so sub-item 0 is the term itself. It gets the same
        ' check as the result list, which sets the tip only when the text changes.
        If lvi.SubItems(0).Equals(lvsi) And _
            m_toolTip.GetToolTip(ListViewIndexResult).Equals(lvsi.Text) = False Then
            m_toolTip.SetToolTip(ListViewIndexResult, lvsi.Text)
        Else
            If m_toolTip.GetToolTip(ListViewIndexResult).Equals(lvsi.Text) Then
            Else
                '項目名だったらToolTipはブランク
                m_toolTip.SetToolTip(ListViewIndexResult, "")
            End If
        End If
    End Sub

    ''' <summary>
    ''' 検索キーワードテキストがフォーカスを取得したら全選択する
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub TextBoxSearchKeyword_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxSearchKeyword.Click

        '全選択が行われていない場合は、全選択する
        If m_Sel_SearchKeyword = False Then
            ' SelectAll runs only on the first click after focus arrives. Later clicks place the
            ' caret normally until LostFocus resets the flag.
            Me.TextBoxSearchKeyword.SelectAll()
            m_Sel_SearchKeyword = True
        End If

    End Sub

    ''' <summary>
    ''' 検索キーワードテキストがフォーカスを失ったら、フラグをFalseにする
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub TextBoxSearchKeyword_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxSearchKeyword.LostFocus

        '全選択フラグをFalseにする
        m_Sel_SearchKeyword = False

    End Sub

    ''' <summary>
    ''' The Click and LostFocus handler pairs below repeat the same first-click select-all pattern
    ''' for each detail text box, each pair with its own m_Sel_ flag.
    ''' </summary>
    Private Sub TextBoxJLAC10Cd1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxJLAC10Cd1.Click

        '全選択が行われていない場合は、全選択する
        If m_Sel_JLAC10Cd1 = False Then
            Me.TextBoxJLAC10Cd1.SelectAll()
            m_Sel_JLAC10Cd1 = True
        End If
    End Sub

    Private Sub TextBoxJLAC10Cd1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxJLAC10Cd1.LostFocus
        '全選択フラグをFalseにする
        m_Sel_JLAC10Cd1 = False
    End Sub

    Private Sub TextBoxJLAC10Cd2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxJLAC10Cd2.Click

        '全選択が行われていない場合は、全選択する
        If m_Sel_JLAC10Cd2 = False Then
            Me.TextBoxJLAC10Cd2.SelectAll()
            m_Sel_JLAC10Cd2 = True
        End If
    End Sub

    Private Sub TextBoxJLAC10Cd2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxJLAC10Cd2.LostFocus
        '全選択フラグをFalseにする
        m_Sel_JLAC10Cd2 = False
    End Sub
    Private Sub TextBoxJLAC10Nm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxJLAC10Nm.Click

        '全選択が行われていない場合は、全選択する
        If m_Sel_JLAC10Nm = False Then
            Me.TextBoxJLAC10Nm.SelectAll()
            m_Sel_JLAC10Nm = True
        End If
    End Sub

    Private Sub TextBoxJLAC10Nm_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxJLAC10Nm.LostFocus
        '全選択フラグをFalseにする
        m_Sel_JLAC10Nm = False
    End Sub
    Private Sub TextBoxBunsekiMonoCd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxBunsekiMonoCd.Click

        '全選択が行われていない場合は、全選択する
        If m_Sel_BunsekiMonoCd = False Then
            Me.TextBoxBunsekiMonoCd.SelectAll()
            m_Sel_BunsekiMonoCd = True
        End If
    End Sub

    Private Sub TextBoxBunsekiMonoCd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxBunsekiMonoCd.LostFocus
        '全選択フラグをFalseにする
        m_Sel_BunsekiMonoCd = False
    End Sub
    Private Sub TextBoxBunsekiMonoNm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxBunsekiMonoNm.Click

        '全選択が行われていない場合は、全選択する
        If m_Sel_BunsekiMonoNm = False Then
            Me.TextBoxBunsekiMonoNm.SelectAll()
            m_Sel_BunsekiMonoNm = True
        End If
    End Sub

    Private Sub TextBoxBunsekiMonoNm_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxBunsekiMonoNm.LostFocus
        '全選択フラグをFalseにする
        m_Sel_BunsekiMonoNm = False
    End Sub
    Private Sub TextBoxSikibetuCd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxSikibetuCd.Click

        '全選択が行われていない場合は、全選択する
        If m_Sel_SikibetuCd = False Then
            Me.TextBoxSikibetuCd.SelectAll()
            m_Sel_SikibetuCd = True
        End If
    End Sub

    Private Sub TextBoxSikibetuCd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxSikibetuCd.LostFocus
        '全選択フラグをFalseにする
        m_Sel_SikibetuCd = False
    End Sub
    Private Sub TextBoxSikibetuNm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxSikibetuNm.Click

        '全選択が行われていない場合は、全選択する
        If m_Sel_SikibetuNm = False Then
            Me.TextBoxSikibetuNm.SelectAll()
            m_Sel_SikibetuNm = True
        End If
    End Sub

    Private Sub TextBoxSikibetuNm_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxSikibetuNm.LostFocus
        '全選択フラグをFalseにする
        m_Sel_SikibetuNm = False
    End Sub
    Private Sub TextBoxZairyoCd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxZairyoCd.Click

        '全選択が行われていない場合は、全選択する
        If m_Sel_ZairyoCd = False Then
            Me.TextBoxZairyoCd.SelectAll()
            m_Sel_ZairyoCd = True
        End If
    End Sub

    Private Sub TextBoxZairyoCd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxZairyoCd.LostFocus
        '全選択フラグをFalseにする
        m_Sel_ZairyoCd = False
    End Sub
    Private Sub TextBoxZairyoNm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxZairyoNm.Click

        '全選択が行われていない場合は、全選択する
        If m_Sel_ZairyoNm = False Then
            Me.TextBoxZairyoNm.SelectAll()
            m_Sel_ZairyoNm = True
        End If
    End Sub

    Private Sub TextBoxZairyoNm_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxZairyoNm.LostFocus
        '全選択フラグをFalseにする
        m_Sel_ZairyoNm = False
    End Sub
    Private Sub TextBoxSokuteiHoCd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxSokuteiHoCd.Click

        '全選択が行われていない場合は、全選択する
        If m_Sel_SokuteiHoCd = False Then
            Me.TextBoxSokuteiHoCd.SelectAll()
            m_Sel_SokuteiHoCd = True
        End If
    End Sub

    Private Sub TextBoxSokuteiHoCd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxSokuteiHoCd.LostFocus
        '全選択フラグをFalseにする
        m_Sel_SokuteiHoCd = False
    End Sub
    Private Sub TextBoxSokuteiHoNm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxSokuteiHoNm.Click

        '全選択が行われていない場合は、全選択する
        If m_Sel_SokuteiHoNm = False Then
            Me.TextBoxSokuteiHoNm.SelectAll()
            m_Sel_SokuteiHoNm = True
        End If
    End Sub

    Private Sub TextBoxSokuteiHoNm_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxSokuteiHoNm.LostFocus
        '全選択フラグをFalseにする
        m_Sel_SokuteiHoNm = False
    End Sub

    Private Sub TextBoxKekkaSikibetuCd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxKekkaSikibetuCd.Click

        '全選択が行われていない場合は、全選択する
        If m_Sel_KekkaSikibetuCd = False Then
            Me.TextBoxKekkaSikibetuCd.SelectAll()
            m_Sel_KekkaSikibetuCd = True
        End If
    End Sub

    Private Sub TextBoxKekkaSikibetuCd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxKekkaSikibetuCd.LostFocus
        '全選択フラグをFalseにする
        m_Sel_KekkaSikibetuCd = False
    End Sub
    Private Sub TextBoxKekkaSikibetuNm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxKekkaSikibetuNm.Click

        '全選択が行われていない場合は、全選択する
        If m_Sel_KekkaSikibetuNm = False Then
            Me.TextBoxKekkaSikibetuNm.SelectAll()
            m_Sel_KekkaSikibetuNm = True
        End If
    End Sub

    Private Sub TextBoxKekkaSikibetuNm_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxKekkaSikibetuNm.LostFocus
        '全選択フラグをFalseにする
        m_Sel_KekkaSikibetuNm = False
    End Sub
    Private Sub TextBoxTani_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxTani.Click

        '全選択が行われていない場合は、全選択する
        If m_Sel_Tani = False Then
            Me.TextBoxTani.SelectAll()
            m_Sel_Tani = True
        End If
    End Sub

    Private Sub TextBoxTani_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxTani.LostFocus
        '全選択フラグをFalseにする
        m_Sel_Tani = False
    End Sub
    Private Sub TextBoxCode1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxCode1.Click

        '全選択が行われていない場合は、全選択する
        If m_Sel_Code1 = False Then
            Me.TextBoxCode1.SelectAll()
            m_Sel_Code1 = True
        End If
    End Sub

    Private Sub TextBoxCode1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxCode1.LostFocus
        '全選択フラグをFalseにする
        m_Sel_Code1 = False
    End Sub
    Private Sub TextBoxCode2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxCode2.Click

        '全選択が行われていない場合は、全選択する
        If m_Sel_Code2 = False Then
            Me.TextBoxCode2.SelectAll()
            m_Sel_Code2 = True
        End If
    End Sub

    Private Sub TextBoxCode2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxCode2.LostFocus
        '全選択フラグをFalseにする
        m_Sel_Code2 = False
    End Sub
    ''' <summary>
    ''' 「CSV出力」をクリックしたイベント
    ''' 処理概要：
    '''     CSV出力処理を呼ぶ
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub MenuItemCsvOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemCsvOut.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            '# CSV出力処理を行う
            CSVOut()
            Me.Cursor = Cursors.Arrow

        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            ShowMessage(ex.Message, Nothing)
            Exit Sub

        End Try
    End Sub

    ''' <summary>
    ''' 「終了」をクリックしたイベント
    ''' 処理概要：
    '''     フォームを閉じる
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub MenuItemExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemExit.Click
        ' Close raises FormClosed, whose handler also disposes the form.
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' 「編集」→「コピー」をクリックしたイベント
    ''' 処理概要：
    '''     コピー処理を行う
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub MenuItemCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemCopy.Click
        ' The clipboard is cleared even when nothing is copied afterwards, so choosing Copy with
        ' no selected text leaves it empty.
        Clipboard.Clear()

        Dim ctrl As Control
        Dim txtBox As TextBox

        ' The control returned by getActiveControl is handled only when its type is exactly
        ' TextBox. A GetType comparison does not match derived classes.
        ctrl = getActiveControl(Me.ActiveControl)

        If ctrl.GetType() Is GetType(TextBox) Then
            txtBox = CType(ctrl, TextBox)
            ' With a zero-length selection the clipboard stays empty from the Clear above.
            If txtBox.SelectionLength > 0 Then
                My.Computer.Clipboard.SetText(txtBox.SelectedText)
            End If
        End If

    End Sub

    ''' <summary>
    ''' 「編集」→「貼り付け」をクリックしたイベント
    ''' 処理概要：
    '''     貼り付け処理を行う
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub MenuItemPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemPaste.Click
        Dim ctrl As Control
        Dim txtBox As TextBox

        ctrl = getActiveControl(Me.ActiveControl)

        ' Paste applies only to an exact TextBox. Read-only detail boxes are skipped.
        If ctrl.GetType() Is GetType(TextBox) Then
            txtBox = CType(ctrl, TextBox)
            If txtBox.ReadOnly = False Then
                ' Assigning SelectedText replaces the current selection, or inserts the text at
                ' the caret when nothing is selected.
                txtBox.SelectedText = Clipboard.GetText()
            End If
        End If
    End Sub

    ''' <summary>
    ''' 「バージョン」をクリックしたイベント
    ''' 処理概要：
    '''     ソフトウェアのバージョン情報のあるフォームを表示する
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub MenuItemVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemVersion.Click
        ' ShowDialog blocks this form until the version window is closed.
        JLAC10Search_About.ShowDialog()
    End Sub

    ''' <summary>
    ''' 「ヘルプ」をクリックしたイベント
    ''' 処理概要：
    '''     へルプファイルを開く
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub MenuItemHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemHelp.Click
        ' Opens the help file path from the INI with the shell's "open" verb. Show command 1
        ' requests a normal window.
        shellExecute(0, "open", g_INI_File(JLAC10SearchUIConstant.INI_KEY_SOFTWARE_HELP_FILE), "", "", 1)
    End Sub

    ''' <summary>
    ''' クリップボードコピーボタンを押した時のイベント
    ''' 処理概要：
    '''     クリップボードにコピー
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub ButtonCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCopy.Click
        Me.Cursor = Cursors.WaitCursor
        '分類詳細を内容をクリップボードにコピー
        ToClipBoard()
        Me.Cursor = Cursors.Arrow

    End Sub


    ''' <summary>
    ''' 初期化処理
    ''' 処理概要：
    '''     画面項目の初期化をする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Initialize()

        '# 各エリア、画面項目をクリアする
        InitVariable()
        ' InitVariable runs before SetForm, so the sort state and the select-all flags are reset
        ' before the controls are filled.
        SetForm()
    End Sub

    ''' <summary>
    ''' 各変数の初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitVariable()
        ' Resets the sort to "no column" and every select-all flag to False. GetJLAC10 also calls
        ' this after each search, so a new result never carries over an earlier sort column.
        m_CurrentColumn = JLAC10SearchUIConstant.CURRENT_COLUMN_INIT_VAL
        m_SortFlag = False
        m_Sel_SearchKeyword = False
        m_Sel_JLAC10Cd1 = False
        m_Sel_JLAC10Cd2 = False
        m_Sel_JLAC10Nm = False
        m_Sel_BunsekiMonoCd = False
        m_Sel_BunsekiMonoNm = False
        m_Sel_SikibetuCd = False
        m_Sel_SikibetuNm = False
        m_Sel_ZairyoCd = False
        m_Sel_ZairyoNm = False
        m_Sel_SokuteiHoCd = False
        m_Sel_SokuteiHoNm = False
        m_Sel_KekkaSikibetuCd = False
        m_Sel_KekkaSikibetuNm = False
        m_Sel_Tani = False
        m_Sel_Code1 = False
        m_Sel_Code2 = False

    End Sub

    ''' <summary>
    ''' FORMの初期設定
    ''' 処理概要：
    '''     タイトル・見出しなどのデフォルトの文字をセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetForm()

        '# タイトル・見出しなどのデフォルトの文字をセット
        Me.Text = g_title
        ' GROUP_SEARCH_TEXT is a format string whose {0} receives the keyword limit from the INI.
        ' CheckKeyWord enforces the same limit.
        Me.GroupSearch.Text = String.Format(JLAC10SearchUIConstant.GROUP_SEARCH_TEXT, g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_CONDITION_MAXIMUM))

        '#検索結果リストの列幅の設置と列見出しの文字をセット
        g_JLAC10ResultColumnSize(0) = Convert.ToInt32(g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_LIST_CELL_WIDTH1))
        ' Each width is read from the INI as text through Convert.ToInt32, which throws on a
        ' non-numeric value and so ends Initialize in Load's Catch. The width is then applied and
        ' also kept in g_JLAC10ResultColumnSize. Columns 1 to 5 follow the same pattern.
        ListViewSearchResult.Columns(0).Width = g_JLAC10ResultColumnSize(0)
        g_JLAC10ResultColumnSize(1) = Convert.ToInt32(g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_LIST_CELL_WIDTH2))
        ListViewSearchResult.Columns(1).Width = g_JLAC10ResultColumnSize(1)
        g_JLAC10ResultColumnSize(2) = Convert.ToInt32(g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_LIST_CELL_WIDTH3))
        ListViewSearchResult.Columns(2).Width = g_JLAC10ResultColumnSize(2)
        g_JLAC10ResultColumnSize(3) = Convert.ToInt32(g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_LIST_CELL_WIDTH4))
        ListViewSearchResult.Columns(3).Width = g_JLAC10ResultColumnSize(3)
        g_JLAC10ResultColumnSize(4) = Convert.ToInt32(g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_LIST_CELL_WIDTH5))
        ListViewSearchResult.Columns(4).Width = g_JLAC10ResultColumnSize(4)
        g_JLAC10ResultColumnSize(5) = Convert.ToInt32(g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_LIST_CELL_WIDTH6))
        ListViewSearchResult.Columns(5).Width = g_JLAC10ResultColumnSize(5)

        ' Only columns 0 to 5 get captions from the INI.
        ListViewSearchResult.Columns(0).Text = g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_LIST_TITLE1)
        ListViewSearchResult.Columns(1).Text = g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_LIST_TITLE2)
        ListViewSearchResult.Columns(2).Text = g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_LIST_TITLE3)
        ListViewSearchResult.Columns(3).Text = g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_LIST_TITLE4)
        ListViewSearchResult.Columns(4).Text = g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_LIST_TITLE5)
        ListViewSearchResult.Columns(5).Text = g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_LIST_TITLE6)

        ' The captions are also stored unchanged, so ColumnClick and InitArea can restore them
        ' after a △ or ▽ has been appended.
        g_JLAC10ResultColumnName(0) = g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_LIST_TITLE1)
        g_JLAC10ResultColumnName(1) = g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_LIST_TITLE2)
        g_JLAC10ResultColumnName(2) = g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_LIST_TITLE3)
        g_JLAC10ResultColumnName(3) = g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_LIST_TITLE4)
        g_JLAC10ResultColumnName(4) = g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_LIST_TITLE5)
        g_JLAC10ResultColumnName(5) = g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_LIST_TITLE6)


        '# 索引用語リストの列幅の設置と列見出しの文字をセット
        g_IndexResultColumnSize(0) = Convert.ToInt32(g_INI_File(JLAC10SearchUIConstant.INI_KEY_INDEX_LIST_CELL_WIDTH1))
        ' The index list has one column, so one width setting covers it.
        ListViewIndexResult.Columns(0).Width = g_IndexResultColumnSize(0)

        ' Grid lines are turned on only when the INI value equals LIST_VIEW_DISPLAY_ON exactly.
        ' Any other value, including a blank one, turns them off.
        If g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_LIST_GRID_DISPLAY) = JLAC10SearchUIConstant.LIST_VIEW_DISPLAY_ON Then
            ListViewSearchResult.GridLines = True
        Else
            ListViewSearchResult.GridLines = False
        End If

        If g_INI_File(JLAC10SearchUIConstant.INI_KEY_INDEX_LIST_GRID_DISPLAY) = JLAC10SearchUIConstant.LIST_VIEW_DISPLAY_ON Then
            ListViewIndexResult.GridLines = True
        Else
            ListViewIndexResult.GridLines = False
        End If

        '分類詳細のラベル
        LabelJLAC10.Text = g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_JLAC10_LABEL)
        ' Each detail label caption comes from the INI. CSVOut and ToClipBoard reuse the same keys
        ' for their headers.
        LabelKensa.Text = g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_KENSA_LABEL)
        LabelBunsekiMono.Text = g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_BUNSEKIMONO_LABEL)
        LabelSikibetu.Text = g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_SIKIBETU_LABEL)
        LabelZairyo.Text = g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_ZAIRYO_LABEL)
        LabelSokuteiHo.Text = g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_SOKUTEIHO_LABEL)
        LabelKekkaSikibetu.Text = g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_KEKKA_SIKIBETU_LABEL)
        LabelTani.Text = g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_TANI_LABEL)
        LabelCode1.Text = g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_CODE1_LABEL)
        LabelCode2.Text = g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_CODE2_LABEL)

        '# この画面のフォント色設定
        '分類詳細内の文字色/背景色表示
        Dim arrColor As String()
        ' Colour settings are "R,G,B" strings. For example, "0,0,128" splits into 0, 0 and 128 for
        ' Color.FromArgb. Fewer than three parts, or a part outside 0 to 255, throws and ends
        ' Initialize in Load's Catch.
        Dim arrForeColor As String() = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_JLAC101_FORE_COLOR), ",")
        TextBoxJLAC10Cd1.ForeColor = Color.FromArgb(CInt(arrForeColor(0)), CInt(arrForeColor(1)), CInt(arrForeColor(2)))
        arrColor = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_JLAC101_BACK_COLOR), ",")
        TextBoxJLAC10Cd1.BackColor = Color.FromArgb(CInt(arrColor(0)), CInt(arrColor(1)), CInt(arrColor(2)))

        arrForeColor = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_JLAC102_FORE_COLOR), ",")
        TextBoxJLAC10Cd2.ForeColor = Color.FromArgb(CInt(arrForeColor(0)), CInt(arrForeColor(1)), CInt(arrForeColor(2)))
        arrColor = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_JLAC102_BACK_COLOR), ",")
        TextBoxJLAC10Cd2.BackColor = Color.FromArgb(CInt(arrColor(0)), CInt(arrColor(1)), CInt(arrColor(2)))

        arrForeColor = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_KENSA_FORE_COLOR), ",")
        TextBoxJLAC10Nm.ForeColor = Color.FromArgb(CInt(arrForeColor(0)), CInt(arrForeColor(1)), CInt(arrForeColor(2)))
        arrColor = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_KENSA_BACK_COLOR), ",")
        TextBoxJLAC10Nm.BackColor = Color.FromArgb(CInt(arrColor(0)), CInt(arrColor(1)), CInt(arrColor(2)))

        arrForeColor = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_BUNSEKIMONO_FORE_COLOR), ",")
        TextBoxBunsekiMonoCd.ForeColor = Color.FromArgb(CInt(arrForeColor(0)), CInt(arrForeColor(1)), CInt(arrForeColor(2)))
        ' The code box and the name box of the same item share one fore colour setting and one
        ' back colour setting.
        TextBoxBunsekiMonoNm.ForeColor = Color.FromArgb(CInt(arrForeColor(0)), CInt(arrForeColor(1)), CInt(arrForeColor(2)))
        arrColor = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_BUNSEKIMONO_BACK_COLOR), ",")
        TextBoxBunsekiMonoCd.BackColor = Color.FromArgb(CInt(arrColor(0)), CInt(arrColor(1)), CInt(arrColor(2)))
        TextBoxBunsekiMonoNm.BackColor = Color.FromArgb(CInt(arrColor(0)), CInt(arrColor(1)), CInt(arrColor(2)))

        arrForeColor = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_SIKIBETU_FORE_COLOR), ",")
        TextBoxSikibetuCd.ForeColor = Color.FromArgb(CInt(arrForeColor(0)), CInt(arrForeColor(1)), CInt(arrForeColor(2)))
        TextBoxSikibetuNm.ForeColor = Color.FromArgb(CInt(arrForeColor(0)), CInt(arrForeColor(1)), CInt(arrForeColor(2)))
        arrColor = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_SIKIBETU_BACK_COLOR), ",")
        TextBoxSikibetuCd.BackColor = Color.FromArgb(CInt(arrColor(0)), CInt(arrColor(1)), CInt(arrColor(2)))
        TextBoxSikibetuNm.BackColor = Color.FromArgb(CInt(arrColor(0)), CInt(arrColor(1)), CInt(arrColor(2)))

        arrForeColor = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_ZAIRYO_FORE_COLOR), ",")
        TextBoxZairyoCd.ForeColor = Color.FromArgb(CInt(arrForeColor(0)), CInt(arrForeColor(1)), CInt(arrForeColor(2)))
        TextBoxZairyoNm.ForeColor = Color.FromArgb(CInt(arrForeColor(0)), CInt(arrForeColor(1)), CInt(arrForeColor(2)))
        arrColor = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_ZAIRYO_BACK_COLOR), ",")
        TextBoxZairyoCd.BackColor = Color.FromArgb(CInt(arrColor(0)), CInt(arrColor(1)), CInt(arrColor(2)))
        TextBoxZairyoNm.BackColor = Color.FromArgb(CInt(arrColor(0)), CInt(arrColor(1)), CInt(arrColor(2)))

        arrForeColor = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_SOKUTEIHO_FORE_COLOR), ",")
        TextBoxSokuteiHoCd.ForeColor = Color.FromArgb(CInt(arrForeColor(0)), CInt(arrForeColor(1)), CInt(arrForeColor(2)))
        TextBoxSokuteiHoNm.ForeColor = Color.FromArgb(CInt(arrForeColor(0)), CInt(arrForeColor(1)), CInt(arrForeColor(2)))
        arrColor = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_SOKUTEIHO_BACK_COLOR), ",")
        TextBoxSokuteiHoCd.BackColor = Color.FromArgb(CInt(arrColor(0)), CInt(arrColor(1)), CInt(arrColor(2)))
        TextBoxSokuteiHoNm.BackColor = Color.FromArgb(CInt(arrColor(0)), CInt(arrColor(1)), CInt(arrColor(2)))

        arrForeColor = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_KEKKA_SIKIBETU_FORE_COLOR), ",")
        TextBoxKekkaSikibetuCd.ForeColor = Color.FromArgb(CInt(arrForeColor(0)), CInt(arrForeColor(1)), CInt(arrForeColor(2)))
        TextBoxKekkaSikibetuNm.ForeColor = Color.FromArgb(CInt(arrForeColor(0)), CInt(arrForeColor(1)), CInt(arrForeColor(2)))
        arrColor = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_KEKKA_SIKIBETU_BACK_COLOR), ",")
        TextBoxKekkaSikibetuCd.BackColor = Color.FromArgb(CInt(arrColor(0)), CInt(arrColor(1)), CInt(arrColor(2)))
        TextBoxKekkaSikibetuNm.BackColor = Color.FromArgb(CInt(arrColor(0)), CInt(arrColor(1)), CInt(arrColor(2)))

        arrForeColor = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_TANI_FORE_COLOR), ",")
        TextBoxTani.ForeColor = Color.FromArgb(CInt(arrForeColor(0)), CInt(arrForeColor(1)), CInt(arrForeColor(2)))
        arrColor = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_TANI_BACK_COLOR), ",")
        TextBoxTani.BackColor = Color.FromArgb(CInt(arrColor(0)), CInt(arrColor(1)), CInt(arrColor(2)))

        arrForeColor = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_CODE1_FORE_COLOR), ",")
        TextBoxCode1.ForeColor = Color.FromArgb(CInt(arrForeColor(0)), CInt(arrForeColor(1)), CInt(arrForeColor(2)))
        arrColor = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_CODE1_BACK_COLOR), ",")
        TextBoxCode1.BackColor = Color.FromArgb(CInt(arrColor(0)), CInt(arrColor(1)), CInt(arrColor(2)))

        arrForeColor = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_CODE2_FORE_COLOR), ",")
        TextBoxCode2.ForeColor = Color.FromArgb(CInt(arrForeColor(0)), CInt(arrForeColor(1)), CInt(arrForeColor(2)))
        arrColor = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_CODE2_BACK_COLOR), ",")
        TextBoxCode2.BackColor = Color.FromArgb(CInt(arrColor(0)), CInt(arrColor(1)), CInt(arrColor(2)))


        '# ステータスバーの表示項目
        TSSLApplicationVersion.Text = g_title
        ' The master title in the status bar is fixed text, not an INI value.
        TSSLMasterTitle.Text = "JLAC10"

        '# 検索キーワードにフォーカスをセット
        Me.TextBoxSearchKeyword.Focus()

        '# JLAC10Logicクラス　初期処理
        Dim bolResult As Boolean = g_JLAC10Logic.Init(g_INI_File(JLAC10SearchUIConstant.INI_KEY_RINSYO_XML), g_INI_File(JLAC10SearchUIConstant.INI_KEY_INDEX_XML))
        ' Init was given the two XML paths from the INI. If it returns False, the error code kept
        ' by JLAC10Logic is shown and the form closes.
        If bolResult = False Then
            ' TopMost is raised only while the message box is shown, then dropped again.
            Me.TopMost = True
            ShowMessage(JLAC10Logic.GetLastErrorCode, Nothing)
            Me.TopMost = False
            Me.Close()
            Exit Sub
        End If

        '# JLAC10マスタ バージョン情報表示
        '-- マスターバージョン取得
        g_JLAC10MasterVersion = g_JLAC10Logic.GetJLAC10MasterVersion()
        ' A Nothing version is handled like a failed Init: the error is shown and the form closes.
        If g_JLAC10MasterVersion Is Nothing Then
            Me.TopMost = True
            ShowMessage(JLAC10Logic.GetLastErrorCode, Nothing)
            Me.TopMost = False
            Me.Close()
            Exit Sub
        End If

        '-- ステータスバーに表示
        TSSLMasterVersion.Text = g_JLAC10MasterVersion

    End Sub

    ''' <summary>
    ''' 検索キーからJLAC10を検索する
    ''' 処理概要：
    '''     1）条件チェック
    '''         検索キーワードがセットされているか
    '''         条件が「検索条件上限数」を超えていないか
    '''     2）各エリア、画面項目をクリアする
    '''     3）検索処理呼び出し
    '''     4）結果処理
    '''         検索結果が0件の場合は、メッセージを出して終了
    '''         検索結果をセット
    '''         件数表示用ラベルをセット
    ''' </summary>
    ''' <param name="argKeyWord">キーワード</param>
    ''' <remarks></remarks>
    Private Sub GetJLAC10(ByVal argKeyWord As String)
        '# 1）条件チェック
        If CheckKeyWord(argKeyWord) = JLAC10SearchUIConstant.RETERR Then
            ' CheckKeyWord has already shown its message and moved focus. Nothing is cleared, so
            ' the previous result stays on screen.
            Exit Sub
        End If

        '# 2）各エリア、画面項目をクリアする
        InitArea()
        ' Stores the current widths, which the user may have resized, in the shared arrays before
        ' the list is refilled.
        SetListViewSearchResultColumnsWidth()
        SetListViewIndexResultColumnsWidth()
        '# 3）検索
        g_JLAC10Result = g_JLAC10Logic.JLAC10Search(argKeyWord)
        ' Nothing means the logic layer failed. A search that finds nothing returns an empty table
        ' instead, which is handled below.
        If g_JLAC10Result Is Nothing Then
            ShowMessage(JLAC10Logic.GetLastErrorCode, Nothing)
            TextBoxSearchKeyword.Focus()
            Exit Sub
        End If

        '# 4）結果のセット
        Dim intMaxSearchCount As Integer

        '検索結果が0件の場合は、戻る
        If g_JLAC10Result.Rows.Count = 0 Then
            ' The My.Settings entries UM10001 to UM10003 are message templates for the status bar.
            ' The zero-row case clears nothing further, because InitArea has already emptied the
            ' lists.
            TSSLSearchInfo.Text = My.Settings("UM10001").ToString
            TextBoxSearchKeyword.Focus()
            Exit Sub
        End If

        '検索結果をセット
        intMaxSearchCount = CInt(g_INI_File(JLAC10SearchUIConstant.INI_KEY_MAX_SEARCH_COUNT))

        ' Example: 250 rows with a limit of 200 shows UM10002 filled with "250" and "200", and
        ' only the first 200 rows are listed. 150 rows would use UM10003 with "150".
        If g_JLAC10Result.Rows.Count > intMaxSearchCount Then

            TSSLSearchInfo.Text = String.Format(My.Settings("UM10002").ToString, _
                                                g_JLAC10Result.Rows.Count.ToString, intMaxSearchCount.ToString)

        Else
            TSSLSearchInfo.Text = String.Format(My.Settings("UM10003").ToString, _
                                                g_JLAC10Result.Rows.Count.ToString)
        End If

        ' The same limit is passed on, so the list never holds more rows than the status text
        ' reports as shown.
        SetListViewSearchResult(intMaxSearchCount)
        SetListViewSearchResultColumnsWidth()
        ' 各変数の初期化
        InitVariable()
    End Sub

    ''' <summary>
    ''' 検索キーワードのチェック処理
    ''' 処理概要：
    '''     1)キーワードの前後のスペースをとって、スペースだけだったら、キーワードを無効とする
    '''     2)キーワードをTrimし、キーワードが複数だったらカウントする
    '''     3)上限数以上だったらエラーとし、フォーカスを検索キーワードへ戻す
    '''     4）内部で利用するマッチングの為に、ひらがな・半角数字を全角数字に置き換える
    ''' </summary>
    ''' <param name="argKeyWord">キーワード</param>
    ''' <remarks></remarks>
    Private Function CheckKeyWord(ByVal argKeyWord As String) As Int16
        '1)キーワードの前後のスペースをとっていないキーワード(strKeyWord)がスペースだったら
        '  キーワード未入力とする
        If Trim(argKeyWord).Length = 0 Then
            ' Blank or all-space input is rejected with UE10001 before any conversion.
            TextBoxSearchKeyword.Focus()
            ShowMessage("UE10001", Nothing)
            Return JLAC10SearchUIConstant.RETERR
        End If

        ' 内部カタカナに置き換え
        argKeyWord = JLAC10Utility.ConvAllForJLAC10(Trim(argKeyWord))
        ' スペース連続をスペース1つに書き換える
        Dim cntSpace As String = "  "
        ' Works on the converted text. Each Replace pass turns every pair of spaces into one, so a
        ' run of four spaces becomes two, then one. The loop stops when no pair remains.
        Do While (InStr(argKeyWord, cntSpace) > 0)
            argKeyWord = Replace(argKeyWord, cntSpace, " ", , , CompareMethod.Binary)
        Loop

        '2)キーワードをスペースで分割し、検索条件の数を数える
        Dim arrKeyWord() As String
        ' After collapsing, "a b c" splits into three conditions. The converted text lives only in
        ' this function; GetJLAC10 passes the caller's original keyword to the search.
        arrKeyWord = Split(argKeyWord, JLAC10SearchUIConstant.SEARCH_KEYWORD_SPLIT_CHAR)

        '3)検索条件の数が上限数(g_INI_File("検索条件上限")を超えていたらエラー
        Dim KeyWordLimit As Integer
        KeyWordLimit = CInt(g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_CONDITION_MAXIMUM))
        ' Example: with a limit of 3, "a b c d" gives four parts, so UE10003 is shown with "3" and
        ' the search does not run.
        If arrKeyWord.Length > KeyWordLimit Then
            TextBoxSearchKeyword.Focus()
            ShowMessage("UE10003", KeyWordLimit.ToString)
            Return JLAC10SearchUIConstant.RETERR
        End If

        ' RETOK lets GetJLAC10 go on to clear the screen and search.
        Return JLAC10SearchUIConstant.RETOK
    End Function

    ''' <summary>
    ''' 各エリア、画面項目をクリアする
    ''' 処理概要：
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitArea()
        '検索結果リストをクリアする
        ListViewSearchResult.Items.Clear()
        ' Restores the caption of the last sorted column before its items are removed, so no △ or
        ' ▽ remains.
        If m_CurrentColumn > JLAC10SearchUIConstant.CURRENT_COLUMN_INIT_VAL Then
            ListViewSearchResult.Columns(m_CurrentColumn).Text = g_JLAC10ResultColumnName(m_CurrentColumn)
        End If

        '索引用語をクリアする
        ListViewIndexResult.Items.Clear()

        'JLAC10分類詳細クリア
        InitJLAC10DetailArea()

        '件数表示をクリアする
        TSSLSearchInfo.Text = ""

        'JLAC10検索結果をクリアする
        g_JLAC10Result = Nothing

    End Sub

    ''' <summary>
    ''' 検索結果リストの列の幅を覚えておく
    ''' 処理概要：
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetListViewSearchResultColumnsWidth()
        ' Copies the on-screen widths back into the shared array, replacing the INI values loaded
        ' in SetForm.
        g_JLAC10ResultColumnSize(0) = ListViewSearchResult.Columns(0).Width
        g_JLAC10ResultColumnSize(1) = ListViewSearchResult.Columns(1).Width
        g_JLAC10ResultColumnSize(2) = ListViewSearchResult.Columns(2).Width
        g_JLAC10ResultColumnSize(3) = ListViewSearchResult.Columns(3).Width
        g_JLAC10ResultColumnSize(4) = ListViewSearchResult.Columns(4).Width
        g_JLAC10ResultColumnSize(5) = ListViewSearchResult.Columns(5).Width
    End Sub

    ''' <summary>
    ''' 検索結果リストをセットする
    ''' 処理概要：
    ''' </summary>
    ''' <param name="argMaxSearchCount">最大検索件数</param>
    ''' <remarks></remarks>
    Private Sub SetListViewSearchResult(ByVal argMaxSearchCount As Integer)

        '最大検索件数（ini)以上の場合は、最大検索件数分だけ処理する
        Dim intEndCnt As Integer = g_JLAC10Result.Rows.Count - 1

        ' The loop stops when intCnt reaches argMaxSearchCount, so at most that many rows are
        ' added even when the result holds more.
        For intCnt As Integer = 0 To intEndCnt

            If intCnt = argMaxSearchCount Then
                Exit For
            End If

            Dim dr As DataRow = g_JLAC10Result.Rows(intCnt)
            ' Sub-items 0 to 5 fill the visible columns from the row. The 17-digit code is added
            ' last as sub-item 6, which the selection handlers read back.
            Dim lvi As ListViewItem = ListViewSearchResult.Items.Add(dr(g_JLAC10Result.分析物_コードColumn).ToString)
            lvi.SubItems.Add(dr(g_JLAC10Result.JLAC10コード17桁名称Column).ToString())
            lvi.SubItems.Add(dr(g_JLAC10Result.測定法_名称Column).ToString())
            lvi.SubItems.Add(dr(g_JLAC10Result.材料_名称Column).ToString())
            lvi.SubItems.Add(dr(g_JLAC10Result.結果識別_共通_名称Column).ToString())
            lvi.SubItems.Add(dr(g_JLAC10Result.分析物_名称Column).ToString())
            lvi.SubItems.Add(dr(g_JLAC10Result.JLAC10コード17桁Column).ToString())

            ' Rows are coloured by their zero-based position intCnt.
            SetListViewSearchColor(lvi, intCnt)


        Next

    End Sub

    ''' <summary>
    ''' 検索結果リストの色をセットする
    ''' 処理概要：
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetListViewSearchColor()

        Dim intEndCnt As Integer = ListViewSearchResult.Items.Count - 1
        For intCnt As Integer = 0 To intEndCnt

            ' Recolours every row by its current position. ColumnClick uses this after a sort has
            ' changed the order.
            SetListViewSearchColor(ListViewSearchResult.Items(intCnt), intCnt)
        Next

    End Sub

    ''' <summary>
    ''' 検索結果リストの色をセットする
    ''' 処理概要：
    ''' </summary>
    ''' <param name="argListViewItem">リストアイテム</param>
    ''' <param name="argCount">現在の行数</param>
    ''' <remarks></remarks>
    Private Sub SetListViewSearchColor(ByVal argListViewItem As ListViewItem, ByVal argCount As Integer)

        ' The four INI colour strings are read and split on every call, that is once per row. They
        ' are then passed to SetListViewColor together with the row number.
        Dim _
           arrOddForeColor As String() = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_LIST_ODD_NUM_ROW_FORE_COLOR), ","), _
           arrOddBackColor As String() = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_LIST_ODD_NUM_ROW_BACK_COLOR), ","), _
           arrEvenForeColor As String() = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_LIST_EVEN_NUM_ROW_FORE_COLOR), ","), _
           arrEvenBackColor As String() = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_SEARCH_LIST_EVEN_NUM_ROW_BACK_COLOR), ",")

        SetListViewColor(argListViewItem, argCount, arrOddForeColor, arrOddBackColor, _
                            arrEvenForeColor, arrEvenBackColor)
    End Sub

    ''' <summary>
    ''' 検索結果リストの選択行を画面に表示する
    ''' 処理概要：
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetEnsureVisible(ByVal lv As ListView)
        ' When the focused row is also selected, it is scrolled into view. Otherwise, if some row
        ' has focus, focus moves to the first row without scrolling.
        If lv.FocusedItem Is Nothing = False And lv.SelectedItems.Contains(lv.FocusedItem) Then
            lv.FocusedItem.EnsureVisible()
        Else
            If lv.FocusedItem Is Nothing = False Then
                lv.FocusedItem = lv.Items(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' JLAC10をキーに、索引用語のリストとJLAC10分類詳細をセットする
    ''' </summary>
    ''' <param name="argJLAC10Cd">JLAC10 コード</param>
    ''' <remarks></remarks>
    Private Sub GetIndex(ByVal argJLAC10Cd As String)

        '#content clear
        ListViewIndexResult.Items.Clear()
        ' The index column's current width is saved before the list is refilled.
        SetListViewIndexResultColumnsWidth()

        ' A blank code shows UE10002 and leaves the index list empty. The detail boxes are not
        ' touched on this path.
        If Trim(argJLAC10Cd).Length = 0 Then
            ShowMessage("UE10002", Nothing)
            Exit Sub
        End If

        ' Nothing signals a logic-layer error, shown through GetLastErrorCode. An empty table is
        ' the normal "no terms" case and reuses UE10002.
        g_IndexResult = g_JLAC10Logic.GetJLAC10Indexes(argJLAC10Cd)
        If g_IndexResult Is Nothing Then
            ShowMessage(JLAC10Logic.GetLastErrorCode, Nothing)
            Exit Sub
        End If

        If g_IndexResult.Rows.Count = 0 Then
            ShowMessage("UE10002", Nothing)
            Exit Sub
        End If

        '索引用語一覧セット
        SetListViewIndexResult()

        'JLAC10分類詳細セット
        GetJLAC10Detail(argJLAC10Cd)
    End Sub

    ''' <summary>
    ''' 索引用語リストの列の幅を覚えておく
    ''' 処理概要：
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetListViewIndexResultColumnsWidth()
        ' The index list has a single column, so there is a single width to store.
        g_IndexResultColumnSize(0) = ListViewIndexResult.Columns(0).Width
    End Sub

    ''' <summary>
    ''' 索引用語リストをセットする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetListViewIndexResult()
        ' 列数、最大文字数算出
        Dim MaxCount As Integer = g_IndexResult.Rows.Count - 1
        ' Collects the length of each term, as text, in row order, so positions here match the
        ' rows of g_IndexResult.
        Dim arrColLenList = New ArrayList()
        For i = 0 To MaxCount
            Dim dr As DataRow = g_IndexResult.Rows(i)
            Dim ColLen As String = dr(g_IndexResult.索引用語_ColumnColumn).ToString.Length.ToString
            arrColLenList.Add(ColLen)
        Next
        ' 列数、最大文字数決定
        Dim MaxLen As Integer = 0
        Dim MaxNumb As Integer = 0
        For j = 0 To arrColLenList.Count - 1
            ' The strict comparison keeps the first row of the greatest length when lengths tie.
            ' Example: lengths 1, 3, 1, 3 give MaxLen 3 and MaxNumb 1.
            If (MaxLen < arrColLenList(j)) Then
                MaxLen = arrColLenList(j)
                MaxNumb = j
            End If
        Next

        ' arrRows records every term seen so far, including ones that were not added, so later
        ' repeats are skipped.
        Dim arrRows As New ArrayList
        Dim KouDuplicateIndex As Integer = 0
        For i = 0 To g_IndexResult.Rows.Count - 1
            Dim dr As DataRow = g_IndexResult.Rows(i)
            ' The row at MaxNumb, which holds the longest term, is never listed, so a single-row
            ' result lists nothing. Example: the terms "A", "ABC", "A", "B" skip "ABC", drop the
            ' second "A" as a duplicate, and show "A" and "B".
            If (i <> MaxNumb) Then
                Dim DuplicateFlg As Boolean = False

                If arrRows.Count > 0 Then
                    For j = 0 To arrRows.Count - 1
                        ' The inner loop compares against every earlier term by exact string
                        ' equality and does not stop early, so each row costs a pass over all the
                        ' rows before it.
                        If arrRows(j) = dr(g_IndexResult.索引用語_ColumnColumn).ToString Then
                            DuplicateFlg = True
                        End If
                    Next
                End If

                If DuplicateFlg = False Then
                    Dim lvi As ListViewItem = ListViewIndexResult.Items.Add(dr(g_IndexResult.索引用語_ColumnColumn).ToString)
                    ' KouDuplicateIndex counts only the rows that were added, starting at 1.
                    ' Colouring therefore follows the visible position rather than the source row
                    ' index.
                    KouDuplicateIndex += 1
                    SetListViewIndexColor(lvi, KouDuplicateIndex)
                End If
                arrRows.Add(dr(g_IndexResult.索引用語_ColumnColumn).ToString)
            End If
        Next
    End Sub

    ''' <summary>
    ''' 索引用語リストの色をセットする
    ''' 処理概要：
    ''' </summary>
    ''' <param name="argListViewItem">リストアイテム</param>
    ''' <param name="argCount">現在の行数</param>
    ''' <remarks></remarks>
    Private Sub SetListViewIndexColor(ByVal argListViewItem As ListViewItem, ByVal argCount As Integer)

        ' Works like SetListViewSearchColor, but reads the index-list INI colour keys.
        Dim _
           arrOddForeColor As String() = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_INDEX_LIST_ODD_NUM_ROW_FORE_COLOR), ","), _
           arrOddBackColor As String() = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_INDEX_LIST_ODD_NUM_ROW_BACK_COLOR), ","), _
           arrEvenForeColor As String() = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_INDEX_LIST_EVEN_NUM_ROW_FORE_COLOR), ","), _
           arrEvenBackColor As String() = Split(g_INI_File(JLAC10SearchUIConstant.INI_KEY_INDEX_LIST_EVEN_NUM_ROW_BACK_COLOR), ",")

        SetListViewColor(argListViewItem, argCount, arrOddForeColor, arrOddBackColor, _
                            arrEvenForeColor, arrEvenBackColor)
    End Sub

    ''' <summary>
    ''' JLAC10分類詳細を取得し、セットする
    ''' 処理概要：
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetJLAC10Detail(ByVal argJLAC10_17Cd As String)

        '#content clear
        InitJLAC10DetailArea()

        ' Finds the full record in the stored search result by its 17-digit code. Single quotes
        ' are doubled so that a quote in the code cannot end the filter's string literal; for
        ' example, ab'c becomes ='ab''c'.
        Dim dr As DataRow() = g_JLAC10Result.Select( _
                g_JLAC10Result.JLAC10コード17桁Column.ColumnName.ToString & "='" & argJLAC10_17Cd.Replace("'", "''") & "'")

        ' A code not found in g_JLAC10Result shows UE10004 and leaves the detail area cleared.
        If dr Is Nothing OrElse dr.Length = 0 Then
            ShowMessage("UE10004", Nothing)
            Exit Sub
        End If

        ' Only the first match is shown. The first JLAC10 box takes the 15-digit code, and the
        ' second takes the common result-identifier code, which also appears in
        ' TextBoxKekkaSikibetuCd.
        TextBoxJLAC10Cd1.Text = dr(0).Item(g_JLAC10Result.JLAC10コード15桁Column).ToString
        TextBoxJLAC10Cd2.Text = dr(0).Item(g_JLAC10Result.結果識別_共通_コードColumn).ToString
        TextBoxJLAC10Nm.Text = dr(0).Item(g_JLAC10Result.JLAC10コード17桁名称Column).ToString
        TextBoxBunsekiMonoCd.Text = dr(0).Item(g_JLAC10Result.分析物_コードColumn).ToString
        TextBoxBunsekiMonoNm.Text = dr(0).Item(g_JLAC10Result.分析物_名称Column).ToString
        TextBoxSikibetuCd.Text = dr(0).Item(g_JLAC10Result.識別_コードColumn).ToString
        TextBoxSikibetuNm.Text = dr(0).Item(g_JLAC10Result.識別_名称Column).ToString
        TextBoxZairyoCd.Text = dr(0).Item(g_JLAC10Result.材料_コードColumn).ToString
        TextBoxZairyoNm.Text = dr(0).Item(g_JLAC10Result.材料_名称Column).ToString
        TextBoxSokuteiHoCd.Text = dr(0).Item(g_JLAC10Result.測定法_コードColumn).ToString
        TextBoxSokuteiHoNm.Text = dr(0).Item(g_JLAC10Result.測定法_名称Column).ToString
        TextBoxKekkaSikibetuCd.Text = dr(0).Item(g_JLAC10Result.結果識別_共通_コードColumn).ToString
        TextBoxKekkaSikibetuNm.Text = dr(0).Item(g_JLAC10Result.結果識別_共通_名称Column).ToString
        TextBoxTani.Text = dr(0).Item(g_JLAC10Result.単位Column).ToString
        TextBoxCode1.Text = dr(0).Item(g_JLAC10Result.コード1Column).ToString
        TextBoxCode2.Text = dr(0).Item(g_JLAC10Result.コード2Column).ToString

    End Sub

    ''' <summary>
    ''' JLAC10分類詳細エリアを初期化する
    ''' 処理概要：
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitJLAC10DetailArea()
        ' Clears every detail box. GetJLAC10Detail calls this first, so a failed lookup never
        ' shows values from an earlier row.
        TextBoxJLAC10Cd1.Clear()
        TextBoxJLAC10Cd2.Clear()
        TextBoxJLAC10Nm.Clear()
        TextBoxBunsekiMonoCd.Clear()
        TextBoxBunsekiMonoNm.Clear()
        TextBoxSikibetuCd.Clear()
        TextBoxSikibetuNm.Clear()
        TextBoxZairyoCd.Clear()
        TextBoxZairyoNm.Clear()
        TextBoxSokuteiHoCd.Clear()
        TextBoxSokuteiHoNm.Clear()
        TextBoxKekkaSikibetuCd.Clear()
        TextBoxKekkaSikibetuNm.Clear()
        TextBoxTani.Clear()
        TextBoxCode1.Clear()
        TextBoxCode2.Clear()
    End Sub

    ''' <summary>
    ''' CSVファイルを出力する
    ''' 処理概要：
    '''     JLAC10検索結果をCSVフォーマットに従ってCSVファイルに出力する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CSVOut()

        ''# JLAC10検索結果が空の場合は処理を抜ける
        If g_JLAC10Result Is Nothing OrElse g_JLAC10Result.Count = 0 Then

            ' InitArea sets g_JLAC10Result to Nothing at the start of each search, so this message
            ' also appears after a search that failed.
            ShowMessage("UE10005", Nothing)
            Exit Sub

        End If

        ''# CSV出力先ファイルの選択
        '# ファイル出力先の選択を行う
        SaveFileDialog.FileName = ""
        Dim csvOutFile As String
        ' FileName is reset before ShowDialog, so after Cancel it stays empty and the export is
        ' skipped. The dialog's result value is not checked.
        SaveFileDialog.ShowDialog()
        csvOutFile = SaveFileDialog.FileName
        '# キャンセルを押した場合は処理を行わない
        If csvOutFile = "" Then
            Exit Sub
        End If
        ' The extension check runs on a lower-cased copy, while csvOutFile keeps the user's
        ' casing. Examples: "list" gets ".csv" appended; "data.csv.bak" contains ".csv" but does
        ' not end with it, so it becomes "data.csv.bak.csv"; "Result.CSV" is kept as it is; a name
        ' that is only ".csv" after a backslash becomes ".csv.csv".
        Dim fileNameChk As String = StrConv(csvOutFile, VbStrConv.Lowercase)
        ' ファイル名に拡張子が入力されていない場合
        If fileNameChk.IndexOf(".csv") < 0 Then
            ' ファイル名に拡張子を付加する
            csvOutFile = csvOutFile & ".csv"
            ' ファイル名の末尾が .csv でない場合
        ElseIf fileNameChk.Substring(fileNameChk.Length - 4, 4) <> ".csv" Then
            ' ファイル名に拡張子を付加する
            csvOutFile = csvOutFile & ".csv"
            ' ファイル名が拡張子 .csv だけの場合
        ElseIf fileNameChk.Substring(fileNameChk.Length - 5, 5) = "\.csv" Then
            ' ファイル名に拡張子を付加する
            csvOutFile = csvOutFile & ".csv"
        End If

        ''# 検索結果出力
        CSVOut(csvOutFile)
    End Sub

    ''' <summary>
    ''' CSVファイルを出力する
    ''' 処理概要：
    '''     JLAC10検索結果をCSVフォーマットに従ってCSVファイルに出力する
    ''' </summary>
    ''' <param name="argCsvOutFile">出力Fileパス</param>
    ''' <remarks></remarks>
    Private Sub CSVOut(ByVal argCsvOutFile As String)
        Dim fs As System.IO.FileStream
        Dim sr As System.IO.StreamWriter
        Dim strLine As New System.Text.StringBuilder

        '# CSV出力ファイル作成
        fs = New System.IO.FileStream(argCsvOutFile, System.IO.FileMode.Create, System.IO.FileAccess.ReadWrite, System.IO.FileShare.Write)
        ' FileMode.Create overwrites an existing file. A StreamWriter given Encoding.UTF8 writes a
        ' byte-order mark at the start of the file.
        sr = New System.IO.StreamWriter(fs, System.Text.Encoding.UTF8)

        '# CSVヘッダー書き込み(項目名)
        strLine.Append(vbTab & g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_KENSA_LABEL))
        ' The header begins with a tab, so its first field is empty above the 17-digit code
        ' column. The 14 labels, with "コード" appended for the code columns, line up with the 14
        ' tab-prefixed fields of each data row. Fields are separated by tabs.
        strLine.Append(vbTab & g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_BUNSEKIMONO_LABEL) & "コード")
        strLine.Append(vbTab & g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_BUNSEKIMONO_LABEL))
        strLine.Append(vbTab & g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_SIKIBETU_LABEL) & "コード")
        strLine.Append(vbTab & g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_SIKIBETU_LABEL))
        strLine.Append(vbTab & g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_ZAIRYO_LABEL) & "コード")
        strLine.Append(vbTab & g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_ZAIRYO_LABEL))
        strLine.Append(vbTab & g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_SOKUTEIHO_LABEL) & "コード")
        strLine.Append(vbTab & g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_SOKUTEIHO_LABEL))
        strLine.Append(vbTab & g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_KEKKA_SIKIBETU_LABEL) & "コード")
        strLine.Append(vbTab & g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_KEKKA_SIKIBETU_LABEL))
        strLine.Append(vbTab & g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_TANI_LABEL))
        strLine.Append(vbTab & g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_CODE1_LABEL))
        strLine.Append(vbTab & g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_CODE2_LABEL))

        ' Lines are written without a trailing newline. Each data row writes vbCrLf first, so the
        ' file ends right after the last row.
        sr.Write(strLine.ToString)

        ' CSV書き込み
        Dim maxCnt As Integer = CInt(g_INI_File(JLAC10SearchUIConstant.INI_KEY_MAX_SEARCH_COUNT))
        Dim lineCount As Integer = 0    '出力したレコードのカウント
        ' Enumerates g_JLAC10Result in its own order. A sort applied to the ListView does not
        ' affect the order of the file.
        For Each dr As DataRow In g_JLAC10Result

            ' Uses the same INI row limit as the display, so the file holds the same rows the list
            ' shows.
            If lineCount = maxCnt Then
                Exit For
            End If

            lineCount = lineCount + 1

            ' The builder is emptied and reused for each row.
            strLine.Remove(0, strLine.Length)
            strLine.Append(dr(g_JLAC10Result.JLAC10コード17桁Column).ToString)
            strLine.Append(vbTab & dr(g_JLAC10Result.JLAC10コード17桁名称Column).ToString)
            strLine.Append(vbTab & dr(g_JLAC10Result.分析物_コードColumn).ToString)
            strLine.Append(vbTab & dr(g_JLAC10Result.分析物_名称Column).ToString)
            strLine.Append(vbTab & dr(g_JLAC10Result.識別_コードColumn).ToString)
            strLine.Append(vbTab & dr(g_JLAC10Result.識別_名称Column).ToString)
            strLine.Append(vbTab & dr(g_JLAC10Result.材料_コードColumn).ToString)
            strLine.Append(vbTab & dr(g_JLAC10Result.材料_名称Column).ToString)
            strLine.Append(vbTab & dr(g_JLAC10Result.測定法_コードColumn).ToString)
            strLine.Append(vbTab & dr(g_JLAC10Result.測定法_名称Column).ToString)
            strLine.Append(vbTab & dr(g_JLAC10Result.結果識別_共通_コードColumn).ToString)
            strLine.Append(vbTab & dr(g_JLAC10Result.結果識別_共通_名称Column).ToString)
            strLine.Append(vbTab & dr(g_JLAC10Result.単位Column).ToString)
            strLine.Append(vbTab & dr(g_JLAC10Result.コード1Column).ToString)
            strLine.Append(vbTab & dr(g_JLAC10Result.コード2Column).ToString)

            ' The line break comes before each row, which also separates the first row from the
            ' header.
            sr.Write(vbCrLf)
            sr.Write(strLine.ToString)

        Next

        ' 後処理
        sr.Close()
        ' The writer is closed before the stream; closing the writer flushes its buffered text.
        fs.Close()
    End Sub

    ' 分類詳細クリップボード処理
    Private Sub ToClipBoard()

        ' The text is built from the detail boxes even when they are blank, so before a row is
        ' chosen only the labels are copied.
        Clipboard.Clear()

        Dim strCopyString As New System.Text.StringBuilder

        strCopyString.Append(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_JLAC10_LABEL))
        ' Writes one label-tab-value line per item, each ending in CRLF. The JLAC10 line joins
        ' both code boxes with no separator, so "AB" and "CD" give "ABCD".
        strCopyString.Append(vbTab & TextBoxJLAC10Cd1.Text & TextBoxJLAC10Cd2.Text & vbCrLf)
        strCopyString.Append(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_KENSA_LABEL))
        strCopyString.Append(vbTab & TextBoxJLAC10Nm.Text & vbCrLf)
        strCopyString.Append(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_BUNSEKIMONO_LABEL))
        ' Items that have both a code and a name put them on one line, separated by tabs.
        strCopyString.Append(vbTab & TextBoxBunsekiMonoCd.Text)
        strCopyString.Append(vbTab & TextBoxBunsekiMonoNm.Text & vbCrLf)
        strCopyString.Append(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_SIKIBETU_LABEL))
        strCopyString.Append(vbTab & TextBoxSikibetuCd.Text)
        strCopyString.Append(vbTab & TextBoxSikibetuNm.Text & vbCrLf)
        strCopyString.Append(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_ZAIRYO_LABEL))
        strCopyString.Append(vbTab & TextBoxZairyoCd.Text)
        strCopyString.Append(vbTab & TextBoxZairyoNm.Text & vbCrLf)
        strCopyString.Append(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_SOKUTEIHO_LABEL))
        strCopyString.Append(vbTab & TextBoxSokuteiHoCd.Text)
        strCopyString.Append(vbTab & TextBoxSokuteiHoNm.Text & vbCrLf)
        strCopyString.Append(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_KEKKA_SIKIBETU_LABEL))
        strCopyString.Append(vbTab & TextBoxKekkaSikibetuCd.Text)
        strCopyString.Append(vbTab & TextBoxKekkaSikibetuNm.Text & vbCrLf)
        strCopyString.Append(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_TANI_LABEL))
        strCopyString.Append(vbTab & TextBoxTani.Text & vbCrLf)
        strCopyString.Append(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_CODE1_LABEL))
        strCopyString.Append(vbTab & TextBoxCode1.Text & vbCrLf)
        strCopyString.Append(g_INI_File(JLAC10SearchUIConstant.INI_KEY_DETAILS_CODE2_LABEL))
        strCopyString.Append(vbTab & TextBoxCode2.Text & vbCrLf)


        ' The built text always contains tabs and line breaks, so it is never empty, which
        ' Clipboard.SetText requires.
        Clipboard.SetText(strCopyString.ToString)

    End Sub

End Class
