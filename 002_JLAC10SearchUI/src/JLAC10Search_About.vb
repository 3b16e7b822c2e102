''' <summary>
''' About dialog that, on load, fills its labels with the application version and with values looked
''' up in JLAC10SearchUICommon.g_INI_File by keys from JLAC10SearchUIConstant; its button closes it.
''' </summary>
Public Class JLAC10Search_About

    Private Sub JLAC10Search_About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'バージョン情報の設定
        Me.LabelTitle.Text = JLAC10SearchUICommon.g_INI_File(JLAC10SearchUIConstant.INI_KEY_SOFTWARE_NAME)
        Me.LabelVersion.Text = "Ver. " & My.Application.Info.Version.ToString
        Me.LabelCopyrightTitle.Text = JLAC10SearchUICommon.g_INI_File(JLAC10SearchUIConstant.INI_KEY_COPYRIGHT_TITLE)
        Me.LabelCopyright1.Text = JLAC10SearchUICommon.g_INI_File(JLAC10SearchUIConstant.INI_KEY_COPYRIGHT1)
        Me.LabelCopyright2.Text = JLAC10SearchUICommon.g_INI_File(JLAC10SearchUIConstant.INI_KEY_COPYRIGHT2)
        Me.LabelCopyright3.Text = JLAC10SearchUICommon.g_INI_File(JLAC10SearchUIConstant.INI_KEY_COPYRIGHT3)
        ' The caption uses the assembly title rather than the software-name setting shown in
        ' LabelTitle, so the two can differ.
        Me.Text = My.Application.Info.Title.ToString & "のバージョン情報"
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        'ボタンが押されたらこのフォームを閉じる
        Close()
    End Sub
End Class
