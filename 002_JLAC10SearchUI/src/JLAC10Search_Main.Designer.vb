<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JLAC10Search_Main
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JLAC10Search_Main))
        Me.MenuStripRoot = New System.Windows.Forms.MenuStrip()
        Me.MenuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemCsvOut = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemVersion = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.StatusStrip()
        Me.TSSLSearchInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSSLApplicationVersion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSSLMasterTitle = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSSLMasterVersion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.ContainerSplit = New System.Windows.Forms.SplitContainer()
        Me.GroupSearch = New System.Windows.Forms.GroupBox()
        Me.TablePanelLeft = New System.Windows.Forms.TableLayoutPanel()
        Me.ListViewSearchResult = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MenuStripSearchResult = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyMenuItemSearchResult = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelLeftTop = New System.Windows.Forms.Panel()
        Me.TextBoxSearchKeyword = New System.Windows.Forms.TextBox()
        Me.ButtonDiseaseSearch = New System.Windows.Forms.Button()
        Me.LabelSearchKeyword = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SplitContainerInner = New System.Windows.Forms.SplitContainer()
        Me.GroupJLAC10Information = New System.Windows.Forms.GroupBox()
        Me.PanelJLAC10 = New System.Windows.Forms.Panel()
        Me.TextBoxTani = New System.Windows.Forms.TextBox()
        Me.LabelTani = New System.Windows.Forms.Label()
        Me.ButtonCopy = New System.Windows.Forms.Button()
        Me.LabelKensa = New System.Windows.Forms.Label()
        Me.TextBoxKekkaSikibetuNm = New System.Windows.Forms.TextBox()
        Me.TextBoxSokuteiHoNm = New System.Windows.Forms.TextBox()
        Me.TextBoxZairyoNm = New System.Windows.Forms.TextBox()
        Me.TextBoxSikibetuNm = New System.Windows.Forms.TextBox()
        Me.TextBoxBunsekiMonoNm = New System.Windows.Forms.TextBox()
        Me.TextBoxJLAC10Nm = New System.Windows.Forms.TextBox()
        Me.TextBoxJLAC10Cd2 = New System.Windows.Forms.TextBox()
        Me.TextBoxJLAC10Cd1 = New System.Windows.Forms.TextBox()
        Me.LabelJLAC10 = New System.Windows.Forms.Label()
        Me.TextBoxCode2 = New System.Windows.Forms.TextBox()
        Me.TextBoxCode1 = New System.Windows.Forms.TextBox()
        Me.LabelCode2 = New System.Windows.Forms.Label()
        Me.LabelCode1 = New System.Windows.Forms.Label()
        Me.TextBoxKekkaSikibetuCd = New System.Windows.Forms.TextBox()
        Me.LabelKekkaSikibetu = New System.Windows.Forms.Label()
        Me.TextBoxSokuteiHoCd = New System.Windows.Forms.TextBox()
        Me.TextBoxBunsekiMonoCd = New System.Windows.Forms.TextBox()
        Me.TextBoxSikibetuCd = New System.Windows.Forms.TextBox()
        Me.TextBoxZairyoCd = New System.Windows.Forms.TextBox()
        Me.LabelSokuteiHo = New System.Windows.Forms.Label()
        Me.LabelZairyo = New System.Windows.Forms.Label()
        Me.LabelSikibetu = New System.Windows.Forms.Label()
        Me.LabelBunsekiMono = New System.Windows.Forms.Label()
        Me.GroupIndexWord = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.ListViewIndexResult = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.MenuStripRoot.SuspendLayout
        Me.ToolStrip.SuspendLayout
        Me.PanelMain.SuspendLayout
        Me.ContainerSplit.Panel1.SuspendLayout
        Me.ContainerSplit.Panel2.SuspendLayout
        Me.ContainerSplit.SuspendLayout
        Me.GroupSearch.SuspendLayout
        Me.TablePanelLeft.SuspendLayout
        Me.MenuStripSearchResult.SuspendLayout
        Me.PanelLeftTop.SuspendLayout
        Me.Panel1.SuspendLayout
        Me.SplitContainerInner.Panel1.SuspendLayout
        Me.SplitContainerInner.Panel2.SuspendLayout
        Me.SplitContainerInner.SuspendLayout
        Me.GroupJLAC10Information.SuspendLayout
        Me.PanelJLAC10.SuspendLayout
        Me.GroupIndexWord.SuspendLayout
        Me.TableLayoutPanel2.SuspendLayout
        Me.SuspendLayout
        '
        'MenuStripRoot
        '
        Me.MenuStripRoot.Font = New System.Drawing.Font("メイリオ", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.MenuStripRoot.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuFile, Me.MenuEdit, Me.MenuHelp})
        Me.MenuStripRoot.Location = New System.Drawing.Point(0, 0)
        Me.MenuStripRoot.Name = "MenuStripRoot"
        Me.MenuStripRoot.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStripRoot.Size = New System.Drawing.Size(972, 26)
        Me.MenuStripRoot.TabIndex = 0
        Me.MenuStripRoot.Text = "ファイル(&F)"
        '
        'MenuFile
        '
        Me.MenuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemCsvOut, Me.MenuItemExit})
        Me.MenuFile.Name = "MenuFile"
        Me.MenuFile.Size = New System.Drawing.Size(85, 22)
        Me.MenuFile.Text = "ファイル(&F)"
        '
        'MenuItemCsvOut
        '
        Me.MenuItemCsvOut.Name = "MenuItemCsvOut"
        Me.MenuItemCsvOut.Size = New System.Drawing.Size(124, 22)
        Me.MenuItemCsvOut.Text = "CSV出力"
        '
        'MenuItemExit
        '
        Me.MenuItemExit.Name = "MenuItemExit"
        Me.MenuItemExit.Size = New System.Drawing.Size(124, 22)
        Me.MenuItemExit.Text = "終了(&X)"
        '
        'MenuEdit
        '
        Me.MenuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemCopy, Me.MenuItemPaste})
        Me.MenuEdit.Name = "MenuEdit"
        Me.MenuEdit.Size = New System.Drawing.Size(61, 22)
        Me.MenuEdit.Text = "編集(&E)"
        '
        'MenuItemCopy
        '
        Me.MenuItemCopy.Name = "MenuItemCopy"
        Me.MenuItemCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C),System.Windows.Forms.Keys)
        Me.MenuItemCopy.Size = New System.Drawing.Size(171, 22)
        Me.MenuItemCopy.Text = "コピー"
        '
        'MenuItemPaste
        '
        Me.MenuItemPaste.Name = "MenuItemPaste"
        Me.MenuItemPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V),System.Windows.Forms.Keys)
        Me.MenuItemPaste.Size = New System.Drawing.Size(171, 22)
        Me.MenuItemPaste.Text = "貼り付け"
        '
        'MenuHelp
        '
        Me.MenuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemVersion, Me.MenuItemHelp})
        Me.MenuHelp.Name = "MenuHelp"
        Me.MenuHelp.Size = New System.Drawing.Size(75, 22)
        Me.MenuHelp.Text = "ヘルプ(&H)"
        '
        'MenuItemVersion
        '
        Me.MenuItemVersion.Name = "MenuItemVersion"
        Me.MenuItemVersion.Size = New System.Drawing.Size(154, 22)
        Me.MenuItemVersion.Text = "バージョン(&A)"
        '
        'MenuItemHelp
        '
        Me.MenuItemHelp.Name = "MenuItemHelp"
        Me.MenuItemHelp.Size = New System.Drawing.Size(154, 22)
        Me.MenuItemHelp.Text = "ヘルプ"
        '
        'ToolStrip
        '
        Me.ToolStrip.Font = New System.Drawing.Font("メイリオ", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSSLSearchInfo, Me.TSSLApplicationVersion, Me.TSSLMasterTitle, Me.TSSLMasterVersion})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 670)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Padding = New System.Windows.Forms.Padding(1, 0, 12, 0)
        Me.ToolStrip.Size = New System.Drawing.Size(972, 23)
        Me.ToolStrip.TabIndex = 0
        '
        'TSSLSearchInfo
        '
        Me.TSSLSearchInfo.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.TSSLSearchInfo.Font = New System.Drawing.Font("メイリオ", 9!)
        Me.TSSLSearchInfo.ForeColor = System.Drawing.Color.Blue
        Me.TSSLSearchInfo.Name = "TSSLSearchInfo"
        Me.TSSLSearchInfo.Size = New System.Drawing.Size(558, 18)
        Me.TSSLSearchInfo.Spring = true
        Me.TSSLSearchInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TSSLApplicationVersion
        '
        Me.TSSLApplicationVersion.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.TSSLApplicationVersion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSSLApplicationVersion.Font = New System.Drawing.Font("メイリオ", 9!)
        Me.TSSLApplicationVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TSSLApplicationVersion.Name = "TSSLApplicationVersion"
        Me.TSSLApplicationVersion.Size = New System.Drawing.Size(304, 18)
        Me.TSSLApplicationVersion.Text = "臨床検査項目分類コード検索ソフトウェア 1.0.0.0　　"
        Me.TSSLApplicationVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TSSLMasterTitle
        '
        Me.TSSLMasterTitle.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.TSSLMasterTitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSSLMasterTitle.Font = New System.Drawing.Font("メイリオ", 9!)
        Me.TSSLMasterTitle.Name = "TSSLMasterTitle"
        Me.TSSLMasterTitle.Size = New System.Drawing.Size(50, 18)
        Me.TSSLMasterTitle.Text = "JLAC10"
        Me.TSSLMasterTitle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TSSLMasterVersion
        '
        Me.TSSLMasterVersion.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.TSSLMasterVersion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSSLMasterVersion.Font = New System.Drawing.Font("メイリオ", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.TSSLMasterVersion.Name = "TSSLMasterVersion"
        Me.TSSLMasterVersion.Size = New System.Drawing.Size(47, 18)
        Me.TSSLMasterVersion.Text = "10.a13"
        Me.TSSLMasterVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelMain
        '
        Me.PanelMain.Controls.Add(Me.ContainerSplit)
        Me.PanelMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMain.Location = New System.Drawing.Point(0, 26)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.PanelMain.Size = New System.Drawing.Size(972, 644)
        Me.PanelMain.TabIndex = 0
        '
        'ContainerSplit
        '
        Me.ContainerSplit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContainerSplit.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.ContainerSplit.Location = New System.Drawing.Point(0, 0)
        Me.ContainerSplit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ContainerSplit.Name = "ContainerSplit"
        Me.ContainerSplit.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'ContainerSplit.Panel1
        '
        Me.ContainerSplit.Panel1.Controls.Add(Me.GroupSearch)
        Me.ContainerSplit.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        '
        'ContainerSplit.Panel2
        '
        Me.ContainerSplit.Panel2.Controls.Add(Me.Panel1)
        Me.ContainerSplit.Panel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ContainerSplit.Size = New System.Drawing.Size(972, 641)
        Me.ContainerSplit.SplitterDistance = 324
        Me.ContainerSplit.TabIndex = 0
        Me.ContainerSplit.TabStop = false
        '
        'GroupSearch
        '
        Me.GroupSearch.Controls.Add(Me.TablePanelLeft)
        Me.GroupSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupSearch.Location = New System.Drawing.Point(0, 0)
        Me.GroupSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupSearch.Name = "GroupSearch"
        Me.GroupSearch.Padding = New System.Windows.Forms.Padding(3, 0, 3, 4)
        Me.GroupSearch.Size = New System.Drawing.Size(972, 324)
        Me.GroupSearch.TabIndex = 1
        Me.GroupSearch.TabStop = false
        Me.GroupSearch.Text = "検索(ｷｰﾜｰﾄﾞはｽﾍﾟｰｽで区切って%1個まで指定可能)"
        '
        'TablePanelLeft
        '
        Me.TablePanelLeft.ColumnCount = 1
        Me.TablePanelLeft.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TablePanelLeft.Controls.Add(Me.ListViewSearchResult, 0, 1)
        Me.TablePanelLeft.Controls.Add(Me.PanelLeftTop, 0, 0)
        Me.TablePanelLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablePanelLeft.Location = New System.Drawing.Point(3, 18)
        Me.TablePanelLeft.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TablePanelLeft.Name = "TablePanelLeft"
        Me.TablePanelLeft.RowCount = 2
        Me.TablePanelLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 47!))
        Me.TablePanelLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TablePanelLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20!))
        Me.TablePanelLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20!))
        Me.TablePanelLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20!))
        Me.TablePanelLeft.Size = New System.Drawing.Size(966, 302)
        Me.TablePanelLeft.TabIndex = 1
        '
        'ListViewSearchResult
        '
        Me.ListViewSearchResult.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.ListViewSearchResult.ContextMenuStrip = Me.MenuStripSearchResult
        Me.ListViewSearchResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewSearchResult.FullRowSelect = true
        Me.ListViewSearchResult.HideSelection = false
        Me.ListViewSearchResult.Location = New System.Drawing.Point(3, 51)
        Me.ListViewSearchResult.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListViewSearchResult.MultiSelect = false
        Me.ListViewSearchResult.Name = "ListViewSearchResult"
        Me.ListViewSearchResult.Size = New System.Drawing.Size(960, 247)
        Me.ListViewSearchResult.TabIndex = 4
        Me.ListViewSearchResult.UseCompatibleStateImageBehavior = false
        Me.ListViewSearchResult.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "分析物コード"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "JLAC10"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "分析物"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "材料"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "結果識別"
        '
        'MenuStripSearchResult
        '
        Me.MenuStripSearchResult.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyMenuItemSearchResult})
        Me.MenuStripSearchResult.Name = "MenuStripSearchResult"
        Me.MenuStripSearchResult.Size = New System.Drawing.Size(113, 26)
        '
        'CopyMenuItemSearchResult
        '
        Me.CopyMenuItemSearchResult.Name = "CopyMenuItemSearchResult"
        Me.CopyMenuItemSearchResult.Size = New System.Drawing.Size(112, 22)
        Me.CopyMenuItemSearchResult.Text = "コピー"
        '
        'PanelLeftTop
        '
        Me.PanelLeftTop.Controls.Add(Me.TextBoxSearchKeyword)
        Me.PanelLeftTop.Controls.Add(Me.ButtonDiseaseSearch)
        Me.PanelLeftTop.Controls.Add(Me.LabelSearchKeyword)
        Me.PanelLeftTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelLeftTop.Location = New System.Drawing.Point(3, 3)
        Me.PanelLeftTop.Name = "PanelLeftTop"
        Me.PanelLeftTop.Size = New System.Drawing.Size(960, 41)
        Me.PanelLeftTop.TabIndex = 0
        '
        'TextBoxSearchKeyword
        '
        Me.TextBoxSearchKeyword.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TextBoxSearchKeyword.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxSearchKeyword.Font = New System.Drawing.Font("メイリオ", 9!)
        Me.TextBoxSearchKeyword.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxSearchKeyword.Location = New System.Drawing.Point(75, 12)
        Me.TextBoxSearchKeyword.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxSearchKeyword.Name = "TextBoxSearchKeyword"
        Me.TextBoxSearchKeyword.Size = New System.Drawing.Size(324, 25)
        Me.TextBoxSearchKeyword.TabIndex = 0
        '
        'ButtonDiseaseSearch
        '
        Me.ButtonDiseaseSearch.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.ButtonDiseaseSearch.Location = New System.Drawing.Point(404, 11)
        Me.ButtonDiseaseSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonDiseaseSearch.Name = "ButtonDiseaseSearch"
        Me.ButtonDiseaseSearch.Size = New System.Drawing.Size(58, 26)
        Me.ButtonDiseaseSearch.TabIndex = 1
        Me.ButtonDiseaseSearch.Text = "検索(&S)"
        Me.ButtonDiseaseSearch.UseVisualStyleBackColor = true
        '
        'LabelSearchKeyword
        '
        Me.LabelSearchKeyword.AutoSize = true
        Me.LabelSearchKeyword.Location = New System.Drawing.Point(3, 15)
        Me.LabelSearchKeyword.Name = "LabelSearchKeyword"
        Me.LabelSearchKeyword.Size = New System.Drawing.Size(68, 18)
        Me.LabelSearchKeyword.TabIndex = 0
        Me.LabelSearchKeyword.Text = "キーワード"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.SplitContainerInner)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(972, 313)
        Me.Panel1.TabIndex = 0
        '
        'SplitContainerInner
        '
        Me.SplitContainerInner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerInner.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainerInner.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerInner.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainerInner.Name = "SplitContainerInner"
        '
        'SplitContainerInner.Panel1
        '
        Me.SplitContainerInner.Panel1.Controls.Add(Me.GroupJLAC10Information)
        '
        'SplitContainerInner.Panel2
        '
        Me.SplitContainerInner.Panel2.Controls.Add(Me.GroupIndexWord)
        Me.SplitContainerInner.Size = New System.Drawing.Size(972, 313)
        Me.SplitContainerInner.SplitterDistance = 511
        Me.SplitContainerInner.TabIndex = 0
        Me.SplitContainerInner.TabStop = false
        '
        'GroupJLAC10Information
        '
        Me.GroupJLAC10Information.Controls.Add(Me.PanelJLAC10)
        Me.GroupJLAC10Information.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupJLAC10Information.Location = New System.Drawing.Point(0, 0)
        Me.GroupJLAC10Information.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupJLAC10Information.Name = "GroupJLAC10Information"
        Me.GroupJLAC10Information.Padding = New System.Windows.Forms.Padding(3, 0, 6, 4)
        Me.GroupJLAC10Information.Size = New System.Drawing.Size(511, 313)
        Me.GroupJLAC10Information.TabIndex = 1
        Me.GroupJLAC10Information.TabStop = false
        Me.GroupJLAC10Information.Text = "JLAC10 詳細"
        '
        'PanelJLAC10
        '
        Me.PanelJLAC10.Controls.Add(Me.TextBoxTani)
        Me.PanelJLAC10.Controls.Add(Me.LabelTani)
        Me.PanelJLAC10.Controls.Add(Me.ButtonCopy)
        Me.PanelJLAC10.Controls.Add(Me.LabelKensa)
        Me.PanelJLAC10.Controls.Add(Me.TextBoxKekkaSikibetuNm)
        Me.PanelJLAC10.Controls.Add(Me.TextBoxSokuteiHoNm)
        Me.PanelJLAC10.Controls.Add(Me.TextBoxZairyoNm)
        Me.PanelJLAC10.Controls.Add(Me.TextBoxSikibetuNm)
        Me.PanelJLAC10.Controls.Add(Me.TextBoxBunsekiMonoNm)
        Me.PanelJLAC10.Controls.Add(Me.TextBoxJLAC10Nm)
        Me.PanelJLAC10.Controls.Add(Me.TextBoxJLAC10Cd2)
        Me.PanelJLAC10.Controls.Add(Me.TextBoxJLAC10Cd1)
        Me.PanelJLAC10.Controls.Add(Me.LabelJLAC10)
        Me.PanelJLAC10.Controls.Add(Me.TextBoxCode2)
        Me.PanelJLAC10.Controls.Add(Me.TextBoxCode1)
        Me.PanelJLAC10.Controls.Add(Me.LabelCode2)
        Me.PanelJLAC10.Controls.Add(Me.LabelCode1)
        Me.PanelJLAC10.Controls.Add(Me.TextBoxKekkaSikibetuCd)
        Me.PanelJLAC10.Controls.Add(Me.LabelKekkaSikibetu)
        Me.PanelJLAC10.Controls.Add(Me.TextBoxSokuteiHoCd)
        Me.PanelJLAC10.Controls.Add(Me.TextBoxBunsekiMonoCd)
        Me.PanelJLAC10.Controls.Add(Me.TextBoxSikibetuCd)
        Me.PanelJLAC10.Controls.Add(Me.TextBoxZairyoCd)
        Me.PanelJLAC10.Controls.Add(Me.LabelSokuteiHo)
        Me.PanelJLAC10.Controls.Add(Me.LabelZairyo)
        Me.PanelJLAC10.Controls.Add(Me.LabelSikibetu)
        Me.PanelJLAC10.Controls.Add(Me.LabelBunsekiMono)
        Me.PanelJLAC10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelJLAC10.Location = New System.Drawing.Point(3, 18)
        Me.PanelJLAC10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelJLAC10.Name = "PanelJLAC10"
        Me.PanelJLAC10.Size = New System.Drawing.Size(502, 291)
        Me.PanelJLAC10.TabIndex = 0
        '
        'TextBoxTani
        '
        Me.TextBoxTani.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TextBoxTani.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxTani.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxTani.Location = New System.Drawing.Point(78, 196)
        Me.TextBoxTani.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxTani.MaximumSize = New System.Drawing.Size(156, 25)
        Me.TextBoxTani.MinimumSize = New System.Drawing.Size(156, 25)
        Me.TextBoxTani.Name = "TextBoxTani"
        Me.TextBoxTani.ReadOnly = true
        Me.TextBoxTani.Size = New System.Drawing.Size(156, 25)
        Me.TextBoxTani.TabIndex = 89
        '
        'LabelTani
        '
        Me.LabelTani.Location = New System.Drawing.Point(3, 194)
        Me.LabelTani.Name = "LabelTani"
        Me.LabelTani.Size = New System.Drawing.Size(70, 27)
        Me.LabelTani.TabIndex = 87
        Me.LabelTani.Text = "単位"
        Me.LabelTani.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonCopy
        '
        Me.ButtonCopy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ButtonCopy.Location = New System.Drawing.Point(293, 7)
        Me.ButtonCopy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonCopy.Name = "ButtonCopy"
        Me.ButtonCopy.Size = New System.Drawing.Size(202, 26)
        Me.ButtonCopy.TabIndex = 86
        Me.ButtonCopy.Text = "クリップボードにコピー(&B)"
        Me.ButtonCopy.UseVisualStyleBackColor = true
        '
        'LabelKensa
        '
        Me.LabelKensa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKensa.Location = New System.Drawing.Point(3, 33)
        Me.LabelKensa.Name = "LabelKensa"
        Me.LabelKensa.Size = New System.Drawing.Size(70, 27)
        Me.LabelKensa.TabIndex = 0
        Me.LabelKensa.Text = "検査項目"
        Me.LabelKensa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxKekkaSikibetuNm
        '
        Me.TextBoxKekkaSikibetuNm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TextBoxKekkaSikibetuNm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxKekkaSikibetuNm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxKekkaSikibetuNm.Location = New System.Drawing.Point(143, 169)
        Me.TextBoxKekkaSikibetuNm.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxKekkaSikibetuNm.Name = "TextBoxKekkaSikibetuNm"
        Me.TextBoxKekkaSikibetuNm.ReadOnly = true
        Me.TextBoxKekkaSikibetuNm.Size = New System.Drawing.Size(352, 25)
        Me.TextBoxKekkaSikibetuNm.TabIndex = 16
        '
        'TextBoxSokuteiHoNm
        '
        Me.TextBoxSokuteiHoNm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TextBoxSokuteiHoNm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxSokuteiHoNm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxSokuteiHoNm.Location = New System.Drawing.Point(143, 142)
        Me.TextBoxSokuteiHoNm.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxSokuteiHoNm.Name = "TextBoxSokuteiHoNm"
        Me.TextBoxSokuteiHoNm.ReadOnly = true
        Me.TextBoxSokuteiHoNm.Size = New System.Drawing.Size(352, 25)
        Me.TextBoxSokuteiHoNm.TabIndex = 14
        '
        'TextBoxZairyoNm
        '
        Me.TextBoxZairyoNm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TextBoxZairyoNm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxZairyoNm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxZairyoNm.Location = New System.Drawing.Point(143, 115)
        Me.TextBoxZairyoNm.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxZairyoNm.Name = "TextBoxZairyoNm"
        Me.TextBoxZairyoNm.ReadOnly = true
        Me.TextBoxZairyoNm.Size = New System.Drawing.Size(352, 25)
        Me.TextBoxZairyoNm.TabIndex = 12
        '
        'TextBoxSikibetuNm
        '
        Me.TextBoxSikibetuNm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TextBoxSikibetuNm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxSikibetuNm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxSikibetuNm.Location = New System.Drawing.Point(143, 88)
        Me.TextBoxSikibetuNm.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxSikibetuNm.Name = "TextBoxSikibetuNm"
        Me.TextBoxSikibetuNm.ReadOnly = true
        Me.TextBoxSikibetuNm.Size = New System.Drawing.Size(352, 25)
        Me.TextBoxSikibetuNm.TabIndex = 10
        '
        'TextBoxBunsekiMonoNm
        '
        Me.TextBoxBunsekiMonoNm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TextBoxBunsekiMonoNm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxBunsekiMonoNm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxBunsekiMonoNm.Location = New System.Drawing.Point(143, 61)
        Me.TextBoxBunsekiMonoNm.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxBunsekiMonoNm.Name = "TextBoxBunsekiMonoNm"
        Me.TextBoxBunsekiMonoNm.ReadOnly = true
        Me.TextBoxBunsekiMonoNm.Size = New System.Drawing.Size(352, 25)
        Me.TextBoxBunsekiMonoNm.TabIndex = 8
        '
        'TextBoxJLAC10Nm
        '
        Me.TextBoxJLAC10Nm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TextBoxJLAC10Nm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxJLAC10Nm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxJLAC10Nm.Location = New System.Drawing.Point(78, 34)
        Me.TextBoxJLAC10Nm.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxJLAC10Nm.Name = "TextBoxJLAC10Nm"
        Me.TextBoxJLAC10Nm.ReadOnly = true
        Me.TextBoxJLAC10Nm.Size = New System.Drawing.Size(417, 25)
        Me.TextBoxJLAC10Nm.TabIndex = 6
        '
        'TextBoxJLAC10Cd2
        '
        Me.TextBoxJLAC10Cd2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TextBoxJLAC10Cd2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxJLAC10Cd2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxJLAC10Cd2.Location = New System.Drawing.Point(222, 7)
        Me.TextBoxJLAC10Cd2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxJLAC10Cd2.MaximumSize = New System.Drawing.Size(28, 25)
        Me.TextBoxJLAC10Cd2.MinimumSize = New System.Drawing.Size(28, 25)
        Me.TextBoxJLAC10Cd2.Name = "TextBoxJLAC10Cd2"
        Me.TextBoxJLAC10Cd2.ReadOnly = true
        Me.TextBoxJLAC10Cd2.Size = New System.Drawing.Size(28, 25)
        Me.TextBoxJLAC10Cd2.TabIndex = 5
        '
        'TextBoxJLAC10Cd1
        '
        Me.TextBoxJLAC10Cd1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TextBoxJLAC10Cd1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxJLAC10Cd1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxJLAC10Cd1.Location = New System.Drawing.Point(78, 7)
        Me.TextBoxJLAC10Cd1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxJLAC10Cd1.MaximumSize = New System.Drawing.Size(138, 25)
        Me.TextBoxJLAC10Cd1.MaxLength = 17
        Me.TextBoxJLAC10Cd1.MinimumSize = New System.Drawing.Size(138, 25)
        Me.TextBoxJLAC10Cd1.Name = "TextBoxJLAC10Cd1"
        Me.TextBoxJLAC10Cd1.ReadOnly = true
        Me.TextBoxJLAC10Cd1.Size = New System.Drawing.Size(138, 25)
        Me.TextBoxJLAC10Cd1.TabIndex = 4
        '
        'LabelJLAC10
        '
        Me.LabelJLAC10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelJLAC10.Location = New System.Drawing.Point(3, 5)
        Me.LabelJLAC10.Name = "LabelJLAC10"
        Me.LabelJLAC10.Size = New System.Drawing.Size(70, 27)
        Me.LabelJLAC10.TabIndex = 0
        Me.LabelJLAC10.Text = "JLAC10"
        Me.LabelJLAC10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxCode2
        '
        Me.TextBoxCode2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TextBoxCode2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxCode2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxCode2.Location = New System.Drawing.Point(78, 250)
        Me.TextBoxCode2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxCode2.MaximumSize = New System.Drawing.Size(156, 25)
        Me.TextBoxCode2.MinimumSize = New System.Drawing.Size(156, 25)
        Me.TextBoxCode2.Name = "TextBoxCode2"
        Me.TextBoxCode2.ReadOnly = true
        Me.TextBoxCode2.Size = New System.Drawing.Size(156, 25)
        Me.TextBoxCode2.TabIndex = 18
        '
        'TextBoxCode1
        '
        Me.TextBoxCode1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TextBoxCode1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxCode1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxCode1.Location = New System.Drawing.Point(78, 223)
        Me.TextBoxCode1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxCode1.MaximumSize = New System.Drawing.Size(156, 25)
        Me.TextBoxCode1.MinimumSize = New System.Drawing.Size(156, 25)
        Me.TextBoxCode1.Name = "TextBoxCode1"
        Me.TextBoxCode1.ReadOnly = true
        Me.TextBoxCode1.Size = New System.Drawing.Size(156, 25)
        Me.TextBoxCode1.TabIndex = 17
        '
        'LabelCode2
        '
        Me.LabelCode2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelCode2.Location = New System.Drawing.Point(3, 248)
        Me.LabelCode2.Name = "LabelCode2"
        Me.LabelCode2.Size = New System.Drawing.Size(70, 27)
        Me.LabelCode2.TabIndex = 85
        Me.LabelCode2.Text = "コード2"
        Me.LabelCode2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelCode1
        '
        Me.LabelCode1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelCode1.Location = New System.Drawing.Point(3, 221)
        Me.LabelCode1.Name = "LabelCode1"
        Me.LabelCode1.Size = New System.Drawing.Size(70, 27)
        Me.LabelCode1.TabIndex = 84
        Me.LabelCode1.Text = "コード1"
        Me.LabelCode1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxKekkaSikibetuCd
        '
        Me.TextBoxKekkaSikibetuCd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TextBoxKekkaSikibetuCd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxKekkaSikibetuCd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxKekkaSikibetuCd.Location = New System.Drawing.Point(78, 169)
        Me.TextBoxKekkaSikibetuCd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxKekkaSikibetuCd.MaximumSize = New System.Drawing.Size(59, 25)
        Me.TextBoxKekkaSikibetuCd.MinimumSize = New System.Drawing.Size(59, 25)
        Me.TextBoxKekkaSikibetuCd.Name = "TextBoxKekkaSikibetuCd"
        Me.TextBoxKekkaSikibetuCd.ReadOnly = true
        Me.TextBoxKekkaSikibetuCd.Size = New System.Drawing.Size(59, 25)
        Me.TextBoxKekkaSikibetuCd.TabIndex = 15
        Me.TextBoxKekkaSikibetuCd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelKekkaSikibetu
        '
        Me.LabelKekkaSikibetu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKekkaSikibetu.Location = New System.Drawing.Point(3, 167)
        Me.LabelKekkaSikibetu.Name = "LabelKekkaSikibetu"
        Me.LabelKekkaSikibetu.Size = New System.Drawing.Size(70, 27)
        Me.LabelKekkaSikibetu.TabIndex = 83
        Me.LabelKekkaSikibetu.Text = "結果識別"
        Me.LabelKekkaSikibetu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxSokuteiHoCd
        '
        Me.TextBoxSokuteiHoCd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TextBoxSokuteiHoCd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxSokuteiHoCd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxSokuteiHoCd.Location = New System.Drawing.Point(78, 142)
        Me.TextBoxSokuteiHoCd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxSokuteiHoCd.MaximumSize = New System.Drawing.Size(59, 25)
        Me.TextBoxSokuteiHoCd.MinimumSize = New System.Drawing.Size(59, 25)
        Me.TextBoxSokuteiHoCd.Name = "TextBoxSokuteiHoCd"
        Me.TextBoxSokuteiHoCd.ReadOnly = true
        Me.TextBoxSokuteiHoCd.Size = New System.Drawing.Size(59, 25)
        Me.TextBoxSokuteiHoCd.TabIndex = 13
        Me.TextBoxSokuteiHoCd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxBunsekiMonoCd
        '
        Me.TextBoxBunsekiMonoCd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TextBoxBunsekiMonoCd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxBunsekiMonoCd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxBunsekiMonoCd.Location = New System.Drawing.Point(78, 61)
        Me.TextBoxBunsekiMonoCd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxBunsekiMonoCd.MaximumSize = New System.Drawing.Size(59, 25)
        Me.TextBoxBunsekiMonoCd.MinimumSize = New System.Drawing.Size(59, 25)
        Me.TextBoxBunsekiMonoCd.Name = "TextBoxBunsekiMonoCd"
        Me.TextBoxBunsekiMonoCd.ReadOnly = true
        Me.TextBoxBunsekiMonoCd.Size = New System.Drawing.Size(59, 25)
        Me.TextBoxBunsekiMonoCd.TabIndex = 7
        Me.TextBoxBunsekiMonoCd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxSikibetuCd
        '
        Me.TextBoxSikibetuCd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TextBoxSikibetuCd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxSikibetuCd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxSikibetuCd.Location = New System.Drawing.Point(78, 88)
        Me.TextBoxSikibetuCd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxSikibetuCd.MaximumSize = New System.Drawing.Size(59, 25)
        Me.TextBoxSikibetuCd.MinimumSize = New System.Drawing.Size(59, 25)
        Me.TextBoxSikibetuCd.Name = "TextBoxSikibetuCd"
        Me.TextBoxSikibetuCd.ReadOnly = true
        Me.TextBoxSikibetuCd.Size = New System.Drawing.Size(59, 25)
        Me.TextBoxSikibetuCd.TabIndex = 9
        Me.TextBoxSikibetuCd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxZairyoCd
        '
        Me.TextBoxZairyoCd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TextBoxZairyoCd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxZairyoCd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxZairyoCd.Location = New System.Drawing.Point(78, 115)
        Me.TextBoxZairyoCd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxZairyoCd.MaximumSize = New System.Drawing.Size(59, 25)
        Me.TextBoxZairyoCd.MinimumSize = New System.Drawing.Size(59, 25)
        Me.TextBoxZairyoCd.Name = "TextBoxZairyoCd"
        Me.TextBoxZairyoCd.ReadOnly = true
        Me.TextBoxZairyoCd.Size = New System.Drawing.Size(59, 25)
        Me.TextBoxZairyoCd.TabIndex = 11
        Me.TextBoxZairyoCd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelSokuteiHo
        '
        Me.LabelSokuteiHo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelSokuteiHo.Location = New System.Drawing.Point(3, 140)
        Me.LabelSokuteiHo.Name = "LabelSokuteiHo"
        Me.LabelSokuteiHo.Size = New System.Drawing.Size(70, 27)
        Me.LabelSokuteiHo.TabIndex = 82
        Me.LabelSokuteiHo.Text = "測定法"
        Me.LabelSokuteiHo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelZairyo
        '
        Me.LabelZairyo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelZairyo.Location = New System.Drawing.Point(3, 114)
        Me.LabelZairyo.Name = "LabelZairyo"
        Me.LabelZairyo.Size = New System.Drawing.Size(70, 27)
        Me.LabelZairyo.TabIndex = 81
        Me.LabelZairyo.Text = "材料"
        Me.LabelZairyo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelSikibetu
        '
        Me.LabelSikibetu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelSikibetu.Location = New System.Drawing.Point(3, 87)
        Me.LabelSikibetu.Name = "LabelSikibetu"
        Me.LabelSikibetu.Size = New System.Drawing.Size(70, 27)
        Me.LabelSikibetu.TabIndex = 80
        Me.LabelSikibetu.Text = "識別"
        Me.LabelSikibetu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelBunsekiMono
        '
        Me.LabelBunsekiMono.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBunsekiMono.Location = New System.Drawing.Point(3, 60)
        Me.LabelBunsekiMono.Name = "LabelBunsekiMono"
        Me.LabelBunsekiMono.Size = New System.Drawing.Size(70, 27)
        Me.LabelBunsekiMono.TabIndex = 79
        Me.LabelBunsekiMono.Text = "分析物"
        Me.LabelBunsekiMono.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupIndexWord
        '
        Me.GroupIndexWord.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupIndexWord.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupIndexWord.Location = New System.Drawing.Point(0, 0)
        Me.GroupIndexWord.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupIndexWord.Name = "GroupIndexWord"
        Me.GroupIndexWord.Padding = New System.Windows.Forms.Padding(3, 0, 3, 4)
        Me.GroupIndexWord.Size = New System.Drawing.Size(457, 313)
        Me.GroupIndexWord.TabIndex = 2
        Me.GroupIndexWord.TabStop = false
        Me.GroupIndexWord.Text = "選択項目の索引用語"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel2.Controls.Add(Me.ListViewIndexResult, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 18)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(451, 291)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'ListViewIndexResult
        '
        Me.ListViewIndexResult.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7})
        Me.ListViewIndexResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewIndexResult.FullRowSelect = true
        Me.ListViewIndexResult.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewIndexResult.HideSelection = false
        Me.ListViewIndexResult.Location = New System.Drawing.Point(3, 4)
        Me.ListViewIndexResult.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListViewIndexResult.MultiSelect = false
        Me.ListViewIndexResult.Name = "ListViewIndexResult"
        Me.ListViewIndexResult.Size = New System.Drawing.Size(445, 283)
        Me.ListViewIndexResult.TabIndex = 5
        Me.ListViewIndexResult.UseCompatibleStateImageBehavior = false
        Me.ListViewIndexResult.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "ブランク"
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.Filter = "CSV ファイル (*.csv)|*.csv"
        '
        'JLAC10Search_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 18!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(972, 693)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStripRoot)
        Me.Font = New System.Drawing.Font("メイリオ", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStripRoot
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(980, 720)
        Me.Name = "JLAC10Search_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.MenuStripRoot.ResumeLayout(false)
        Me.MenuStripRoot.PerformLayout
        Me.ToolStrip.ResumeLayout(false)
        Me.ToolStrip.PerformLayout
        Me.PanelMain.ResumeLayout(false)
        Me.ContainerSplit.Panel1.ResumeLayout(false)
        Me.ContainerSplit.Panel2.ResumeLayout(false)
        Me.ContainerSplit.ResumeLayout(false)
        Me.GroupSearch.ResumeLayout(false)
        Me.TablePanelLeft.ResumeLayout(false)
        Me.MenuStripSearchResult.ResumeLayout(false)
        Me.PanelLeftTop.ResumeLayout(false)
        Me.PanelLeftTop.PerformLayout
        Me.Panel1.ResumeLayout(false)
        Me.SplitContainerInner.Panel1.ResumeLayout(false)
        Me.SplitContainerInner.Panel2.ResumeLayout(false)
        Me.SplitContainerInner.ResumeLayout(false)
        Me.GroupJLAC10Information.ResumeLayout(false)
        Me.PanelJLAC10.ResumeLayout(false)
        Me.PanelJLAC10.PerformLayout
        Me.GroupIndexWord.ResumeLayout(false)
        Me.TableLayoutPanel2.ResumeLayout(false)
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents ToolStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents ContainerSplit As System.Windows.Forms.SplitContainer
    Friend WithEvents MenuStripSearchResult As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyMenuItemSearchResult As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStripRoot As System.Windows.Forms.MenuStrip
    Friend WithEvents TSSLSearchInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSSLApplicationVersion As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSSLMasterTitle As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSSLMasterVersion As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemCsvOut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemVersion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents GroupSearch As System.Windows.Forms.GroupBox
    Friend WithEvents TablePanelLeft As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ListViewSearchResult As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PanelLeftTop As System.Windows.Forms.Panel
    Friend WithEvents TextBoxSearchKeyword As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDiseaseSearch As System.Windows.Forms.Button
    Friend WithEvents LabelSearchKeyword As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainerInner As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupJLAC10Information As System.Windows.Forms.GroupBox
    Friend WithEvents GroupIndexWord As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ListViewIndexResult As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PanelJLAC10 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxTani As System.Windows.Forms.TextBox
    Friend WithEvents LabelTani As System.Windows.Forms.Label
    Friend WithEvents ButtonCopy As System.Windows.Forms.Button
    Friend WithEvents LabelKensa As System.Windows.Forms.Label
    Friend WithEvents TextBoxKekkaSikibetuNm As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSokuteiHoNm As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxZairyoNm As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSikibetuNm As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBunsekiMonoNm As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxJLAC10Nm As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxJLAC10Cd2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxJLAC10Cd1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelJLAC10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCode2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCode1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelCode2 As System.Windows.Forms.Label
    Friend WithEvents LabelCode1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxKekkaSikibetuCd As System.Windows.Forms.TextBox
    Friend WithEvents LabelKekkaSikibetu As System.Windows.Forms.Label
    Friend WithEvents TextBoxSokuteiHoCd As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBunsekiMonoCd As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSikibetuCd As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxZairyoCd As System.Windows.Forms.TextBox
    Friend WithEvents LabelSokuteiHo As System.Windows.Forms.Label
    Friend WithEvents LabelZairyo As System.Windows.Forms.Label
    Friend WithEvents LabelSikibetu As System.Windows.Forms.Label
    Friend WithEvents LabelBunsekiMono As System.Windows.Forms.Label

End Class
