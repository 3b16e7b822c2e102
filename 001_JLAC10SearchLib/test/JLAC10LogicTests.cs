/*
 * Checks JLAC10Logic and JLAC10Utility against the sample master and index XML that sit next to
 * the test assembly. Most tests build a freshly initialised instance through Loaded and assert on
 * the row order, returned values and the static last-error code. The last-error code and the init
 * flag are process-wide static state, so tests read the error code straight after the call that
 * set it. The uninitialised case runs in a separate AppDomain.
 */
using System;
using System.Data;
using System.IO;
using System.Linq;
using JLAC10SearchLib;
using Xunit;

namespace JLAC10SearchLib.Tests
{
	/// <summary>
	/// JLAC10Logic / JLAC10Utility の各機能を、出荷しているサンプルマスターで確かめる。
	/// エラーコードと初期化フラグは static なので、テストはこのクラス 1 つに置いて順に走らせる。
	/// </summary>
	public class JLAC10LogicTests
	{
		/// <summary>
		/// Both paths resolve against the test's base directory, so the sample XML files must be
		/// copied to the build output.
		/// </summary>
		static readonly string MST = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "JLAC10_Master.xml");
		static readonly string IDX = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "JLAC10_Index.xml");

		/// <summary>
		/// Failing the Init assert stops the test here, so no later assertion ever runs against an
		/// unloaded instance.
		/// </summary>
		static JLAC10Logic Loaded()
		{
			JLAC10Logic logic = new JLAC10Logic();
			Assert.True(logic.Init(MST, IDX));
			return logic;
		}

		/// <summary>
		/// Row order is kept, so callers also assert the search's sort order.
		/// </summary>
		static string[] Codes(string keyword)
		{
			return Loaded().JLAC10Search(keyword).Rows.Cast<DataRow>().Select(r => r["JLAC10コード17桁"].ToString()).ToArray();
		}

		[Fact]
		public void Init_LoadsBothFilesAndReportsAMissingOne()
		{
			// Init reports a missing master file as LE00001 and a missing index file as LE00002,
			// and clears the code to "" on success.
			Assert.True(new JLAC10Logic().Init(MST, IDX));
			Assert.Equal("", JLAC10Logic.GetLastErrorCode());
			Assert.False(new JLAC10Logic().Init("nothing.xml", IDX));
			Assert.Equal("LE00001", JLAC10Logic.GetLastErrorCode());
			Assert.False(new JLAC10Logic().Init(MST, "nothing.xml"));
			Assert.Equal("LE00002", JLAC10Logic.GetLastErrorCode());
		}

		[Fact]
		public void Search_ReturnsMasterRowsSortedByAnalyteResultTypeMaterial()
		{
			JLAC10MasterDataSet.JLAC10MasterDatasDataTable result = Loaded().JLAC10Search("グルコース");
			Assert.Equal(new[] { "3D010000000119201", "3D010000002219201", "3D010000000131011" },
				result.Rows.Cast<DataRow>().Select(r => r["JLAC10コード17桁"].ToString()).ToArray());
			Assert.Equal("尿(含むその他)", result.Rows[0]["材料_名称"]);
		}

		[Fact]
		public void GetIndexes_ReturnsTheCodesTermsSortedByText()
		{
			string[] terms = Loaded().GetJLAC10Indexes("3B045000002327101").Rows.Cast<DataRow>().Select(r => r[0].ToString()).ToArray();
			Assert.Equal(new[] { "ALT", "ALT(GPT)", "ALT(GPT)・血清・可視吸光光度法(JSCC標準化対応法)・測定値", "GPT", "アラニンアミノトランスフェラーゼ" }, terms);
		}

		[Fact]
		public void MasterAllAndIndexAll_ReturnCopiesOfTheTables()
		{
			JLAC10Logic logic = Loaded();
			DataTable master = logic.GetJLAC10MasterAll();
			DataTable index = logic.GetJLAC10MasterIndexAll();
			Assert.Equal("JLAC10Master", master.TableName);
			// A null DataSet means the returned table belongs to no DataSet, so a caller can add
			// it to one of its own.
			Assert.Null(master.DataSet);
			Assert.Equal(1, master.Rows.Count);
			Assert.Equal("JLAC10Index", index.TableName);
			Assert.Null(index.DataSet);
			Assert.Equal(1, index.Rows.Count);
		}

		[Fact]
		public void MasterVersion_IsTheVersionRowsText()
		{
			Assert.Equal("サンプル 2026.12", Loaded().GetJLAC10MasterVersion());
		}

		[Fact]
		public void LastErrorCode_IsClearedByTheNextCall()
		{
			JLAC10Logic logic = Loaded();
			// "zzz" sets LE10002, and the next successful search resets the static code to "".
			logic.JLAC10Search("zzz");
			Assert.Equal("LE10002", JLAC10Logic.GetLastErrorCode());
			logic.JLAC10Search("ast");
			Assert.Equal("", JLAC10Logic.GetLastErrorCode());
		}

		[Fact]
		public void Utility_NormalizesEscapesAndRecognizesRomanNumerals()
		{
			// Full-width characters become half-width, letters are lowercased, hiragana becomes
			// half-width katakana, outer spaces are trimmed, and γ becomes g.
			Assert.Equal("ast ｸﾞﾙｺｰｽ gｰgt", JLAC10Utility.ConvAllForJLAC10(" ＡＳＴ　ぐるこーす γ－GT "));
			Assert.Equal("ーーーーー", JLAC10Utility.ConvHyphen("-ｰ―‐－"));
			Assert.Equal("1型 102", JLAC10Utility.ConvAllForJLAC10("Ⅰ型 ⅩⅡ"));
			// %, * and the brackets are wrapped in brackets and the quote is doubled, as DataTable
			// LIKE filters require.
			Assert.Equal("a[%]b[*]c[[]d[]]''", JLAC10Utility.EscForLike("a%b*c[d]'"));
			Assert.True(JLAC10Utility.IsRomasuji("Ⅲ"));
			// Lowercase Roman-numeral characters are not recognised.
			Assert.False(JLAC10Utility.IsRomasuji("ⅹⅰ"));
		}

		/// <summary>
		/// A bare word or *word* matches anywhere, tp* matches only a prefix and *gt only a suffix.
		/// Space-separated words must all match, so "ast alt" returns nothing.
		/// </summary>
		[Theory]
		[InlineData("tp", "3A010000000127101 3B090000002327101")]
		[InlineData("*tp*", "3A010000000127101 3B090000002327101")]
		[InlineData("tp*", "3A010000000127101")]
		[InlineData("*gt", "3B090000002327101")]
		[InlineData("gt*", "")]
		[InlineData("ast 血清", "3B035000002327101")]
		[InlineData("ast alt", "")]
		[InlineData("ぐるこーす", "3D010000000119201 3D010000002219201 3D010000000131011")]
		[InlineData("ＧＬＵ", "3D010000000119201 3D010000002219201 3D010000000131011")]
		[InlineData("総蛋白", "3A010000000127101")]
		public void Search_KeywordRules(string keyword, string expected)
		{
			Assert.Equal(expected, string.Join(" ", Codes(keyword)));
		}

		[Fact]
		public void Search_LoneWildcardMatchesEveryCodeButTheChangedOne()
		{
			// A lone * is expected to return nine codes and to leave out 3A010000002327101.
			string[] codes = Codes("*");
			Assert.Equal(9, codes.Length);
			Assert.DoesNotContain("3A010000002327101", codes);
		}

		[Fact]
		public void Errors_UnknownCodeAndNoMatch()
		{
			JLAC10Logic logic = Loaded();
			Assert.Null(logic.GetJLAC10Indexes("00000000000000000"));
			Assert.Equal("LE10001", JLAC10Logic.GetLastErrorCode());
			DataTable none = logic.JLAC10Search("zzz");
			Assert.Equal(0, none.Rows.Count);
			Assert.Equal("LE10002", JLAC10Logic.GetLastErrorCode());
		}

		/// <summary>初期化フラグは static なので、まだ何も読み込んでいない新しい AppDomain で確かめる。</summary>
		[Fact]
		public void Errors_EveryCallBeforeInitGivesLE30001()
		{
			// The new domain shares the current setup, so it loads the library with its static
			// init flag still unset.
			AppDomain domain = AppDomain.CreateDomain("uninitialized", null, AppDomain.CurrentDomain.SetupInformation);
			try
			{
				domain.DoCallBack(CallBeforeInit);
				// The result comes back through domain data because CallBeforeInit runs inside the
				// other domain.
				Assert.Equal("LE30001 LE30001 LE30001 LE30001 LE30001", domain.GetData("result"));
			}
			finally
			{
				AppDomain.Unload(domain);
			}
		}

		/// <summary>
		/// A slot is filled only when its call returns null. A non-null return leaves that slot
		/// empty, so the joined string no longer matches the expected one.
		/// </summary>
		static void CallBeforeInit()
		{
			JLAC10Logic logic = new JLAC10Logic();
			string[] codes = new string[5];
			if (logic.JLAC10Search("ast") == null) codes[0] = JLAC10Logic.GetLastErrorCode();
			if (logic.GetJLAC10Indexes("3B035000002327101") == null) codes[1] = JLAC10Logic.GetLastErrorCode();
			if (logic.GetJLAC10MasterAll() == null) codes[2] = JLAC10Logic.GetLastErrorCode();
			if (logic.GetJLAC10MasterIndexAll() == null) codes[3] = JLAC10Logic.GetLastErrorCode();
			if (logic.GetJLAC10MasterVersion() == null) codes[4] = JLAC10Logic.GetLastErrorCode();
			AppDomain.CurrentDomain.SetData("result", string.Join(" ", codes));
		}
	}
}
