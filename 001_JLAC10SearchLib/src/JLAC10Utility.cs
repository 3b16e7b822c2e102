/*
 * Normalizes search text so that inputs typed in different ways compare equal, escapes text for
 * use in a LIKE pattern, and detects single Roman numeral characters. All methods are static and
 * share no state; ConvAllForJLAC10 builds on ConvHyphen, while EscForLike and IsRomasuji stand
 * alone.
 */
namespace JLAC10SearchLib
{
    using System;
    using System.Text.RegularExpressions;
    using Microsoft.VisualBasic;

    /// <summary>Utility part of JLAC10検索ライブラリ</summary>
    public class JLAC10Utility
    {
        #region ConvHyphen処理
        /// <summary>ConvHyphen処理</summary>
        /// <param name="strSource">検索パラメータ（未変換）</param>
        /// <returns>検索パラメータ（変換後）</returns>
        public static string ConvHyphen(string strSource)
        {
            // Each hyphen or dash variant is replaced by the full-width long vowel mark, so later
            // steps see only one form.
            string strRet = strSource;
            strRet = strRet.Replace("-", "ー"); //    '半角ハイフンマイナス
            strRet = strRet.Replace((@"ｰ"), "ー"); //    '半角長音記号
            strRet = strRet.Replace((@"―"), "ー"); //    '全角ハイフン
            strRet = strRet.Replace((@"‐"), "ー"); //    '半角ハイフン
            strRet = strRet.Replace((@"－"), "ー"); //    '全角ハイフンマイナス

            return strRet;
        }
        #endregion

        #region ConvAllForJLAC10処理
        /// <summary>ConvAllForJLAC10処理</summary>
        /// <param name="strSource">検索パラメータ（未変換）</param>
        /// <returns>検索パラメータ（変換後）</returns>
        public static string ConvAllForJLAC10(string strSource)
        {
            string strRet = strSource;
            // Hyphens are unified before the width conversion, so every variant reaches the Narrow
            // step as the same character and they all come out identical.
            strRet = ConvHyphen(strRet);
            strRet = Strings.StrConv(strRet, VbStrConv.Katakana, 0); //    'ひらがな→カタカナ
            strRet = Strings.StrConv(strRet, VbStrConv.Narrow, 0); //    '全角→半角
            strRet = Strings.StrConv(strRet, VbStrConv.Lowercase, 0); //    '大文字→小文字
            // These replacements run after Lowercase, so they list only lowercase Greek letters
            // and Roman numerals; for example "βⅲ" becomes "b3".
            strRet = strRet.Replace('α', 'a'); //     'α→a
            strRet = strRet.Replace('β', 'b'); //     'β→b
            strRet = strRet.Replace('γ', 'g'); //     'γ→g
            strRet = strRet.Replace('δ', 'd'); //     'δ→d
            strRet = strRet.Replace('κ', 'k'); //     'κ→k
            strRet = strRet.Replace('λ', 'l'); //     'λ→l
            strRet = strRet.Replace('ⅰ', '1'); //     'ⅰ→1
            strRet = strRet.Replace('ⅱ', '2'); //     'ⅱ→2
            strRet = strRet.Replace('ⅲ', '3'); //     'ⅲ→3
            strRet = strRet.Replace('ⅳ', '4'); //     'ⅳ→4
            strRet = strRet.Replace('ⅴ', '5'); //     'ⅴ→5
            strRet = strRet.Replace('ⅵ', '6'); //     'ⅵ→6
            strRet = strRet.Replace('ⅶ', '7'); //     'ⅶ→7
            strRet = strRet.Replace('ⅷ', '8'); //     'ⅷ→8
            strRet = strRet.Replace('ⅸ', '9'); //     'ⅸ→9
            // Ten needs the string overload because its replacement is two characters long.
            strRet = strRet.Replace("ⅹ", "10"); //     'ⅹ→10

            return strRet.Trim();
        }
        #endregion

        #region EscForLike
        /// <summary>EscForLike（LIKE検索のメタ文字をエスケープする）</summary>
        /// <param name="strSource">文字列（変換前）</param>
        /// <returns>文字列（変換後）</returns>
        public static string EscForLike(string strSource)
        {
            // Each %, *, [ or ] is wrapped in brackets so that it matches literally, and then each
            // single quote is doubled for a quoted SQL literal; for example "a'b[" becomes
            // "a''b[[]".
            return Regex.Replace(strSource,
                "([%\\*\\]\\[])",
                "[$1]").Replace("'", "''");
        }
        #endregion

        #region ローマ数字判定処理
        /// <summary>ローマ数字判定処理</summary>
        /// <param name="strSource">文字列（判定対象）</param>
        /// <returns>ローマ数字であればtrue</returns>
        public static bool IsRomasuji(string strSource)
        {
            bool blnRet = false;

            // Lowercasing first lets an uppercase numeral match the lowercase literals below.
            strSource = Strings.StrConv(strSource, VbStrConv.Lowercase, 0);

            // Only a string that is exactly one of these ten characters returns true; a longer
            // string such as "ⅱⅱ", or an empty one, returns false.
            if ((strSource == "ⅰ"))
                blnRet = true;
            if ((strSource == "ⅱ"))
                blnRet = true;
            if ((strSource == "ⅲ"))
                blnRet = true;
            if ((strSource == "ⅳ"))
                blnRet = true;
            if ((strSource == "ⅴ"))
                blnRet = true;
            if ((strSource == "ⅵ"))
                blnRet = true;
            if ((strSource == "ⅶ"))
                blnRet = true;
            if ((strSource == "ⅷ"))
                blnRet = true;
            if ((strSource == "ⅸ"))
                blnRet = true;
            if ((strSource == "ⅹ"))
                blnRet = true;

            return blnRet;
        }
        #endregion
    }
}
