namespace EvviZo
{
	/// <summary>
	/// The readable SQL and text table of the karte's item list (UserCtrlEkarteItemList): the SQL pieces its
	/// queries join (item master a joined to its special symbols b; the pet's info i joined to the pet p; the
	/// karte's treatment k joined to its consult h), the columns its tables and grids are read by (the in-house
	/// medicines' name and database number among them), its filters and its message.
	/// </summary>
	internal static class KarteText
	{
		internal const string ColAmount = "default_value";
		internal const string ColDefaultValue = "default_value";
		internal const string ColDbNo = "db_no";
		internal const string ColFloatKigo = "float_kigo";
		internal const string ColIsNumber = "is_number";
		internal const string ColKigo = "kigo";
		internal const string ColKigoNumber = "kigo_number";
		internal const string ColKigoOrg = "kigo_org";
		internal const string ColLastDoText = "treat_text";
		internal const string ColMedicineName = "medicine_name";
		internal const string ColReserveNumber = "reserve_number";
		internal const string ColSpecialId = "special_id";
		internal const string FilterAndSubCate = " AND sub_cate = ";
		internal const string FilterSpecDefault = " AND reserve_number > 0";
		internal const string MsgPetDataError = "ペット情報を読み込めませんでした。";
		internal const string NumberMark = "※";
		internal const string SqlAndConsultDate = " AND h.consult_day < '";
		internal const string SqlAndPetId = " AND h.gairai_id = ";
		internal const string SqlCloseParen = ")";
		internal const string SqlConsultDateClose = "'";
		internal const string SqlFrom = " FROM ";
		internal const string SqlHistoryJoinOn = " AS h ON k.history_id = h.history_id";
		internal const string SqlInnerJoin = " INNER JOIN ";
		internal const string SqlJoin = " AS a INNER JOIN ";
		internal const string SqlJoinWhereMidCateIn = " AS b ON a.item_id = b.sub_cate WHERE a.mid_cate IN (";
		internal const string SqlKarteAlias = " AS k";
		internal const string SqlLastDoCondition = " WHERE k.treat_text <> ''";
		internal const string SqlLastDoOrderBy = " ORDER BY h.consult_day DESC";
		internal const string SqlLastDoSelect = "SELECT TOP 1 k.treat_text";
		internal const string SqlListSeparator = ",";
		internal const string SqlPetCondition = " WHERE p.del_flg = 0";
		internal const string SqlPetInfoAlias = " AS i";
		internal const string SqlPetJoinOn = " AS p ON i.pet_id = p.pet_id";
		internal const string SqlPetOrderBy = " ORDER BY i.pet_id";
		internal const string SqlRpreTail = " ORDER BY disp_number";
		internal const string SqlSelectFrom = "SELECT * FROM ";
		internal const string SqlWhereMidCateIn = " WHERE mid_cate IN (";
		internal const string SqlWherePetId = " AND p.pet_id = ";
		internal const string UndoKeys = "^z";
	}
}
