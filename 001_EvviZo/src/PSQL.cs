/*
 * Holds named column positions for sales rows and a date key for the sales operation table, each
 * group under a nested class named after its table. Every member is a property getter rather than
 * a constant, so each read runs code, and every shown getter throws NotSupportedException whose
 * message is the member's qualified name, such as PSQL.TBL_SALES.IDX_PK_SEQ, so a caught exception
 * shows exactly which member was asked for. Because they are properties, none of them can serve as
 * a switch case label or in any other constant expression.
 */
using System;

namespace EvviZo
{
	/// <summary>
	/// The column index table of the sales rows FormCustInfo.SalesSpecText.cs reads (F(row): the spec text of a sales row) and the
	/// date key format of the sales operation table. The indexes throw
	/// NotSupportedException.
	/// </summary>
	internal static class PSQL
	{
		/// <summary>
		/// Column positions of a sales row, one int property per column, each named IDX_ followed
		/// by the column name. Names mix full-width and half-width characters (ｍｍ and １ beside a
		/// plain 2), and C# treats those as different identifiers, so a member must be written with
		/// exactly the characters shown.
		/// </summary>
		internal static class TBL_SALES
		{
			internal static int IDX_PK_SEQ { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_PK_SEQ"); } }
			/// <summary>
			/// The three ヒジョウキン members end in a full-width ２, so a half-width 2 in their place
			/// names a different identifier.
			/// </summary>
			internal static int IDX_ヒジョウキン_レセ_２ { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_ヒジョウキン_レセ_２"); } }
			internal static int IDX_ヒジョウキン_一般_２ { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_ヒジョウキン_一般_２"); } }
			internal static int IDX_ヒジョウキン_保険_２ { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_ヒジョウキン_保険_２"); } }
			internal static int IDX_レセプト集計区分１ { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_レセプト集計区分１"); } }
			internal static int IDX_レセプト集計区分２ { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_レセプト集計区分２"); } }
			internal static int IDX_ロット数量 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_ロット数量"); } }
			internal static int IDX_ロット番号 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_ロット番号"); } }
			internal static int IDX_仕入単価 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_仕入単価"); } }
			internal static int IDX_代表 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_代表"); } }
			internal static int IDX_個人名_名 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_個人名_名"); } }
			internal static int IDX_個人名_姓 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_個人名_姓"); } }
			internal static int IDX_入力区分 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_入力区分"); } }
			internal static int IDX_原価区分 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_原価区分"); } }
			internal static int IDX_商品コード { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_商品コード"); } }
			internal static int IDX_商品名略称 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_商品名略称"); } }
			internal static int IDX_売上_丸め調整額 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_丸め調整額"); } }
			internal static int IDX_売上_伝票SEQ { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_伝票SEQ"); } }
			internal static int IDX_売上_値引額 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_値引額"); } }
			internal static int IDX_売上_動物検査情報１ { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_動物検査情報１"); } }
			internal static int IDX_売上_単価 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_単価"); } }
			internal static int IDX_売上_合計金額 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_合計金額"); } }
			internal static int IDX_売上_売上区分 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_売上区分"); } }
			internal static int IDX_売上_患者付合 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_患者付合"); } }
			internal static int IDX_売上_患者負担 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_患者負担"); } }
			internal static int IDX_売上_数量 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_数量"); } }
			internal static int IDX_売上_曜日 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_曜日"); } }
			internal static int IDX_売上_消費税相当額 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_消費税相当額"); } }
			internal static int IDX_売上_消費税相当額名称 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_消費税相当額名称"); } }
			internal static int IDX_売上_現計金額 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_現計金額"); } }
			internal static int IDX_売上_税課税区分 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_税課税区分"); } }
			internal static int IDX_売上_税込売上金額 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_税込売上金額"); } }
			internal static int IDX_売上_管理情報 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_管理情報"); } }
			/// <summary>
			/// Ends in a half-width 2, unlike the full-width ２ of the ヒジョウキン members.
			/// </summary>
			internal static int IDX_売上_管理情報2 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_管理情報2"); } }
			internal static int IDX_売上_総合計 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_総合計"); } }
			internal static int IDX_売上_自己負担 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_自己負担"); } }
			internal static int IDX_売上_行SEQ { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_行SEQ"); } }
			internal static int IDX_売上_行事 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_行事"); } }
			internal static int IDX_売上_行削除区分 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_行削除区分"); } }
			internal static int IDX_売上_誤差 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_誤差"); } }
			internal static int IDX_売上_課税売上額 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_課税売上額"); } }
			internal static int IDX_売上_負担金額 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_負担金額"); } }
			internal static int IDX_売上_金額小計 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_金額小計"); } }
			internal static int IDX_売上_非課税額 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上_非課税額"); } }
			internal static int IDX_売上原価 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_売上原価"); } }
			internal static int IDX_患者SEQ { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_患者SEQ"); } }
			internal static int IDX_患者名 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_患者名"); } }
			internal static int IDX_患者名カナ { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_患者名カナ"); } }
			internal static int IDX_患者枝番 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_患者枝番"); } }
			internal static int IDX_施設基準_非常勤_ID１ { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_施設基準_非常勤_ID１"); } }
			internal static int IDX_日計マスタ_部門コード { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_日計マスタ_部門コード"); } }
			internal static int IDX_時刻_分 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_時刻_分"); } }
			internal static int IDX_時刻_時 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_時刻_時"); } }
			internal static int IDX_時刻_秒 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_時刻_秒"); } }
			internal static int IDX_時刻_ｍｍ { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_時刻_ｍｍ"); } }
			internal static int IDX_材料コスト { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_材料コスト"); } }
			internal static int IDX_枝番 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_枝番"); } }
			internal static int IDX_照会番号 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_照会番号"); } }
			internal static int IDX_病院com { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_病院com"); } }
			internal static int IDX_科目コード { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_科目コード"); } }
			internal static int IDX_科目略称 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_科目略称"); } }
			internal static int IDX_種別_チェック { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_種別_チェック"); } }
			internal static int IDX_自費_治療区分 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_自費_治療区分"); } }
			internal static int IDX_非常勤_保険区分 { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_非常勤_保険区分"); } }
			/// <summary>
			/// Like every getter in this class, reading it throws before any row is touched, so a
			/// caller that indexes a row with it never reaches the row.
			/// </summary>
			internal static int IDX_顧客SEQ { get { throw new NotSupportedException("PSQL.TBL_SALES.IDX_顧客SEQ"); } }
		}

		/// <summary>
		/// Keys of the sales operation table; its one member returns a string, not an int position.
		/// </summary>
		internal static class TBL_SALES_OPERATION
		{
			/// <summary>
			/// Named for a yyyyMMdd key, the same pattern as Prompt.PROMPT_YYYYMMDD, yet it yields
			/// no value: the getter throws with its qualified name.
			/// </summary>
			internal static string KEY_YYYYMMDD { get { throw new NotSupportedException("PSQL.TBL_SALES_OPERATION.KEY_YYYYMMDD"); } }
		}
	}
}
