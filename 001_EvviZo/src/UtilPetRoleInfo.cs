/*
 * Plain data classes with public fields: a base entry, a pet-and-owner record derived from it, and
 * the face image records that the pet record lists. String fields start as "" and number fields as
 * zero. The image list is created with the object, so readers meet no null unless code assigns
 * one. Nothing here computes or checks any field; whoever reads the table must fill each one.
 */
using System.Collections.Generic;

namespace EvviZo
{
	// One entry of the pet list kept by the main window (_sessionEntries); _currentEntry is the selected one.
	public class SessionEntry
	{
		/// <summary>
		/// The derived record inherits these fields, so they too start as "" rather than null.
		/// </summary>
		public string aao = "";
		public string w = "";
	}

	// A pet and its owner as read from the pet table, with the owner's face images.
	public class UtilPetRoleInfo : SessionEntry
	{
		/// <summary>
		/// Each face image repeats RoleId and PetID, but nothing here ties those copies to the
		/// values of the record that holds them.
		/// </summary>
		public int RoleId;
		public string PetID = "";
		public int Species;
		public string StrOwnerNo = "";
		public string StrDetail = "";
		public string KanaName = "";
		public string KanjiName = "";
		public string Sex = "";
		public string Birth = "";
		public int Day;
		public int DayCount;
		public string Year = "";
		public int NickNum;
		public string Image = "";
		public string CldSpecies = "";
		public string CldDetail = "";
		/// <summary>
		/// CldDay is a decimal while Day and DayCount are ints, and no conversion runs between
		/// them.
		/// </summary>
		public decimal CldDay;
		public string CldYear = "";
		public string CldHairColor = "";
		public string CldHairStyle = "";
		public string CldHairMan = "";
		public string CldHairLong = "";
		public string CldNeuter = "";
		public string CldFrontear = "";
		public string CldCropear = "";
		public string CldBobtail = "";
		public string CldPuppycut = "";
		public string CldRollCoat = "";
		public string CldGuideDog = "";
		public string CldLastupDate = "";
		public string ShopName = "";
		public string StrCompany = "";
		public string StrLastupdate = "";
		public string StrFrontear = "";
		public string StrCropear = "";
		public string StrBobtail = "";
		public string StrPuppycut = "";
		public string StrRollCoat = "";
		public string StrGuideDog = "";
		public string StrHairColor = "";
		public string StrHairStyle = "";
		public string StrNeuter = "";
		public string StrHairMan = "";
		public string StrHairLong = "";
		public string StrNickName = "";
		public string StrAttention = "";
		public string StrBirth = "";
		public string StrBirthlong = "";
		public string StrAge = "";
		public string Memo = "";
		public string Zip = "";
		public string StrAddress2 = "";
		public string StrTel = "";
		public int CldImageNumber;
		public string OutSideFileNO = "";
		public string DelDate = "";
		public string StrMail = "";
		public string SakuJyo = "";
		/// <summary>
		/// The list is a reference, so copying a record field by field shares one list, and Add on
		/// either copy changes both.
		/// </summary>
		public List<UtilFaceImageInfo> CldImages = new List<UtilFaceImageInfo>();
	}

	public class UtilFaceImageInfo
	{
		public int Number;
		public int RoleId;
		public string PetID = "";
		public int Species2;
		public string StrSpecies2 = "";
		/// <summary>
		/// ImageData is kept as a string; these classes neither convert nor check it.
		/// </summary>
		public string ImageData = "";
	}
}
