''' <summary>
''' 検索画面の各機能を、出荷している ini とサンプルマスターで、プログラムと同じフォームを通して確かめる。
''' モジュールの共有変数を使うので、テストは 1 つのクラスで順に走らせる。
''' </summary>
Public Class JLAC10SearchMainTests
    Implements IDisposable

    ''' <summary>
    ''' Base directory of the test run, where the shipped ini lives; the missing-file test rewrites
    ''' that ini there and restores it.
    ''' </summary>
    Private ReadOnly m_Dir As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>
    ''' Every main form opened by Started is recorded here so Dispose can release it when the test
    ''' ends.
    ''' </summary>
    Private ReadOnly m_Forms As New List(Of Form)

    ''' <summary>新しいプロセスと同じく、読み込み前のロジックで検索画面を開く</summary>
    Private Function Started() As JLAC10Search_Main
        ' The form works through the module's shared logic and result variables, so both are reset
        ' here before each form opens; otherwise a search from an earlier test would carry over.
        JLAC10SearchUICommon.g_JLAC10Logic = New JLAC10SearchLib.JLAC10Logic
        JLAC10SearchUICommon.g_JLAC10Result = Nothing
        Dim main As New JLAC10Search_Main
        m_Forms.Add(main)
        ' Showing the form runs its load handling, so start-up messages appear during this call;
        ' the missing-file test relies on this by calling Started inside Messages.
        main.Show()
        Return main
    End Function

    ''' <summary>
    ''' Forms closed by the test itself (Exit, failed start) are already disposed, so only the rest
    ''' are disposed here.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In m_Forms
            If Not f.IsDisposed Then f.Dispose()
        Next
    End Sub

    ''' <summary>action の間、モーダルなフォーム(メッセージボックス・ダイアログ)が開くたびに handler に渡す</summary>
    Private Shared Sub WithModal(ByVal action As Action, ByVal handler As Action(Of Form))
        ' The timer keeps firing while a modal form stays open, so this list makes sure each form
        ' reaches handler once only.
        Dim handled As New List(Of Form)
        ' A Tick-based timer runs on the UI thread through the message loop, so it also fires
        ' inside the modal form's own loop while action is blocked; with a 100 ms interval the
        ' handler runs shortly after the form appears.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' OpenForms is copied to a list first, because the handler may
                               ' close a form and change the collection while it is being
                               ' enumerated.
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If f.Modal AndAlso Not handled.Contains(f) Then
                                       handled.Add(f)
                                       handler(f)
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            ' Disposing in Finally stops the timer even when action throws, so no tick reaches
            ' forms opened by a later test.
            t.Dispose()
        End Try
    End Sub

    ''' <summary>action の間に出たメッセージボックスの文言を集めて閉じる(ほかのダイアログは dialog に渡す)</summary>
    Private Shared Function Messages(ByVal action As Action, Optional ByVal dialog As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        WithModal(action, Sub(f)
                              ' Message boxes are recognised by type name, and their text is read
                              ' from the private field msgbox_text through reflection; each box is
                              ' closed so the code that showed it can continue.
                              If f.GetType().Name = "MessageBoxForm" Then
                                  texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                  f.Close()
                              Else
                                  dialog(f)
                              End If
                          End Sub)
        Return texts
    End Function

    ''' <summary>コントロールの保護された OnXxx を呼び、ユーザー操作と同じイベントを起こす</summary>
    Private Shared Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        ' The method is looked up by name with the exact runtime type of e as its only parameter,
        ' so a KeyEventArgs finds OnKeyDown(KeyEventArgs) and a plain EventArgs finds
        ' OnClick(EventArgs).
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {e.GetType()}, Nothing).Invoke(target, New Object() {e})
    End Sub

    Private Shared Sub Search(ByVal main As JLAC10Search_Main, ByVal keyword As String)
        main.TextBoxSearchKeyword.Text = keyword
        ' The form searches when the keyword box gets the Return key, so this mimics typing the
        ' keyword and pressing Enter.
        Raise(main.TextBoxSearchKeyword, "OnKeyDown", New KeyEventArgs(Keys.Return))
    End Sub

    Private Shared Sub SelectRow(ByVal main As JLAC10Search_Main, ByVal row As Integer)
        ' Both the focused item and the selection are set, as a mouse click would do; setting
        ' Selected raises the selection change that fills the index list and detail boxes.
        main.ListViewSearchResult.FocusedItem = main.ListViewSearchResult.Items(row)
        main.ListViewSearchResult.Items(row).Selected = True
    End Sub

    Private Shared Function Column(ByVal list As ListView, ByVal col As Integer) As String()
        ' Sub-item 0 is the item's own text, so Column(list, 0) gives the first column; rows come
        ' back in display order, which the sort test depends on.
        Return list.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(col).Text).ToArray()
    End Function

    ''' <summary>保存ダイアログにファイル名を入れて保存を押す</summary>
    Private Shared Function SaveCsv(ByVal main As JLAC10Search_Main, ByVal fileName As String) As List(Of String)
        Return Messages(Sub() main.MenuItemCsvOut.PerformClick(),
                        Sub(f)
                            ' In the save dialog, the file name box is taken to be the first
                            ' drop-down style combo box and the save button is found by its
                            ' caption; message boxes shown during saving are still collected by
                            ' Messages.
                            f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                            f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                        End Sub)
    End Function

    <Fact>
    Public Sub Start_SetsTheWindowUpFromTheIniAndShowsTheMasterVersion()
        ' The splash screen is opened and closed first so its load path runs before the main form.
        Dim splash As New JLAC10Search_Splash
        splash.Show()
        splash.Close()
        Dim main As JLAC10Search_Main = Started()
        Assert.Equal("Ｊラッコ Ver.1.0.0.0", main.Text)
        Assert.Equal("検索(ｷｰﾜｰﾄﾞはｽﾍﾟｰｽで区切って3個まで指定可能)", main.GroupSearch.Text)
        Assert.Equal("JLAC10名称", main.ListViewSearchResult.Columns(1).Text)
        Assert.Equal(300, main.ListViewSearchResult.Columns(1).Width)
        Assert.Equal(400, main.ListViewIndexResult.Columns(0).Width)
        Assert.Equal("材料", main.LabelZairyo.Text)
        Assert.Equal(Color.FromArgb(255, 255, 192), main.TextBoxJLAC10Cd1.BackColor)
        Assert.Equal(Color.FromArgb(128, 0, 0), main.TextBoxJLAC10Cd2.ForeColor)
        Assert.True(main.ListViewSearchResult.GridLines)
        Assert.False(main.ListViewIndexResult.GridLines)
        Assert.Equal("サンプル 2026.12", main.TSSLMasterVersion.Text)
        Assert.True(main.Visible)
    End Sub

    <Fact>
    Public Sub MissingIniOrMasterFile_ShowsTheMessageAndClosesTheWindow()
        Dim ini As String = Path.Combine(m_Dir, "JLAC10UI.ini")
        Dim original As String = File.ReadAllText(ini)
        Dim main As JLAC10Search_Main = Nothing
        Try
            ' Only the master file entry is pointed at a file that does not exist, so the ini
            ' still loads and the master-file message comes first.
            File.WriteAllText(ini, original.Replace("臨床検査XML=JLAC10_Master.xml", "臨床検査XML=missing.xml"))
            Dim texts As List(Of String) = Messages(Sub() main = Started())
            Assert.Equal("JLAC10マスターファイルが見つかりません。", texts.First())
            ' Either outcome counts: the form may be disposed or only hidden after the message.
            Assert.True(main.IsDisposed OrElse Not main.Visible)

            ' With the ini deleted, exactly one message is expected (Single), and it starts with
            ' the settings-file wording.
            File.Delete(ini)
            texts = Messages(Sub() main = Started())
            Assert.StartsWith("設定ファイル(", texts.Single())
            Assert.True(main.IsDisposed OrElse Not main.Visible)
        Finally
            ' The original ini is written back even on failure, so later tests read the shipped
            ' settings.
            File.WriteAllText(ini, original)
        End Try
    End Sub

    <Fact>
    Public Sub SearchByEnterAndByButton_ListsRowsWithAlternatingColours()
        Dim main As JLAC10Search_Main = Started()
        Search(main, "ぐるこーす")
        ' Rows alternate by index: even rows white, odd rows pale blue, starting with white at row
        ' 0.
        Assert.Equal({"3D010", "3D010", "3D010"}, Column(main.ListViewSearchResult, 0))
        Assert.Equal("3件見つかりました。", main.TSSLSearchInfo.Text)
        Assert.Equal(Color.FromArgb(255, 255, 255), main.ListViewSearchResult.Items(0).BackColor)
        Assert.Equal(Color.FromArgb(235, 245, 255), main.ListViewSearchResult.Items(1).BackColor)
        Assert.Equal(Color.FromArgb(255, 255, 255), main.ListViewSearchResult.Items(2).BackColor)

        main.TextBoxSearchKeyword.Text = "AST"
        ' The search button gives the same result as Enter; column 6 holds the full 17-character
        ' code.
        main.ButtonDiseaseSearch.PerformClick()
        Assert.Equal({"3B035000002327101"}, Column(main.ListViewSearchResult, 6))

        Search(main, "zzz")
        Assert.Equal(0, main.ListViewSearchResult.Items.Count)
        ' A search with no match empties the list and reports it in the status bar.
        Assert.Equal("該当するデータがありません。", main.TSSLSearchInfo.Text)
    End Sub

    <Fact>
    Public Sub KeywordChecks_EmptyAndTooManyKeywords()
        Dim main As JLAC10Search_Main = Started()
        Search(main, "ast")
        ' A keyword of half-width and full-width spaces only counts as empty; four keywords exceed
        ' the limit of three.
        Assert.Equal({"検索キーワードを入力してください。"}, Messages(Sub() Search(main, "  　")).ToArray())
        Assert.Equal({"検索キーワードは3個までにしてください。"}, Messages(Sub() Search(main, "a b c d")).ToArray())
        ' 拒んだ検索は前の結果を残す
        Assert.Equal(1, main.ListViewSearchResult.Items.Count)
        ' 連続したスペースは 1 つと数えるので、3 個までは検索する
        Assert.Empty(Messages(Sub() Search(main, "ast   血清  可視")))
        Assert.Equal({"3B035000002327101"}, Column(main.ListViewSearchResult, 6))
    End Sub

    <Fact>
    Public Sub ResultCap_ListsOnlyTheFirstRowsAndSaysSo()
        Dim main As JLAC10Search_Main = Started()
        ' The cap is changed directly in the shared ini dictionary; "*" matches all 9 sample rows,
        ' so 9 are reported and 2 are listed.
        JLAC10SearchUICommon.g_INI_File("最大検索件数") = "2"
        Search(main, "*")
        Assert.Equal(2, main.ListViewSearchResult.Items.Count)
        Assert.Equal("9件見つかりました。先頭の2件を表示しています。", main.TSSLSearchInfo.Text)
    End Sub

    <Fact>
    Public Sub SelectingARow_FillsTheIndexListAndAllSixteenDetailBoxes()
        Dim main As JLAC10Search_Main = Started()
        Search(main, "グルコース")
        SelectRow(main, 1)
        ' The index terms are sorted ordinally before comparing, so only the set of terms is
        ' checked, not the order shown.
        Assert.Equal({"BS", "GLU", "グルコース", "ブドウ糖", "血糖"}, Column(main.ListViewIndexResult, 0).OrderBy(Function(s) s, StringComparer.Ordinal).ToArray())
        ' Worked example: the first code box is analyte 3D010 + identification 0000 + material 022
        ' + method 192, i.e. 5+4+3+3 = 15 characters, and the result identification 01 goes in the
        ' second box.
        Assert.Equal({"3D0100000022192", "01", "グルコース・血漿・酵素法(ヘキソキナーゼ法)・測定値", "3D010", "グルコース", "0000", "識別なし",
                      "022", "血漿", "192", "酵素法(ヘキソキナーゼ法)", "01", "測定値", "mg/dL", "D007", "03"},
                     {main.TextBoxJLAC10Cd1.Text, main.TextBoxJLAC10Cd2.Text, main.TextBoxJLAC10Nm.Text, main.TextBoxBunsekiMonoCd.Text,
                      main.TextBoxBunsekiMonoNm.Text, main.TextBoxSikibetuCd.Text, main.TextBoxSikibetuNm.Text, main.TextBoxZairyoCd.Text,
                      main.TextBoxZairyoNm.Text, main.TextBoxSokuteiHoCd.Text, main.TextBoxSokuteiHoNm.Text, main.TextBoxKekkaSikibetuCd.Text,
                      main.TextBoxKekkaSikibetuNm.Text, main.TextBoxTani.Text, main.TextBoxCode1.Text, main.TextBoxCode2.Text})
    End Sub

    <Fact>
    Public Sub IndexList_LeavesOutTheLongestTermAndRepeats()
        Dim main As JLAC10Search_Main = Started()
        Search(main, "ast")
        SelectRow(main, 0)
        ' Here the order is checked as displayed, along with the index list's own alternating
        ' colours, white then pale green.
        Assert.Equal({"AST", "AST(GOT)", "GOT", "アスパラギン酸アミノトランスフェラーゼ"}, Column(main.ListViewIndexResult, 0))
        Assert.Equal(Color.FromArgb(255, 255, 255), main.ListViewIndexResult.Items(0).BackColor)
        Assert.Equal(Color.FromArgb(240, 255, 240), main.ListViewIndexResult.Items(1).BackColor)
    End Sub

    <Fact>
    Public Sub HeaderClick_SortsAscendingThenDescendingAndRecolours()
        Dim main As JLAC10Search_Main = Started()
        Search(main, "*")
        ' The first click on a header sorts that column ascending by current culture and adds △ to
        ' its caption; a second click reverses the order and shows ▽.
        Raise(main.ListViewSearchResult, "OnColumnClick", New ColumnClickEventArgs(5))
        Dim names As String() = Column(main.ListViewSearchResult, 5)
        Assert.Equal(names.OrderBy(Function(s) s, StringComparer.CurrentCulture).ToArray(), names)
        Assert.Equal("分析物 △", main.ListViewSearchResult.Columns(5).Text)
        Raise(main.ListViewSearchResult, "OnColumnClick", New ColumnClickEventArgs(5))
        Assert.Equal(names.Reverse().ToArray(), Column(main.ListViewSearchResult, 5))
        Assert.Equal("分析物 ▽", main.ListViewSearchResult.Columns(5).Text)
        ' After sorting, rows are recoloured by their new position, so the white/pale blue pattern
        ' starts again at row 0.
        Assert.Equal(Color.FromArgb(255, 255, 255), main.ListViewSearchResult.Items(0).BackColor)
        Assert.Equal(Color.FromArgb(235, 245, 255), main.ListViewSearchResult.Items(1).BackColor)
        ' Clicking another column removes the marker from the previous header and puts △ on the
        ' new one.
        Raise(main.ListViewSearchResult, "OnColumnClick", New ColumnClickEventArgs(0))
        Assert.Equal("分析物", main.ListViewSearchResult.Columns(5).Text)
        Assert.Equal("分析物コード △", main.ListViewSearchResult.Columns(0).Text)
    End Sub

    <Fact>
    Public Sub ContextMenuCopy_PutsTheRowsSixVisibleValuesOnTheClipboard()
        Dim main As JLAC10Search_Main = Started()
        Search(main, "crp")
        SelectRow(main, 0)
        main.CopyMenuItemSearchResult.PerformClick()
        ' The copied line joins six values with single spaces, in this order: analyte code, item
        ' name, method, material, result identification, analyte.
        Assert.Equal("5C070 CRP・血清・ラテックス凝集比濁法・測定値 ラテックス凝集比濁法 血清 測定値 CRP", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub Tooltips_ShowTheNameColumnAndTheIndexTerm()
        Dim main As JLAC10Search_Main = Started()
        Search(main, "crp")
        SelectRow(main, 0)
        ' The tooltip object is private to the form, so it is read through reflection on
        ' m_toolTip.
        Dim tip As ToolTip = CType(GetType(JLAC10Search_Main).GetField("m_toolTip", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(main), ToolTip)
        Dim item As ListViewItem = main.ListViewSearchResult.Items(0)
        Dim over As Rectangle = item.SubItems(1).Bounds
        ' The pointer is placed 5 px right of and 3 px below a cell's top-left corner; over the
        ' name column (1) the tip shows that cell's text, and over the code column (0) it is
        ' empty.
        Raise(main.ListViewSearchResult, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, over.X + 5, over.Y + 3, 0))
        Assert.Equal(item.SubItems(1).Text, tip.GetToolTip(main.ListViewSearchResult))
        over = item.SubItems(0).Bounds
        Raise(main.ListViewSearchResult, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, over.X + 5, over.Y + 3, 0))
        Assert.Equal("", tip.GetToolTip(main.ListViewSearchResult))
        over = main.ListViewIndexResult.Items(0).Bounds
        ' Over an index list row the tip shows the index term itself.
        Raise(main.ListViewIndexResult, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, over.X + 5, over.Y + 3, 0))
        Assert.Equal(main.ListViewIndexResult.Items(0).Text, tip.GetToolTip(main.ListViewIndexResult))
    End Sub

    <Fact>
    Public Sub KeywordAndDetailBoxes_SelectAllOnTheFirstClickOnly()
        Dim main As JLAC10Search_Main = Started()
        Search(main, "crp")
        SelectRow(main, 0)
        ' For each box, the first click selects all text, a click while focused keeps the caret
        ' without selecting, and after focus is lost the next click selects all again.
        For Each box As TextBox In {main.TextBoxSearchKeyword, main.TextBoxJLAC10Nm, main.TextBoxCode2}
            box.Select(0, 0)
            Raise(box, "OnClick", EventArgs.Empty)
            Assert.Equal(box.Text.Length, box.SelectionLength)
            box.Select(1, 0)
            Raise(box, "OnClick", EventArgs.Empty)
            Assert.Equal(0, box.SelectionLength)
            Raise(box, "OnLostFocus", EventArgs.Empty)
            Raise(box, "OnClick", EventArgs.Empty)
            Assert.Equal(box.Text.Length, box.SelectionLength)
        Next
    End Sub

    <Fact>
    Public Sub CsvOut_WritesTheFileWithCsvAddedAndRefusesWithNoResult()
        Dim main As JLAC10Search_Main = Started()
        ' With no result only the message appears, so the file name is never used.
        Assert.Equal({"出力する検索結果がありません。"}, SaveCsv(main, "unused").ToArray())
        Search(main, "ast")
        ' A GUID in the name avoids clashes between runs; the name has no extension, so the
        ' program adds ".csv", and "ast" gives one header line plus one record.
        Dim name As String = Path.Combine(Path.GetTempPath(), "jlac10_" & Guid.NewGuid().ToString("N"))
        Assert.Empty(SaveCsv(main, name))
        Assert.True(File.Exists(name & ".csv"))
        Assert.Equal(2, File.ReadAllLines(name & ".csv").Length)
        File.Delete(name & ".csv")
    End Sub

    <Fact>
    Public Sub Csv_HeaderAndRecordLayout_StopsAtTheCap()
        Dim main As JLAC10Search_Main = Started()
        JLAC10SearchUICommon.g_INI_File("最大検索件数") = "2"
        Search(main, "グルコース")
        Dim name As String = Path.Combine(Path.GetTempPath(), "jlac10_" & Guid.NewGuid().ToString("N") & ".csv")
        SaveCsv(main, name)
        Dim bytes As Byte() = File.ReadAllBytes(name)
        File.Delete(name)
        ' The file starts with the UTF-8 byte order mark EF BB BF, so text is decoded from byte 3
        ' onward.
        Assert.Equal({CByte(&HEF), CByte(&HBB), CByte(&HBF)}, bytes.Take(3).ToArray())
        Dim lines As String() = System.Text.Encoding.UTF8.GetString(bytes, 3, bytes.Length - 3).Split({vbCrLf}, StringSplitOptions.None)
        ' The header is tab-separated and has 15 fields, starting with an empty one above the code
        ' column.
        Assert.Equal({"", "検査項目", "分析物コード", "分析物", "識別コード", "識別", "材料コード", "材料", "測定法コード", "測定法",
                      "結果識別コード", "結果識別", "単位", "コード1", "コード2"}, lines(0).Split(ControlChars.Tab))
        Assert.Equal({"3D010000000119201", "グルコース・尿(含むその他)・酵素法(ヘキソキナーゼ法)・測定値", "3D010", "グルコース", "0000", "識別なし",
                      "001", "尿(含むその他)", "192", "酵素法(ヘキソキナーゼ法)", "01", "測定値", "mg/dL", "D001", "06"}, lines(1).Split(ControlChars.Tab))
        ' Three pieces after splitting on CRLF means the header and exactly two records, so the
        ' cap of 2 also limits the CSV.
        Assert.Equal(3, lines.Length)
        Assert.StartsWith("3D010000002219201" & vbTab, lines(2))
    End Sub

    <Fact>
    Public Sub MenuExit_ClosesTheWindow()
        Dim main As JLAC10Search_Main = Started()
        main.MenuItemExit.PerformClick()
        ' Exit closes the form, which leaves it disposed.
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub CtrlCAndCtrlV_CopyAndPasteInTheFocusedTextBox()
        Dim main As JLAC10Search_Main = Started()
        Dim box As TextBox = main.TextBoxSearchKeyword
        ' キー入力と同じく、フォーカスのあるテキストボックスから Ctrl+C / Ctrl+V をショートカット処理に渡す
        Dim processCmdKey As Func(Of Keys, Object) =
            Function(keys) GetType(Control).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(
                box, New Object() {Message.Create(box.Handle, &H100, IntPtr.Zero, IntPtr.Zero), Keys.Control Or keys})
        box.Focus()
        box.Text = "glucose"
        box.Select(0, 3)
        ' Ctrl+C copies the first three selected characters; then Ctrl+V with the caret at
        ' position 7 appends the pasted "ast" to "glucose".
        Assert.True(CBool(processCmdKey(Keys.C)))
        Assert.Equal("glu", Clipboard.GetText())
        Clipboard.SetText("ast")
        box.Select(7, 0)
        Assert.True(CBool(processCmdKey(Keys.V)))
        Assert.Equal("glucoseast", box.Text)
    End Sub

    <Fact>
    Public Sub Version_ShowsTheAboutDialogWithTheIniTexts()
        Dim main As JLAC10Search_Main = Started()
        Dim shown As String() = Nothing
        ' The About dialog is modal, so its texts are read from the handler, and it is closed with
        ' its own button so that PerformClick returns.
        WithModal(Sub() main.MenuItemVersion.PerformClick(),
                  Sub(f)
                      Dim about As JLAC10Search_About = CType(f, JLAC10Search_About)
                      shown = {about.LabelTitle.Text, about.LabelVersion.Text, about.LabelCopyrightTitle.Text, about.LabelCopyright1.Text, about.LabelCopyright2.Text}
                      about.ButtonClose.PerformClick()
                  End Sub)
        Assert.Equal({"臨床検査項目分類コード検索ソフトウェア", "Ver. 1.0.0.0", "Copyright© 2012", "サンプル医療センター 運用管理室", "エグザンプル・ソリューションズ合同会社"}, shown)
    End Sub

    <Fact>
    Public Sub Help_StartsTheOpenerOnTheHelpFile()
        ' A fake xdg-open script, put first on PATH and made executable with chmod, writes the
        ' argument it receives to opened.txt.
        Dim bin As String = Path.Combine(Path.GetTempPath(), "jlac10_" & Guid.NewGuid().ToString("N"))
        Dim opened As String = Path.Combine(bin, "opened.txt")
        Directory.CreateDirectory(bin)
        File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > """ & opened & """" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(bin, "xdg-open")).WaitForExit()
        Dim path0 As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", bin & ":" & path0)
        Try
            Dim main As JLAC10Search_Main = Started()
            main.MenuItemHelp.PerformClick()
            Dim waited As Integer = 0
            ' The opener runs as a separate process, so the test polls up to 100 × 50 ms = 5 s for
            ' its file.
            Do While Not File.Exists(opened) AndAlso waited < 100
                Threading.Thread.Sleep(50)
                waited += 1
            Loop
            Assert.Equal("JLAC10Help.html", File.ReadAllText(opened).Trim())
            File.Delete(opened)
            JLAC10SearchUICommon.g_INI_File("ソフトウェアヘルプファイル") = "missing.html"
            ' With a help file that does not exist, no opener is started (no file after 300 ms)
            ' and the window stays open.
            main.MenuItemHelp.PerformClick()
            Threading.Thread.Sleep(300)
            Assert.False(File.Exists(opened))
            Assert.True(main.Visible)
        Finally
            ' PATH is restored and the temporary directory removed, even on failure.
            Environment.SetEnvironmentVariable("PATH", path0)
            Directory.Delete(bin, True)
        End Try
    End Sub

    <Fact>
    Public Sub CopyButton_PutsTheDetailAreaOnTheClipboardAsLabelValueLines()
        Dim main As JLAC10Search_Main = Started()
        Search(main, "crp")
        SelectRow(main, 0)
        main.ButtonCopy.PerformClick()
        ' Each detail line is label, tab, then code and/or name, ending in CRLF; the JLAC10 line
        ' joins the 15-character first code and the 2-character second code.
        Assert.Equal("JLAC10" & vbTab & "5C0700000023062" & "01" & vbCrLf &
                     "検査項目" & vbTab & "CRP・血清・ラテックス凝集比濁法・測定値" & vbCrLf &
                     "分析物" & vbTab & "5C070" & vbTab & "CRP" & vbCrLf &
                     "識別" & vbTab & "0000" & vbTab & "識別なし" & vbCrLf &
                     "材料" & vbTab & "023" & vbTab & "血清" & vbCrLf &
                     "測定法" & vbTab & "062" & vbTab & "ラテックス凝集比濁法" & vbCrLf &
                     "結果識別" & vbTab & "01" & vbTab & "測定値" & vbCrLf &
                     "単位" & vbTab & "mg/dL" & vbCrLf &
                     "コード1" & vbTab & "D015" & vbCrLf &
                     "コード2" & vbTab & "01" & vbCrLf, Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub ShowMessage_UsesTheSettingsTextForACodeAndAPlainTextAsItIs()
        ' A message code such as UE10003 takes its text from the settings and fills {0} with "5";
        ' text that is not a code is shown as given, with {0} left unchanged when the argument is
        ' Nothing.
        Assert.Equal({"検索キーワードは5個までにしてください。", "読み込めません {0}"},
                     Messages(Sub()
                                  ShowMessage("UE10003", "5")
                                  ShowMessage("読み込めません {0}", Nothing)
                              End Sub).ToArray())
    End Sub
End Class
