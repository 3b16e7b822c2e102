Option Explicit On 
Option Strict On

Public Class JLAC10Search_Splash

    Private Sub JLAC10Search_Splash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '前処理（スプラッシュ画面更新等）
        g_title = "Ｊラッコ Ver.1.0.0.0"

        LabelTitle.Text = "Ｊラッコ"
        ' The version text is written separately here and inside g_title, so a version change must
        ' update both literals to keep them matching.
        LabelVersion.Text = "Ver.1.0.0.0"
        LabelCopyrightTitle.Text = "Copyright (c) 2012"
        LabelCopyright1.Text = "東京大学医学部附属病院 企画情報運営部"
        LabelCopyright2.Text = "lanvimex情報システム株式会社"
        LabelCopyright3.Text = ""
    End Sub

    Private Sub PictureBoxIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxIcon.Click
        '何もしない

    End Sub

    Private Sub LabelVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelVersion.Click
        '何もしない
    End Sub

    Private Sub LabelTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelTitle.Click
        '何もしない
    End Sub
End Class
