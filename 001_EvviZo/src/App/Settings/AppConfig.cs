/*
 * Holds the application's shared static settings: named strings read once from ResourceStrings
 * when the class is first touched, colour palettes, Win32 printer structures with winspool
 * imports, and a few mutable numbers. The data directory properties are worked out again on every
 * read, from a fixed location on a server instance or from a registry-derived root otherwise.
 * Connection strings are built once, on demand, by the DatabaseServer setter. When that setter
 * takes its credential branch it needs ServerNameValue set first, because it reads a per-server
 * file whose payload is decrypted with EncodedKeyPart3. That key comes from the write time and
 * size of a file read during type initialization, so the file must exist before any member of the
 * class is used.
 */
using g;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Peaks.Common64;
using EvviZo;
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Text;
using System.Windows.Forms;

namespace App.Settings
{
    internal partial class AppConfig
    {
        /// <summary>
        /// Plain value type with one line's worth of fields. Assigning it copies every field, so
        /// editing a copy never reaches the original. A default instance has null strings, zero
        /// numbers and false flags. The amounts are decimal, so sums of them stay exact in base
        /// ten.
        /// </summary>
        internal struct DataSet_SpecDetailCopyPaste
        {
            internal string consult_no;
            internal string consult_name;
            internal decimal unitprice;
            internal string discount_type;
            internal int count;
            internal decimal subtotal;
            internal bool is_tax;
            internal bool is_ins;
            internal bool is_sales;
            internal decimal point;
            internal decimal point_sum;
            internal string discount_header;
        }

        /// <summary>
        /// Value type carrying a wide record in one copyable unit. Dates are kept as strings rather
        /// than DateTime, so parsing and formatting are up to whoever fills or reads them. In a
        /// default instance every string is null. VB string comparison treats null as equal to "",
        /// but .NET members such as Length throw on it.
        /// </summary>
        internal struct DataSet_SpecIns
        {
            internal string code;
            internal string ins_no;
            internal string bdate;
            internal int spec_id;
            internal int visitor_id;
            internal string customer_no;
            internal int pet_id;
            internal string petname;
            internal string kind;
            internal int page_no;
            internal string ins_plancode;
            internal bool is_use;
            internal string ins_corpname;
            internal string ins_planname;
            internal string approval_no;
            internal bool web_result;
            internal string approval_dtime;
            internal int coverage_rate;
            internal string outpatient_date;
            internal string inpatient_date;
            internal string discharge_date;
            internal string op_date;
            internal int outpatient_count;
            internal int inpatient_count;
            internal int op_count;
            internal string diagnosis1;
            internal string onset_date1;
            internal string diagnosis2;
            internal string onset_date2;
            internal string exempt;
            internal int coverage_rate_fromweb;
            internal int payment_limit;
            internal string method;
            internal string msg1;
            internal string msg2;
            internal string msg3;
            internal string anicom_recept_id;
            internal string terminate_date;
            internal decimal pt;
            internal decimal pt_service;
            internal decimal pt_use;
            internal string attending;
            internal string discount_type;
            internal decimal discount;
            /// <summary>
            /// count is a bool here, unlike the int counters above it, so it cannot hold a tally.
            /// </summary>
            internal bool count;
            internal int edit;
            internal string custname;
        }

        /// <summary>
        /// Mirrors the Win32 DEVMODEW layout so it can be marshalled to and from native printer
        /// calls. Sequential layout with Unicode strings means each fixed name field takes 32
        /// UTF-16 characters (64 bytes). Field order and sizes must match the native structure
        /// exactly. Inserting, removing or retyping a member shifts the offset of every member
        /// after it.
        /// </summary>
        [StructLayout(LayoutKind.Sequential, CharSet = CharSet.Unicode)]
        public struct DEVMODE
        {
            /// <summary>
            /// The MarshalAs and VBFixedString attributes below use the literal 32, not these
            /// constants, so changing a constant here does not resize the marshalled fields.
            /// </summary>
            public const int CCHDEVICENAME = 32;
            public const int CCHFORMNAME = 32;
            [MarshalAs(UnmanagedType.ByValTStr, SizeConst = 32)]
            [VBFixedString(32)]
            public string dmDeviceName;
            public short dmSpecVersion;
            public short dmDriverVersion;
            /// <summary>
            /// In the native structure this holds the size of the public part, and dmDriverExtra
            /// counts the driver-private bytes that follow it. A DEVMODE returned by
            /// DocumentProperties can therefore be longer than this struct, and copying only the
            /// struct leaves those trailing bytes behind.
            /// </summary>
            public short dmSize;
            public short dmDriverExtra;
            /// <summary>
            /// Bit mask that tells the driver which of the following members carry meaningful
            /// values. A member changed without its matching bit may be ignored by the driver.
            /// </summary>
            public int dmFields;
            public short dmOrientation;
            public short dmPaperSize;
            public short dmPaperLength;
            public short dmPaperWidth;
            public short dmScale;
            public short dmCopies;
            public short dmDefaultSource;
            public short dmPrintQuality;
            public short dmColor;
            public short dmDuplex;
            public short dmYResolution;
            public short dmTTOption;
            public short dmCollate;
            /// <summary>
            /// Second fixed-width name field, marshalled as 32 UTF-16 characters like dmDeviceName.
            /// </summary>
            [MarshalAs(UnmanagedType.ByValTStr, SizeConst = 32)]
            [VBFixedString(32)]
            public string dmFormName;
            public short dmUnusedPadding;
            public short dmBitsPerPel;
            public int dmPelsWidth;
            public int dmPelsHeight;
            public int dmDisplayFlags;
            public int dmDisplayFrequency;
        }

        /// <summary>
        /// Level-2 printer record as GetPrinter returns it when dwLevel is 2. CharSet.Auto marshals
        /// the strings as Unicode on NT-family Windows, matching the GetPrinterW entry point below.
        /// The native buffer holds this record followed by the strings it points to. Read it with
        /// Marshal.PtrToStructure while that buffer is still allocated.
        /// </summary>
        [StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto)]
        public struct PRINTER_INFO_2
        {
            public string pServerName;
            public string pPrinterName;
            public string pShareName;
            public string pPortName;
            public string pDriverName;
            public string pComment;
            public string pLocation;
            /// <summary>
            /// Raw pointer, usually into the same buffer as the rest of the record. It is only
            /// valid while that buffer lives, and can be converted with Marshal.PtrToStructure into
            /// the DEVMODE struct above.
            /// </summary>
            public IntPtr pDevMode;
            public string pSepFile;
            public string pPrintProcessor;
            public string pDatatype;
            public string pParameters;
            /// <summary>
            /// Left as IntPtr because the security descriptor is not marshalled. Code that needs it
            /// must read native memory directly.
            /// </summary>
            public IntPtr pSecurityDescriptor;
            /// <summary>
            /// Attributes and Status are bit-flag words, kept as uint so that the top bit does not
            /// turn them negative.
            /// </summary>
            public uint Attributes;
            public uint Priority;
            public uint DefaultPriority;
            public uint StartTime;
            public uint UntilTime;
            public uint Status;
            public uint cJobs;
            public uint AveragePPM;
        }

        /// <summary>
        /// Each member has an explicit value, so the order of declaration does not set the numbers.
        /// For example, DbErr sits between Admin and NoCheck but is -1. The negative value keeps
        /// DbErr apart from every other member. default(PasswordCheckMode) is None.
        /// </summary>
        internal enum PasswordCheckMode
        {
            None = 0,
            Staff = 1,
            Admin = 2,
            DbErr = -1,
            NoCheck = 3,
            NoPassword = 4,
            Daily = 5,
            NextLogin = 6,
        }

        /// <summary>
        /// Numbered from zero with no gaps. default(PasswordType) is therefore Sales1, not a "none"
        /// value.
        /// </summary>
        internal enum PasswordType
        {
            Sales1 = 0,
            Sales2 = 1,
            Sales3 = 2,
            SalesHistory = 3,
            CsvOutput = 4,
            DataAnalysis = 5,
        }
        /// <summary>
        /// Public, with contiguous values 0 through 9. A range check from Light to EnterpriseRVP200
        /// covers every member. An uninitialized value reads as Light.
        /// </summary>
        public enum ProductType
        {
            Light = 0,
            Standard = 1,
            Network = 2,
            Professional = 3,
            Enterprise = 4,
            Trial = 5,
            Premium = 6,
            Core = 7,
            EnterpriseSharp = 8,
            EnterpriseRVP200 = 9,
        }

        /// <summary>
        /// Starts at 1, so default(InsuranceType) is 0, which matches no named member.
        /// Enum.IsDefined is false for it.
        /// </summary>
        internal enum InsuranceType
        {
            Anicom = 1,
            IPet = 2,
            PetAndFamily = 3,
            /// <summary>
            /// Alias with the same value as PetAndFamily. Enum.ToString on 3 may return either
            /// name, and a switch cannot have a separate case for each.
            /// </summary>
            PF = PetAndFamily,
            GoodCustomer = 4,
            Windows = 5,
        }

        /// <summary>
        /// Groups the three data-directory lookups. They share one shape: a fixed resource path
        /// when MDIParentStart.IsServer is true, otherwise the value FileUtility.GetRegValue
        /// returns for REG_NAME_NETWORK_PATH plus a per-directory suffix. Nothing is cached, so
        /// each call repeats the lookup and picks up any change made since the last call.
        /// </summary>
        internal class PathResolver
        {
            /// <summary>
            /// Produces the image directory. The two parts are concatenated with no separator
            /// inserted, so the root must end in one or the suffix must start with one. GetFullPath
            /// then normalizes the result; for example, "C:\a\b\" plus "..\c" becomes "C:\a\c". An
            /// empty or malformed combined string makes GetFullPath throw.
            /// </summary>
            internal static string ResolveImageDir()
            {
                string result;
                if (MDIParentStart.IsServer)
                {
                    // If the resource value is relative, GetFullPath resolves it against the
                    // process's current directory at the moment of the call. A change of working
                    // directory therefore moves the result.
                    result = Path.GetFullPath(Conversions.ToString(ResourceStrings.bakz()));
                }
                else
                {
                    // The same key and the same trailing argument are used in all three resolvers.
                    // Only the final suffix differs, so a change to how the root is found must be
                    // made in all three.
                    result = Path.GetFullPath(FileUtility.GetRegValue(Conversions.ToString(ResourceStrings.zac()), REG_NAME_NETWORK_PATH, Conversions.ToString(ResourceStrings.bakv())) + Conversions.ToString(ResourceStrings.bala()));
                }
                return result;
            }
            /// <summary>
            /// Same lookup as ResolveImageDir with a different suffix in each branch, giving the
            /// treatment directory.
            /// </summary>
            internal static string ResolveTreatmentDir()
            {
                string result;
                if (MDIParentStart.IsServer)
                {
                    result = Path.GetFullPath(Conversions.ToString(ResourceStrings.bakx()));
                }
                else
                {
                    result = Path.GetFullPath(FileUtility.GetRegValue(Conversions.ToString(ResourceStrings.zac()), REG_NAME_NETWORK_PATH, Conversions.ToString(ResourceStrings.bakv())) + Conversions.ToString(ResourceStrings.baky()));
                }
                return result;
            }
            /// <summary>
            /// Same lookup again, giving the document directory. The server branch uses its own
            /// fixed resource path.
            /// </summary>
            internal static string ResolveDocumentDir()
            {
                string result;
                if (MDIParentStart.IsServer)
                {
                    result = Path.GetFullPath(Conversions.ToString(ResourceStrings.baku()));
                }
                else
                {
                    result = Path.GetFullPath(FileUtility.GetRegValue(Conversions.ToString(ResourceStrings.zac()), REG_NAME_NETWORK_PATH, Conversions.ToString(ResourceStrings.bakv())) + Conversions.ToString(ResourceStrings.bakw()));
                }
                return result;
            }
        }

        /// <summary>
        /// The static readonly fields from here on are filled once, in textual order, when the type
        /// initializer runs. readonly stops reassignment but not later changes to the resource
        /// source. A field that reads another field must stay below it.
        /// </summary>
        public static readonly string PATH_RESOURCE_DIR = Conversions.ToString(ResourceStrings.balb());

        public static readonly string PATH_HELP_DIR = Conversions.ToString(ResourceStrings.balc());

        public static readonly string PATH_MANUAL_DIR = Conversions.ToString(ResourceStrings.bald());

        public static readonly string PATH_LAUNCHER = Conversions.ToString(ResourceStrings.bale());

        public static readonly string PATH_INIT = Conversions.ToString(ResourceStrings.balf());

        public static readonly string PATH_BACKUP = Conversions.ToString(ResourceStrings.balg());

        public static readonly string PATH_NETWORK = Conversions.ToString(ResourceStrings.balh());

        public static readonly string PATH_LICENSE = Conversions.ToString(ResourceStrings.bali());

        public static readonly string PATH_IMAGEEDITOR = Conversions.ToString(ResourceStrings.balj());

        public static readonly string PATH_WEB_CONNECT = Conversions.ToString(ResourceStrings.balk());
        internal static readonly string PathName1 = Conversions.ToString(ResourceStrings.ball());

        internal static readonly string PathName2 = Conversions.ToString(ResourceStrings.balm());

        internal static readonly string PathName3 = Conversions.ToString(ResourceStrings.baln());

        internal static readonly string PathName4 = Conversions.ToString(ResourceStrings.balo());
        /// <summary>
        /// Depends on PATH_RESOURCE_DIR having been set earlier in the initializer. If this line
        /// moved above it, the concatenation would see null and treat it as empty, leaving only the
        /// suffix.
        /// </summary>
        internal static readonly string ResourceFilePath = PATH_RESOURCE_DIR + Conversions.ToString(ResourceStrings.balp());

        internal static readonly string PathName5 = Conversions.ToString(ResourceStrings.balq());

        internal static readonly string PathName6 = Conversions.ToString(ResourceStrings.balr());
        /// <summary>
        /// Path.GetTempPath already ends with a separator, so the suffix is appended directly. Both
        /// temp paths are fixed at type initialization and do not follow later changes to TMP.
        /// </summary>
        internal static readonly string TempWorkFilePath = Path.GetTempPath() + Conversions.ToString(ResourceStrings.acip());
        internal static readonly string TempDataFilePath = Path.GetTempPath() + Conversions.ToString(ResourceStrings.aciq());
        /// <summary>
        /// Directory.GetCurrentDirectory has no trailing separator and is read only once. A later
        /// change of working directory does not update this field.
        /// </summary>
        internal static readonly string CurrentDirFilePath = Directory.GetCurrentDirectory() + Conversions.ToString(ResourceStrings.aqyq());

        internal static readonly string FileName1 = Conversions.ToString(ResourceStrings.bals());

        internal static readonly string FileName2 = Conversions.ToString(ResourceStrings.balt());

        internal static readonly string FileName3 = Conversions.ToString(ResourceStrings.balu());

        internal static readonly string FileName4 = Conversions.ToString(ResourceStrings.balv());

        internal static readonly string FileName5 = Conversions.ToString(ResourceStrings.balw());

        internal static readonly string FileName6 = Conversions.ToString(ResourceStrings.balx());

        internal static readonly string FileName7 = Conversions.ToString(ResourceStrings.baly());

        internal static readonly string FileName8 = Conversions.ToString(ResourceStrings.balz());

        internal static readonly string FileName9 = Conversions.ToString(ResourceStrings.bama());

        internal static readonly string FileName10 = Conversions.ToString(ResourceStrings.bamb());

        internal static readonly string FileName11 = Conversions.ToString(ResourceStrings.bamc());

        internal static readonly string FileName12 = Conversions.ToString(ResourceStrings.bamd());
        /// <summary>
        /// Evaluated during type initialization. If the file is missing, File.GetLastWriteTime does
        /// not throw but returns a fixed sentinel time, so the stamp is built from that sentinel.
        /// </summary>
        private static readonly string keySourceStamp = GetFileStamp(Conversions.ToString(ResourceStrings.bame()));
        /// <summary>
        /// FileInfo.Length throws FileNotFoundException when the file is missing. In a static
        /// initializer that surfaces as TypeInitializationException on the first use of any
        /// AppConfig member. Every later access then fails with the same exception for the rest of
        /// the process.
        /// </summary>
        private static readonly int keySourceSize = GetFileSize(Conversions.ToString(ResourceStrings.bame()));

        /// <summary>
        /// DatabaseName1 to DatabaseName3 are the names placed into the three connection strings
        /// built by the DatabaseServer setter.
        /// </summary>
        internal static readonly string DatabaseName1 = Conversions.ToString(ResourceStrings.bamf());

        internal static readonly string DatabaseName2 = Conversions.ToString(ResourceStrings.bamg());
        internal static readonly string DatabaseName3 = Conversions.ToString(ResourceStrings.bamh());
        /// <summary>
        /// Backing fields. An empty string means the connection string has not been built yet,
        /// which is the only case in which DatabaseServer fills one in.
        /// </summary>
        private static string serverName = "";
        private static string connectionString1 = "";
        private static string connectionString2 = "";
        private static string connectionString3 = "";

        internal static readonly string TableName1 = Conversions.ToString(ResourceStrings.bami());

        internal static readonly string TableName2 = Conversions.ToString(ResourceStrings.bamj());

        internal static readonly string TableName3 = Conversions.ToString(ResourceStrings.bamk());

        internal static readonly string TableName4 = Conversions.ToString(ResourceStrings.baml());

        internal static readonly string TableName5 = Conversions.ToString(ResourceStrings.bamm());

        internal static readonly string TableName6 = Conversions.ToString(ResourceStrings.bamn());

        internal static readonly string TableName7 = Conversions.ToString(ResourceStrings.bamo());

        internal static readonly string TableName8 = Conversions.ToString(ResourceStrings.bamp());

        internal static readonly string TableName9 = Conversions.ToString(ResourceStrings.bamq());

        internal static readonly string TableName10 = Conversions.ToString(ResourceStrings.bamr());

        internal static readonly string TableName11 = Conversions.ToString(ResourceStrings.bams());

        internal static readonly string TableName12 = Conversions.ToString(ResourceStrings.bamt());

        internal static readonly string TableName13 = Conversions.ToString(ResourceStrings.bamu());

        internal static readonly string TableName14 = Conversions.ToString(ResourceStrings.bamv());

        internal static readonly string TableName15 = Conversions.ToString(ResourceStrings.bamw());

        internal static readonly string TableName16 = Conversions.ToString(ResourceStrings.bamx());

        internal static readonly string TableName17 = Conversions.ToString(ResourceStrings.bamy());

        /// <summary>
        /// Public counterparts of the internal names around them, readable from outside the
        /// assembly. Each is fixed once at type initialization.
        /// </summary>
        public static readonly string TBL_CUSTDATA = Conversions.ToString(ResourceStrings.bamz());

        public static readonly string TBL_PETDATA = Conversions.ToString(ResourceStrings.bana());

        public static readonly string TBL_FACEIMAGE = Conversions.ToString(ResourceStrings.banb());

        public static readonly string TBL_CONSULT_HISTORY = Conversions.ToString(ResourceStrings.banc());

        public static readonly string TBL_VACCINE = Conversions.ToString(ResourceStrings.band());

        public static readonly string TBL_FILARIA = Conversions.ToString(ResourceStrings.bane());

        public static readonly string TBL_NOMI = Conversions.ToString(ResourceStrings.banf());

        public static readonly string TBL_KYOKEN = Conversions.ToString(ResourceStrings.bang());

        public static readonly string TBL_FILA_EXAM = Conversions.ToString(ResourceStrings.banh());

        public static readonly string TBL_NEKO_EXAM = Conversions.ToString(ResourceStrings.bani());

        public static readonly string TBL_BLOOD_EXAM = Conversions.ToString(ResourceStrings.banj());

        public static readonly string TBL_BLOOD_EXAM_DATA = Conversions.ToString(ResourceStrings.bank());

        public static readonly string TBL_NYO_EXAM = Conversions.ToString(ResourceStrings.banl());

        public static readonly string TBL_BEN_EXAM = Conversions.ToString(ResourceStrings.banm());

        public static readonly string TBL_IMAGES = Conversions.ToString(ResourceStrings.bann());

        public static readonly string TBL_COMMENT = Conversions.ToString(ResourceStrings.bano());

        public static readonly string TBL_RESERVE = Conversions.ToString(ResourceStrings.banp());

        public static readonly string TBL_TODO = Conversions.ToString(ResourceStrings.banq());

        public static readonly string TBL_SPEC = Conversions.ToString(ResourceStrings.banr());

        public static readonly string TBL_SPEC_DETAIL = Conversions.ToString(ResourceStrings.bans());

        public static readonly string TBL_SALES = Conversions.ToString(ResourceStrings.bant());

        public static readonly string TBL_SALES_DETAIL = Conversions.ToString(ResourceStrings.banu());

        public static readonly string TBL_PCNICKNAME = Conversions.ToString(ResourceStrings.banv());

        public static readonly string TBL_SPEC_LOCK = Conversions.ToString(ResourceStrings.banw());

        public static readonly string TBL_DM = Conversions.ToString(ResourceStrings.banx());

        public static readonly string TBL_VISITOR = Conversions.ToString(ResourceStrings.bany());

        public static readonly string TBL_HOSP = Conversions.ToString(ResourceStrings.banz());

        public static readonly string TBL_CALLHISTORY = Conversions.ToString(ResourceStrings.baoa());

        public static readonly string TBL_FRIEND = Conversions.ToString(ResourceStrings.baob());

        public static readonly string TBL_CHANGE_KARTE = Conversions.ToString(ResourceStrings.baoc());

        internal static readonly string TableName18 = Conversions.ToString(ResourceStrings.baod());

        internal static readonly string TableName19 = Conversions.ToString(ResourceStrings.baoe());

        internal static readonly string TableName20 = Conversions.ToString(ResourceStrings.baof());

        internal static readonly string TableName21 = Conversions.ToString(ResourceStrings.baog());

        internal static readonly string TableName22 = Conversions.ToString(ResourceStrings.baoh());

        internal static readonly string TableName23 = Conversions.ToString(ResourceStrings.baoi());

        internal static readonly string TableName24 = Conversions.ToString(ResourceStrings.baoj());

        internal static readonly string TableName25 = Conversions.ToString(ResourceStrings.baok());

        internal static readonly string TableName26 = Conversions.ToString(ResourceStrings.baol());

        internal static readonly string TableName27 = Conversions.ToString(ResourceStrings.baom());

        internal static readonly string TableName28 = Conversions.ToString(ResourceStrings.baon());

        internal static readonly string TableName29 = Conversions.ToString(ResourceStrings.baoo());

        internal static readonly string TableName30 = Conversions.ToString(ResourceStrings.baop());

        internal static readonly string TableName31 = Conversions.ToString(ResourceStrings.baoq());

        internal static readonly string TableName32 = Conversions.ToString(ResourceStrings.baor());

        internal static readonly string TableName33 = Conversions.ToString(ResourceStrings.baos());

        internal static readonly string TableName34 = Conversions.ToString(ResourceStrings.baot());

        internal static readonly string TableName35 = Conversions.ToString(ResourceStrings.baou());

        internal static readonly string TableName36 = Conversions.ToString(ResourceStrings.baov());

        internal static readonly string TableName37 = Conversions.ToString(ResourceStrings.baow());

        internal static readonly string TableName38 = Conversions.ToString(ResourceStrings.baox());

        internal static readonly string TableName39 = Conversions.ToString(ResourceStrings.baoy());
        /// <summary>
        /// Built from DatabaseName1, which is initialized above it, so these two lines must keep
        /// their relative order.
        /// </summary>
        internal static readonly string DatabaseFileName1 = DatabaseName1 + Conversions.ToString(ResourceStrings.baoz());

        public static readonly string MST_PRT_SETTING = Conversions.ToString(ResourceStrings.bapa());

        public static readonly string MST_PRT_POS = Conversions.ToString(ResourceStrings.bapb());

        public static readonly string MST_CLINIC = Conversions.ToString(ResourceStrings.bapc());

        public static readonly string MST_VET = Conversions.ToString(ResourceStrings.bapd());

        public static readonly string MST_STAFF = Conversions.ToString(ResourceStrings.bape());

        public static readonly string MST_LOGO = Conversions.ToString(ResourceStrings.bapf());

        public static readonly string MST_DM_USERDEF = Conversions.ToString(ResourceStrings.bapg());

        public static readonly string MST_CUSTTYPE = Conversions.ToString(ResourceStrings.baph());

        public static readonly string MST_NEXT_REASON = Conversions.ToString(ResourceStrings.bapi());

        public static readonly string MST_VACCINE = Conversions.ToString(ResourceStrings.bapj());

        public static readonly string MST_FILARIA = Conversions.ToString(ResourceStrings.bapk());

        public static readonly string MST_NOMI = Conversions.ToString(ResourceStrings.bapl());

        public static readonly string MST_HEALTH_CENTER = Conversions.ToString(ResourceStrings.bapm());

        public static readonly string MST_PVNT_PRT_FILA_KENSA_CO = Conversions.ToString(ResourceStrings.bapn());

        public static readonly string MST_PVNT_PRT_NEKO_KENSA_CO = Conversions.ToString(ResourceStrings.bapo());

        public static readonly string MST_PVNT_PRT_FILA_MONTH = Conversions.ToString(ResourceStrings.bapp());

        public static readonly string MST_RYOKIN = Conversions.ToString(ResourceStrings.bapq());

        public static readonly string MST_RYOKIN_CATEGORY = Conversions.ToString(ResourceStrings.bapr());

        public static readonly string MST_SPECSET = Conversions.ToString(ResourceStrings.baps());

        public static readonly string MST_SPECSET_DETAIL = Conversions.ToString(ResourceStrings.bapt());

        internal static readonly string MasterName1 = Conversions.ToString(ResourceStrings.bapu());

        internal static readonly string MasterName2 = Conversions.ToString(ResourceStrings.bapv());

        internal static readonly string MasterName3 = Conversions.ToString(ResourceStrings.bapw());

        internal static readonly string MasterName4 = Conversions.ToString(ResourceStrings.bapx());

        public static readonly string MST_CREDITCARD = Conversions.ToString(ResourceStrings.bapy());

        public static readonly string MST_SPEC_ACCNT_SETTING = Conversions.ToString(ResourceStrings.bapz());

        public static readonly string MST_SPEC_ACCNT_PRT_SPEC_CO = Conversions.ToString(ResourceStrings.baqa());

        public static readonly string MST_SPEC_ACCNT_PRT_PROVISO = Conversions.ToString(ResourceStrings.baqb());

        internal static readonly string MasterName5 = Conversions.ToString(ResourceStrings.baqc());

        public static readonly string MST_GENERAL = Conversions.ToString(ResourceStrings.baqd());

        public static readonly string MST_PET_KIND = Conversions.ToString(ResourceStrings.zzv());

        public static readonly string MST_PET_BREED = Conversions.ToString(ResourceStrings.baqe());

        public static readonly string MST_PET_HAIR_COLOR = Conversions.ToString(ResourceStrings.baqf());

        public static readonly string MST_PET_CHARACTER = Conversions.ToString(ResourceStrings.baqg());

        public static readonly string MST_PET_BUILD = Conversions.ToString(ResourceStrings.baqh());

        public static readonly string MST_PET_DIETARY = Conversions.ToString(ResourceStrings.baqi());

        public static readonly string MST_PET_FEEDLOT = Conversions.ToString(ResourceStrings.baqj());

        public static readonly string MST_PET_LIKEFOOD = Conversions.ToString(ResourceStrings.baqk());

        public static readonly string MST_TABOO = Conversions.ToString(ResourceStrings.baql());

        public static readonly string MST_BLOOD_EXAM_INFO = Conversions.ToString(ResourceStrings.baqm());

        public static readonly string MST_BLOOD_EXAM_FORMAT = Conversions.ToString(ResourceStrings.baqn());

        public static readonly string MST_BLOOD_EXAM_NAME = Conversions.ToString(ResourceStrings.baqo());

        public static readonly string MST_BLOOD_EXAM_GENERAL = Conversions.ToString(ResourceStrings.baqp());

        public static readonly string MST_BLOOD_EXAM_USER = Conversions.ToString(ResourceStrings.baqq());

        public static readonly string MST_BLOOD_EXAM_EVAL = Conversions.ToString(ResourceStrings.baqr());

        public static readonly string MST_BLOOD_EXAM_FINDING = Conversions.ToString(ResourceStrings.baqs());

        public static readonly string MST_DM_COMMENT = Conversions.ToString(ResourceStrings.baqt());

        public static readonly string MST_DM_TEST = Conversions.ToString(ResourceStrings.baqu());

        public static readonly string MST_INS = Conversions.ToString(ResourceStrings.baqv());

        public static readonly string MST_INS_PLAN = Conversions.ToString(ResourceStrings.baqw());

        public static readonly string MST_MOVIE = Conversions.ToString(ResourceStrings.baqx());

        public static readonly string MST_RESERVE_LABEL = Conversions.ToString(ResourceStrings.baqy());

        public static readonly string MST_USER_FLAG = Conversions.ToString(ResourceStrings.baqz());

        public static readonly string MST_SYS_COORDINATE = Conversions.ToString(ResourceStrings.bara());

        /// <summary>
        /// NameList below refers to this field directly rather than calling ResourceStrings again.
        /// It therefore has to be initialized first, or the list would receive null.
        /// </summary>
        public static readonly string MST_DEAD_LOST = Conversions.ToString(ResourceStrings.barb());

        public static readonly string MST_INPUT = Conversions.ToString(ResourceStrings.barc());

        public static readonly string MST_ND = Conversions.ToString(ResourceStrings.bard());
        internal static readonly string MasterName6 = Conversions.ToString(ResourceStrings.bare());

        internal static readonly string MasterName7 = Conversions.ToString(ResourceStrings.barf());

        internal static readonly string MasterName8 = Conversions.ToString(ResourceStrings.barg());

        internal static readonly string MasterName9 = Conversions.ToString(ResourceStrings.adgo());

        internal static readonly string MasterName10 = Conversions.ToString(ResourceStrings.barh());

        internal static readonly string MasterName11 = Conversions.ToString(ResourceStrings.abbs());

        internal static readonly string MasterName12 = Conversions.ToString(ResourceStrings.bari());

        internal static readonly string MasterName13 = Conversions.ToString(ResourceStrings.barj());

        internal static readonly string MasterName14 = Conversions.ToString(ResourceStrings.bark());

        internal static readonly string MasterName15 = Conversions.ToString(ResourceStrings.barl());

        internal static readonly string MasterName16 = Conversions.ToString(ResourceStrings.barm());

        internal static readonly string MasterName17 = Conversions.ToString(ResourceStrings.barn());

        internal static readonly string MasterName18 = Conversions.ToString(ResourceStrings.baro());

        internal static readonly string MasterName19 = Conversions.ToString(ResourceStrings.barp());

        internal static readonly string MasterName20 = Conversions.ToString(ResourceStrings.barq());

        internal static readonly string MasterName21 = Conversions.ToString(ResourceStrings.barr());

        internal static readonly string MasterName22 = Conversions.ToString(ResourceStrings.bars());

        internal static readonly string MasterName23 = Conversions.ToString(ResourceStrings.bart());

        internal static readonly string MasterName24 = Conversions.ToString(ResourceStrings.baru());

        internal static readonly string MasterName25 = Conversions.ToString(ResourceStrings.barv());

        internal static readonly string MasterName26 = Conversions.ToString(ResourceStrings.barw());

        internal static readonly string MasterName27 = Conversions.ToString(ResourceStrings.barx());

        /// <summary>
        /// Filled once at type initialization, in the order written. Almost every entry calls its
        /// ResourceStrings accessor again instead of reusing the matching field. For example, the
        /// first entry uses the same accessor as MST_DM_USERDEF, so changing a field's accessor
        /// does not update the list. readonly guards only the reference: Add, Remove or Clear on
        /// the list is seen by every reader. List.Contains compares strings by ordinal,
        /// case-sensitive equality.
        /// </summary>
        internal static readonly List<string> NameList = new List<string>(new string[]
        {
                Conversions.ToString(ResourceStrings.bapg()),
                Conversions.ToString(ResourceStrings.baqu()),
                Conversions.ToString(ResourceStrings.baqt()),
                Conversions.ToString(ResourceStrings.barj()),
                Conversions.ToString(ResourceStrings.bark()),
                Conversions.ToString(ResourceStrings.bari()),
                Conversions.ToString(ResourceStrings.baro()),
                Conversions.ToString(ResourceStrings.barp()),
                Conversions.ToString(ResourceStrings.barn()),
                Conversions.ToString(ResourceStrings.barm()),
                Conversions.ToString(ResourceStrings.barl()),
                Conversions.ToString(ResourceStrings.adgo()),
                Conversions.ToString(ResourceStrings.bapy()),
                Conversions.ToString(ResourceStrings.bape()),
                Conversions.ToString(ResourceStrings.barw()),
                Conversions.ToString(ResourceStrings.bard()),
                Conversions.ToString(ResourceStrings.baqc()),
                Conversions.ToString(ResourceStrings.bapn()),
                Conversions.ToString(ResourceStrings.bapp()),
                Conversions.ToString(ResourceStrings.baqz()),
                Conversions.ToString(ResourceStrings.bary()),
                Conversions.ToString(ResourceStrings.barf()),
                Conversions.ToString(ResourceStrings.bare()),
                Conversions.ToString(ResourceStrings.bapf()),
                Conversions.ToString(ResourceStrings.barh()),
                Conversions.ToString(ResourceStrings.baqd()),
                Conversions.ToString(ResourceStrings.bapb()),
                Conversions.ToString(ResourceStrings.bapa()),
                Conversions.ToString(ResourceStrings.barz()),
                Conversions.ToString(ResourceStrings.basa()),
                Conversions.ToString(ResourceStrings.basb()),
                Conversions.ToString(ResourceStrings.basc()),
                Conversions.ToString(ResourceStrings.baql()),
                Conversions.ToString(ResourceStrings.baqs()),
                Conversions.ToString(ResourceStrings.baqr()),
                Conversions.ToString(ResourceStrings.barv()),
                Conversions.ToString(ResourceStrings.baqq()),
                Conversions.ToString(ResourceStrings.baqp()),
                Conversions.ToString(ResourceStrings.baqm()),
                Conversions.ToString(ResourceStrings.barq()),
                Conversions.ToString(ResourceStrings.baqn()),
                Conversions.ToString(ResourceStrings.baqo()),
                Conversions.ToString(ResourceStrings.baph()),
                Conversions.ToString(ResourceStrings.baqk()),
                Conversions.ToString(ResourceStrings.barr()),
                Conversions.ToString(ResourceStrings.bars()),
                Conversions.ToString(ResourceStrings.baru()),
                Conversions.ToString(ResourceStrings.bart()),
                MST_DEAD_LOST,
                Conversions.ToString(ResourceStrings.baqj()),
                Conversions.ToString(ResourceStrings.bapi()),
                Conversions.ToString(ResourceStrings.zzv()),
                Conversions.ToString(ResourceStrings.bapd()),
                Conversions.ToString(ResourceStrings.basd()),
                Conversions.ToString(ResourceStrings.bapx()),
                Conversions.ToString(ResourceStrings.bapv()),
                Conversions.ToString(ResourceStrings.basf()),
                Conversions.ToString(ResourceStrings.bapw()),
                Conversions.ToString(ResourceStrings.bapu()),
                Conversions.ToString(ResourceStrings.baqa()),
                Conversions.ToString(ResourceStrings.baqg()),
                Conversions.ToString(ResourceStrings.bara()),
                Conversions.ToString(ResourceStrings.baqh()),
                Conversions.ToString(ResourceStrings.baqx()),
                Conversions.ToString(ResourceStrings.baqi()),
                Conversions.ToString(ResourceStrings.barc()),
                Conversions.ToString(ResourceStrings.bapo()),
                Conversions.ToString(ResourceStrings.basg()),
                Conversions.ToString(ResourceStrings.bapc()),
                Conversions.ToString(ResourceStrings.baqe()),
                Conversions.ToString(ResourceStrings.bapm()),
                Conversions.ToString(ResourceStrings.bash()),
                Conversions.ToString(ResourceStrings.baqw()),
                Conversions.ToString(ResourceStrings.baqv()),
                Conversions.ToString(ResourceStrings.bapz()),
                Conversions.ToString(ResourceStrings.baps()),
                Conversions.ToString(ResourceStrings.bapt()),
                Conversions.ToString(ResourceStrings.basi()),
                Conversions.ToString(ResourceStrings.baqf()),
                Conversions.ToString(ResourceStrings.bapl()),
                Conversions.ToString(ResourceStrings.bapk()),
                Conversions.ToString(ResourceStrings.bapj()),
                Conversions.ToString(ResourceStrings.baqy()),
                Conversions.ToString(ResourceStrings.basj()),
                Conversions.ToString(ResourceStrings.bapq()),
                Conversions.ToString(ResourceStrings.bapr()),
                Conversions.ToString(ResourceStrings.baqb()),
                Conversions.ToString(ResourceStrings.barg()),
                Conversions.ToString(ResourceStrings.abbs()),
                Conversions.ToString(ResourceStrings.bask()),
                Conversions.ToString(ResourceStrings.basl())
        });

        internal static readonly string SettingName1 = Conversions.ToString(ResourceStrings.basm());

        internal static readonly string SettingName2 = Conversions.ToString(ResourceStrings.basn());

        internal static readonly string SettingName3 = Conversions.ToString(ResourceStrings.baso());

        internal static readonly string SettingName4 = Conversions.ToString(ResourceStrings.basp());

        internal static readonly string SettingName5 = Conversions.ToString(ResourceStrings.basq());

        internal static readonly string SettingName6 = Conversions.ToString(ResourceStrings.basr());

        internal static readonly string SettingName7 = Conversions.ToString(ResourceStrings.bass());

        internal static readonly string SettingName8 = Conversions.ToString(ResourceStrings.bast());

        internal static readonly string SettingName9 = Conversions.ToString(ResourceStrings.basu());

        internal static readonly string SettingName10 = Conversions.ToString(ResourceStrings.basv());

        internal static readonly string SettingName11 = Conversions.ToString(ResourceStrings.basw());

        internal static readonly string SettingName12 = Conversions.ToString(ResourceStrings.basx());

        public static readonly string ZIP_REGIST_ADDRESS = Conversions.ToString(ResourceStrings.basy());

        public static readonly string ZIP_VERSION = Conversions.ToString(ResourceStrings.basz());

        public static readonly string ZIP_ALL = Conversions.ToString(ResourceStrings.bata());

        /// <summary>
        /// REG_KEYNAME_ROOT below is composed from this value, so the two must stay in this order.
        /// </summary>
        public static readonly string REG_PATH = Conversions.ToString(ResourceStrings.batb());

        public static readonly string REG_NAME_PATH_PROG = Conversions.ToString(ResourceStrings.batc());

        public static readonly string REG_KEYNAME_ROOT = REG_PATH + Conversions.ToString(ResourceStrings.abej());

        public static readonly string REG_NAME_PRINTERNAME = Conversions.ToString(ResourceStrings.acfd());

        public static readonly string REG_NAME_PAPERNAME = Conversions.ToString(ResourceStrings.acfh());

        public static readonly string REG_NAME_LANDSCAPE = Conversions.ToString(ResourceStrings.acfg());

        public static readonly string REG_NAME_SOURCENAME = Conversions.ToString(ResourceStrings.acfj());

        public static readonly string REG_NAME_MARGINS = Conversions.ToString(ResourceStrings.batd());

        public static readonly string REG_NAME_COLOR = Conversions.ToString(ResourceStrings.acff());
        internal static readonly string RegistryName1 = Conversions.ToString(ResourceStrings.acfi());

        public static readonly string REG_NAME_SEARCHITEMS = Conversions.ToString(ResourceStrings.bate());

        public static readonly string REG_NAME_SEARCHITEMS_APPT = Conversions.ToString(ResourceStrings.batf());

        public static readonly string REG_NAME_DISPDISCHARGE = Conversions.ToString(ResourceStrings.batg());

        public static readonly string REG_NAME_RELOADTIME = Conversions.ToString(ResourceStrings.bath());

        public static readonly string REG_NAME_RELOAD = Conversions.ToString(ResourceStrings.bati());

        public static readonly string REG_NAME_NETWORK_SETTING = Conversions.ToString(ResourceStrings.batj());

        /// <summary>
        /// This is the value name PathResolver passes to FileUtility.GetRegValue when locating the
        /// data directories on a non-server instance.
        /// </summary>
        public static readonly string REG_NAME_NETWORK_PATH = Conversions.ToString(ResourceStrings.aabo());

        public static readonly string REG_NAME_LAST_REGIST_CUST_NO = Conversions.ToString(ResourceStrings.acsm());

        public static readonly string REG_NAME_LAST_DISP_KARTE_NO = Conversions.ToString(ResourceStrings.batk());

        public static readonly string REG_NAME_KARTE_CUST = Conversions.ToString(ResourceStrings.batl());

        public static readonly string REG_NAME_POSTCARD_CUST = Conversions.ToString(ResourceStrings.batm());
        internal static readonly string RegistryName2 = Conversions.ToString(ResourceStrings.batn());

        public static readonly string REG_NAME_ND_LOADMEM = Conversions.ToString(ResourceStrings.aagf());

        public static readonly string REG_NAME_PORT_CASHDRAWER = Conversions.ToString(ResourceStrings.bato());

        public static readonly string REG_NAME_PORT_CUSTDISP = Conversions.ToString(ResourceStrings.batp());

        public static readonly string REG_NAME_PORT_REWRITE = Conversions.ToString(ResourceStrings.batq());
        internal static readonly string RegistryName3 = Conversions.ToString(ResourceStrings.aagl());

        internal static readonly string RegistryName4 = Conversions.ToString(ResourceStrings.aagn());

        public static readonly string REG_NAME_ZIP_LASTDISP = Conversions.ToString(ResourceStrings.batr());

        public static readonly string REG_NAME_NEWS_TERM = Conversions.ToString(ResourceStrings.bats());
        internal static readonly string RegistryName5 = Conversions.ToString(ResourceStrings.batt());

        public static readonly string REG_NAME_NOMI_NEXT_IDX = Conversions.ToString(ResourceStrings.batu());

        internal static readonly string RegistryName6 = Conversions.ToString(ResourceStrings.batv());

        internal static readonly string RegistryName7 = Conversions.ToString(ResourceStrings.batw());

        internal static readonly string RegistryName8 = Conversions.ToString(ResourceStrings.batx());

        internal static readonly string RegistryName9 = Conversions.ToString(ResourceStrings.baty());

        internal static readonly string RegistryName10 = Conversions.ToString(ResourceStrings.batz());

        internal static readonly string RegistryName11 = Conversions.ToString(ResourceStrings.baua());

        internal static readonly string RegistryName12 = Conversions.ToString(ResourceStrings.baub());

        internal static readonly string RegistryName13 = Conversions.ToString(ResourceStrings.bauc());

        internal static readonly string RegistryName14 = Conversions.ToString(ResourceStrings.baud());

        internal static readonly string RegistryName15 = Conversions.ToString(ResourceStrings.baue());

        internal static readonly string RegistryName16 = Conversions.ToString(ResourceStrings.bauf());

        internal static readonly string RegistryName17 = Conversions.ToString(ResourceStrings.baug());

        internal static readonly string RegistryName18 = Conversions.ToString(ResourceStrings.bauh());

        internal static readonly string RegistryName19 = Conversions.ToString(ResourceStrings.baui());

        internal static readonly string RegistryName20 = Conversions.ToString(ResourceStrings.bauj());

        internal static readonly string NameEntry1 = Conversions.ToString(ResourceStrings.bauk());

        internal static readonly string NameEntry2 = Conversions.ToString(ResourceStrings.baul());

        internal static readonly string NameEntry3 = Conversions.ToString(ResourceStrings.baum());

        internal static readonly string NameEntry4 = Conversions.ToString(ResourceStrings.baun());

        internal static readonly string NameEntry5 = Conversions.ToString(ResourceStrings.bauo());

        internal static readonly string NameEntry6 = Conversions.ToString(ResourceStrings.baup());

        internal static readonly string NameEntry7 = Conversions.ToString(ResourceStrings.bauq());

        internal static readonly string NameEntry8 = Conversions.ToString(ResourceStrings.baur());

        internal static readonly string NameEntry9 = Conversions.ToString(ResourceStrings.baus());

        internal static readonly string NameEntry10 = Conversions.ToString(ResourceStrings.baut());

        internal static readonly string NameEntry11 = Conversions.ToString(ResourceStrings.bauu());

        internal static readonly string NameEntry12 = Conversions.ToString(ResourceStrings.bauv());

        internal static readonly string NameEntry13 = Conversions.ToString(ResourceStrings.bauw());

        internal static readonly string NameEntry14 = Conversions.ToString(ResourceStrings.baux());

        internal static readonly string NameEntry15 = Conversions.ToString(ResourceStrings.bauy());

        internal static readonly string NameEntry16 = Conversions.ToString(ResourceStrings.bauz());

        internal static readonly string NameEntry17 = Conversions.ToString(ResourceStrings.bava());

        internal static readonly string NameEntry18 = Conversions.ToString(ResourceStrings.bavb());

        internal static readonly string NameEntry19 = Conversions.ToString(ResourceStrings.bavc());

        internal static readonly string NameEntry20 = Conversions.ToString(ResourceStrings.bavd());

        internal static readonly string NameEntry21 = Conversions.ToString(ResourceStrings.bave());

        internal static readonly string NameEntry22 = Conversions.ToString(ResourceStrings.bavf());

        internal static readonly string NameEntry23 = Conversions.ToString(ResourceStrings.bavg());

        internal static readonly string NameEntry24 = Conversions.ToString(ResourceStrings.bavh());

        internal static readonly string NameEntry25 = Conversions.ToString(ResourceStrings.bavi());

        public static readonly string PCK6_BLD_EXAM_FRMT = Conversions.ToString(ResourceStrings.bavj());

        internal static readonly string NameEntry26 = Conversions.ToString(ResourceStrings.bavk());

        public static readonly string VAC_TYPE1_NAME = Conversions.ToString(ResourceStrings.akek());

        public static readonly string VAC_TYPE2_NAME = Conversions.ToString(ResourceStrings.akem());
        internal static readonly string NameEntry27 = Conversions.ToString(ResourceStrings.amod());

        /// <summary>
        /// readonly rather than const, so callers read it at run time and it cannot appear in a
        /// switch case or an attribute argument.
        /// </summary>
        internal static readonly int DefaultCount = 9;

        public static readonly string FILA_EXAM_MF = Conversions.ToString(ResourceStrings.ammx());

        public static readonly string FILA_EXAM_ANTIGEN = Conversions.ToString(ResourceStrings.aoei());

        public static readonly string FILA_EXAM_OUTORDER = Conversions.ToString(ResourceStrings.aoej());

        /// <summary>
        /// Kept as object, not converted to string like the NEKO_EXAM_* fields. In C#, == between
        /// an object and a string compares references, so compare with Equals or convert with
        /// Conversions.ToString first.
        /// </summary>
        public static readonly object CAT_EXAM_FIV = ResourceStrings.awjl();

        public static readonly object CAT_EXAM_FeLV = ResourceStrings.awji();

        public static readonly object CAT_EXAM_FIP = ResourceStrings.awjh();

        public static readonly string NEKO_EXAM_FIV = Conversions.ToString(ResourceStrings.bavl());

        public static readonly string NEKO_EXAM_FeLV = Conversions.ToString(ResourceStrings.bavm());

        public static readonly string NEKO_EXAM_FIP = Conversions.ToString(ResourceStrings.ammp());

        /// <summary>
        /// RYOKIN_NO_* and RYOKIN_NAME_* fields come in pairs, except RYOKIN_NO_UNPAID, which has
        /// no name field here.
        /// </summary>
        public static readonly string RYOKIN_NO_WITHDRAWAL = Conversions.ToString(ResourceStrings.bavn());

        public static readonly string RYOKIN_NAME_WITHDRAWAL = Conversions.ToString(ResourceStrings.aeat());

        public static readonly string RYOKIN_NO_DEPOSIT = Conversions.ToString(ResourceStrings.asva());

        public static readonly string RYOKIN_NAME_DEPOSIT = Conversions.ToString(ResourceStrings.aear());

        public static readonly string RYOKIN_NO_DEPOSIT_REPAY = Conversions.ToString(ResourceStrings.bavo());

        public static readonly string RYOKIN_NAME_DEPOSIT_REPAY = Conversions.ToString(ResourceStrings.aeas());

        public static readonly string RYOKIN_NO_UNPAID = Conversions.ToString(ResourceStrings.bavp());

        public static readonly string RYOKIN_NO_LOSS_UNPAID = Conversions.ToString(ResourceStrings.bavq());

        public static readonly string RYOKIN_NAME_LOSS_UNPAID = Conversions.ToString(ResourceStrings.aeav());

        internal static readonly string NameEntry28 = Conversions.ToString(ResourceStrings.bavr());

        public static readonly string A4PORT = Conversions.ToString(ResourceStrings.bavs());

        public static readonly string A4LAND = Conversions.ToString(ResourceStrings.bavt());

        public static readonly string B5PORT = Conversions.ToString(ResourceStrings.bavu());

        public static readonly string B6LAND = Conversions.ToString(ResourceStrings.bavv());

        public static readonly string POSTCARD = Conversions.ToString(ResourceStrings.aixa());

        public static readonly string HOSPCARD_PORT = Conversions.ToString(ResourceStrings.bavw());

        public static readonly string HOSPCARD_LAND = Conversions.ToString(ResourceStrings.bavx());
        internal static readonly string NameEntry29 = Conversions.ToString(ResourceStrings.bavy());

        internal static readonly string NameEntry30 = Conversions.ToString(ResourceStrings.bavz());

        internal static readonly string NameEntry31 = Conversions.ToString(ResourceStrings.bawa());

        internal static readonly string NameEntry32 = Conversions.ToString(ResourceStrings.bawb());

        internal static readonly string NameEntry33 = Conversions.ToString(ResourceStrings.bawc());

        internal static readonly string NameEntry34 = Conversions.ToString(ResourceStrings.bawd());

        internal static readonly string NameEntry35 = Conversions.ToString(ResourceStrings.bawe());

        internal static readonly string NameEntry36 = Conversions.ToString(ResourceStrings.bawf());

        internal static readonly string NameEntry37 = Conversions.ToString(ResourceStrings.bawg());

        internal static readonly string NameEntry38 = Conversions.ToString(ResourceStrings.bawh());

        internal static readonly string NameEntry39 = Conversions.ToString(ResourceStrings.bawi());

        internal static readonly string NameEntry40 = Conversions.ToString(ResourceStrings.bawj());

        internal static readonly string NameEntry41 = Conversions.ToString(ResourceStrings.bawk());

        internal static readonly string NameEntry42 = Conversions.ToString(ResourceStrings.bawl());

        public static readonly string DOCNAME_SPEC = Conversions.ToString(ResourceStrings.bawm());

        public static readonly string DOCNAME_BILL = Conversions.ToString(ResourceStrings.bawn());

        public static readonly string DOCNAME_RECEIPT = Conversions.ToString(ResourceStrings.bawo());

        public static readonly string DOCNAME_RECEIPT_WITHDRAWAL = Conversions.ToString(ResourceStrings.arlo());

        public static readonly string CLINIC_NAME_TRIAL = Conversions.ToString(ResourceStrings.bawp());

        public static readonly string CLINIC_ADRS_TRIAL = Conversions.ToString(ResourceStrings.bawq());

        public static readonly string CLINIC_TEL_TRIAL = Conversions.ToString(ResourceStrings.bawr());

        public static readonly string KIND_EMPTY = Conversions.ToString(ResourceStrings.baws());

        public static readonly string TA_NTT = Conversions.ToString(ResourceStrings.bawt());

        public static readonly string TA_ATERM = Conversions.ToString(ResourceStrings.bawu());

        public static readonly string TA_ALEXON = Conversions.ToString(ResourceStrings.bawv());

        public static readonly string ALOHA = Conversions.ToString(ResourceStrings.bakk());
        internal static readonly string NameEntry43 = Conversions.ToString(ResourceStrings.aust());

        internal static readonly string NameEntry44 = Conversions.ToString(ResourceStrings.ausu());

        internal static readonly string NameEntry45 = Conversions.ToString(ResourceStrings.baww());

        internal static readonly string NameEntry46 = Conversions.ToString(ResourceStrings.bawx());

        internal static readonly string NameEntry47 = Conversions.ToString(ResourceStrings.bawy());

        internal static readonly string NameEntry48 = Conversions.ToString(ResourceStrings.bawz());

        internal static readonly string NameEntry49 = Conversions.ToString(ResourceStrings.baxa());

        internal static readonly string NameEntry50 = Conversions.ToString(ResourceStrings.baxb());

        internal static readonly string NameEntry51 = Conversions.ToString(ResourceStrings.baxc());

        internal static readonly string NameEntry52 = Conversions.ToString(ResourceStrings.baxd());

        internal static readonly string NameEntry53 = Conversions.ToString(ResourceStrings.baxe());

        /// <summary>
        /// MAX_CUSTNAME is 30 and MAX_PETNAME is 28. Both are static readonly rather than const, so
        /// other assemblies read the current values at run time instead of copying them in at
        /// compile time.
        /// </summary>
        public static readonly int MAX_CUSTNAME = 30;

        public static readonly int MAX_PETNAME = 28;

        /// <summary>
        /// Each lettered family B, P and G runs from light to dark. For example, the red channel of
        /// the B family steps 223, 179, 132, 85 from colorB1 to colorB4. Color is a struct, so
        /// every reader gets its own copy.
        /// </summary>
        public static readonly Color colorB1 = Color.FromArgb(223, 240, 248);

        public static readonly Color colorB2 = Color.FromArgb(179, 213, 230);

        public static readonly Color colorB3 = Color.FromArgb(132, 180, 203);

        public static readonly Color colorB4 = Color.FromArgb(85, 139, 165);

        public static readonly Color colorP1 = Color.FromArgb(226, 229, 249);

        public static readonly Color colorP2 = Color.FromArgb(187, 192, 234);

        public static readonly Color colorP3 = Color.FromArgb(144, 151, 211);

        public static readonly Color colorP4 = Color.FromArgb(100, 109, 178);

        public static readonly Color colorG1 = Color.FromArgb(223, 249, 234);

        public static readonly Color colorG2 = Color.FromArgb(181, 235, 205);

        public static readonly Color colorG3 = Color.FromArgb(136, 214, 170);

        public static readonly Color colorG4 = Color.FromArgb(91, 184, 132);

        /// <summary>
        /// Single accent colours with no light-to-dark series, unlike the families above.
        /// </summary>
        public static readonly Color colorW = Color.FromArgb(18, 198, 222);

        public static readonly Color colorS = Color.FromArgb(255, 192, 0);

        public static readonly Color colorU = Color.FromArgb(146, 208, 80);

        public static readonly Color colorE = Color.FromArgb(216, 228, 188);

        public static readonly Color colorO = Color.FromArgb(128, 128, 128);

        public static readonly Color colorH = Color.FromArgb(255, 255, 0);

        /// <summary>
        /// Defined once here so every grid can share the same selected-row colour.
        /// </summary>
        public static readonly Color colorGridSelect = Color.FromArgb(255, 230, 255);

        /// <summary>
        /// Each button palette holds four colours, read by index 0 to 3. readonly protects only the
        /// array reference: writing an element, such as colorsHomeBtnNormal[0] = Color.Red, changes
        /// it for every user.
        /// </summary>
        public static readonly Color[] colorsHomeBtnNormal = new Color[]
        {
                Color.FromArgb(247, 228, 155),
                Color.FromArgb(232, 182, 62),
                Color.FromArgb(226, 165, 37),
                Color.FromArgb(228, 171, 46)
        };

        /// <summary>
        /// The first entry repeats colorB1's components (223, 240, 248) as a separate value.
        /// Changing colorB1 would not affect it, and it cannot change colorB1.
        /// </summary>
        public static readonly Color[] colorsHomeBtnOnMouse = new Color[]
        {
                Color.FromArgb(223, 240, 248),
                Color.FromArgb(246, 191, 67),
                Color.FromArgb(245, 186, 57),
                Color.FromArgb(246, 191, 67)
        };

        public static readonly Color[] colorsGreenBtnNormal = new Color[]
        {
                Color.FromArgb(204, 255, 204),
                Color.FromArgb(123, 235, 123),
                Color.FromArgb(78, 212, 78),
                Color.FromArgb(148, 224, 148)
        };

        public static readonly Color[] colorsGreenBtnOnMouse = new Color[]
        {
                Color.FromArgb(204, 255, 204),
                Color.FromArgb(163, 247, 163),
                Color.FromArgb(127, 232, 127),
                Color.FromArgb(148, 224, 148)
        };

        public static readonly Color[] colorsOrangeBtnOnMouse = new Color[]
        {
                Color.FromArgb(255, 230, 195),
                Color.FromArgb(255, 181, 155),
                Color.FromArgb(251, 160, 69),
                Color.FromArgb(255, 204, 144)
        };

        public static readonly Color[] colorsBlueBtnNormal = new Color[]
        {
                Color.FromArgb(213, 233, 242),
                Color.FromArgb(147, 192, 216),
                Color.FromArgb(126, 178, 207),
                Color.FromArgb(137, 185, 212)
        };

        public static readonly Color[] colorsBlueBtnOnMouse = new Color[]
        {
                Color.FromArgb(223, 240, 248),
                Color.FromArgb(198, 223, 236),
                Color.FromArgb(171, 209, 219),
                Color.FromArgb(171, 209, 219)
        };

        /// <summary>
        /// Same four values as colorsBlueBtnNormal, but a separate array instance. Overwriting an
        /// element of one leaves the other unchanged.
        /// </summary>
        public static readonly Color[] colorsChgBtnNormal = new Color[]
        {
                Color.FromArgb(213, 233, 242),
                Color.FromArgb(147, 192, 216),
                Color.FromArgb(126, 178, 207),
                Color.FromArgb(137, 185, 212)
        };

        /// <summary>
        /// Matches colorsBlueBtnOnMouse value for value, again as its own array.
        /// </summary>
        public static readonly Color[] colorsChgBtnOnMouse = new Color[]
        {
                Color.FromArgb(223, 240, 248),
                Color.FromArgb(198, 223, 236),
                Color.FromArgb(171, 209, 219),
                Color.FromArgb(171, 209, 219)
        };

        /// <summary>
        /// Selected-state palettes for the same buttons. They use a separate green set so a
        /// selected button can be told apart from colorsChgBtnNormal.
        /// </summary>
        public static readonly Color[] colorsChgBtnNormalSelect = new Color[]
        {
                Color.FromArgb(178, 225, 200),
                Color.FromArgb(88, 173, 123),
                Color.FromArgb(60, 154, 97),
                Color.FromArgb(85, 171, 121)
        };

        public static readonly Color[] colorsChgBtnOnMouseSelect = new Color[]
        {
                Color.FromArgb(196, 231, 212),
                Color.FromArgb(115, 188, 147),
                Color.FromArgb(88, 171, 123),
                Color.FromArgb(113, 186, 145)
        };

        public static readonly Color colorChgBtnSelVL = Color.FromArgb(255, 228, 101);

        public static readonly Color colorChgBtnSelVR = Color.FromArgb(255, 255, 255);

        public static readonly Color colorWarn = Color.FromArgb(255, 192, 68);
        /// <summary>
        /// Private backing field for the frm_notice property. AccessedThroughProperty records that
        /// the property is the accessor other code should use.
        /// </summary>
        [AccessedThroughProperty("frm_notice")]
        private static FormNotice _frm_notice;

        /// <summary>
        /// The ShortValue fields are readonly shorts fixed at type initialization.
        /// </summary>
        internal static readonly short ShortValue1 = 2;

        internal static readonly short ShortValue2 = 3;

        internal static readonly short ShortValue3 = 16;

        internal static readonly short ShortValue4 = 6;

        internal static readonly short ShortValue5 = 12;

        /// <summary>
        /// IntValue1 to IntValue4 are not readonly. Any code in the assembly can reassign them, and
        /// the change is seen process-wide.
        /// </summary>
        internal static int IntValue1 = 2;

        internal static int IntValue2 = 4;

        /// <summary>
        /// Copies IntValue2 once, when the initializer runs, so both start at 4. A later assignment
        /// such as IntValue2 = 6 leaves IntValue3 at 4 unless it is also assigned.
        /// </summary>
        internal static int IntValue3 = IntValue2;

        internal static int IntValue4 = 8;

        /// <summary>
        /// IntValue5 to IntValue7 are readonly, unlike the four above, and stay at 15, 5 and 5.
        /// </summary>
        internal static readonly int IntValue5 = 15;

        internal static readonly int IntValue6 = 5;

        internal static readonly int IntValue7 = 5;

        /// <summary>
        /// Application.StartupPath has no trailing separator, so the suffix is joined directly.
        /// These three paths are captured once and follow the executable's folder, not the working
        /// directory.
        /// </summary>
        internal static readonly string StartupSettingsPath = Application.StartupPath + Conversions.ToString(ResourceStrings.baxf());

        internal static readonly string StartupDataPath = Application.StartupPath + Conversions.ToString(ResourceStrings.baxg());

        internal static readonly string StartupLogPath = Application.StartupPath + Conversions.ToString(ResourceStrings.baxh());

        /// <summary>
        /// Changes the current user's default printer for every application, not just this process.
        /// A false return means failure, and SetLastError lets Marshal.GetLastWin32Error report the
        /// reason.
        /// </summary>
        [DllImport("winspool.drv", EntryPoint = "SetDefaultPrinterW", ExactSpelling = true, CharSet = CharSet.Unicode, SetLastError = true, CallingConvention = CallingConvention.StdCall)]
        public static extern bool SetDefaultPrinter(string pszPrinter);

        /// <summary>
        /// Passing IntPtr.Zero as pDefault requests default access. On success the handle written
        /// to pPrinter must later be released with ClosePrinter.
        /// </summary>
        [DllImport("winspool.drv", EntryPoint = "OpenPrinterW", ExactSpelling = true, CharSet = CharSet.Unicode, SetLastError = true, CallingConvention = CallingConvention.StdCall)]
        public static extern bool OpenPrinter(string pPrinterName, ref IntPtr pPrinter, IntPtr pDefault);

        /// <summary>
        /// Releases a handle obtained from OpenPrinter. Each successful open needs exactly one
        /// close.
        /// </summary>
        [DllImport("winspool.drv", EntryPoint = "ClosePrinter", ExactSpelling = true, CharSet = CharSet.Unicode, SetLastError = true, CallingConvention = CallingConvention.StdCall)]
        public static extern bool ClosePrinter(IntPtr hPrinter);

        /// <summary>
        /// The usual pattern is two calls. First pass cbBuf 0, which fails and writes the needed
        /// size to pcbNeeded. Then allocate that many bytes and call again, and read a
        /// PRINTER_INFO_2 from the buffer when dwLevel is 2.
        /// </summary>
        [DllImport("winspool.drv", EntryPoint = "GetPrinterW", CharSet = CharSet.Unicode, SetLastError = true)]
        public static extern bool GetPrinter(IntPtr hPrinter, int dwLevel, IntPtr pPrinter, int cbBuf, ref int pcbNeeded);

        /// <summary>
        /// Writes back a structure of the given level. With dwLevel 2 the buffer must hold a
        /// PRINTER_INFO_2 laid out as above. Command 0 applies the data without a control action.
        /// </summary>
        [DllImport("winspool.drv", EntryPoint = "SetPrinterW", CharSet = CharSet.Unicode, SetLastError = true)]
        public static extern bool SetPrinter(IntPtr hPrinter, int dwLevel, IntPtr pPrinter, int Command);

        /// <summary>
        /// ANSI entry point, so device and port names are narrowed to the system code page.
        /// VBByRefStr lets native code write back into the strings. Passing null for pOutput makes
        /// the function return the number of items, which sizes the array for a second call. A
        /// return of -1 means failure.
        /// </summary>
        [DllImport("winspool.drv", EntryPoint = "DeviceCapabilitiesA", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
        public static extern int DeviceCapabilities1([MarshalAs(UnmanagedType.VBByRefStr)] ref string pDevice, [MarshalAs(UnmanagedType.VBByRefStr)] ref string pPortt, short fwCapability, short[] pOutput, IntPtr pDevMode);

        /// <summary>
        /// Same entry point as DeviceCapabilities1, but for capabilities that return names. The
        /// output string must be pre-sized to the item count times the fixed width of each entry,
        /// because the native side writes into it in place.
        /// </summary>
        [DllImport("winspool.drv", EntryPoint = "DeviceCapabilitiesA", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
        public static extern int DeviceCapabilities2([MarshalAs(UnmanagedType.VBByRefStr)] ref string pDevice, [MarshalAs(UnmanagedType.VBByRefStr)] ref string pPortt, short fwCapability, [MarshalAs(UnmanagedType.VBByRefStr)] ref string pOutput, IntPtr pDevMode);

        /// <summary>
        /// With fMode 0 the call returns the number of bytes a full DEVMODE needs, including driver
        /// extra data. Output and input flags in fMode then copy settings out of or into the
        /// buffers passed.
        /// </summary>
        [DllImport("winspool.drv", EntryPoint = "DocumentPropertiesW", ExactSpelling = true, CharSet = CharSet.Unicode, SetLastError = true, CallingConvention = CallingConvention.StdCall)]
        public static extern int DocumentProperties(IntPtr hWnd, IntPtr hPrinter, [MarshalAs(UnmanagedType.LPTStr)] string pDeviceName, IntPtr pDevModeOutput, IntPtr pDevModeInput, int fMode);

        /// <summary>
        /// Calls PathResolver on every read and caches nothing. Loops that need the path repeatedly
        /// should keep it in a local.
        /// </summary>
        public static string PATH_DATA_IMAGE_DIR
        {
            get
            {
                return PathResolver.ResolveImageDir();
            }
        }

        /// <summary>
        /// Recomputed on each read through ResolveTreatmentDir, with the same server versus
        /// registry choice.
        /// </summary>
        public static string PATH_DATA_TREATMENT_DIR
        {
            get
            {
                return PathResolver.ResolveTreatmentDir();
            }
        }

        /// <summary>
        /// Recomputed on each read through ResolveDocumentDir.
        /// </summary>
        public static string PATH_DATA_DOCUMENT_DIR
        {
            get
            {
                return PathResolver.ResolveDocumentDir();
            }
        }

        /// <summary>
        /// ConfigText1 to ConfigText3 return a fresh conversion of a resource value on every read,
        /// with no caching.
        /// </summary>
        internal static string ConfigText1
        {
            get
            {
                string result = Conversions.ToString(ResourceStrings.bakt());
                return result;
            }
        }

        internal static string ConfigText2
        {
            get
            {
                string result = Conversions.ToString(ResourceStrings.baks());
                return result;
            }
        }

        internal static string ConfigText3
        {
            get
            {
                string result = Conversions.ToString(ResourceStrings.bakr());
                return result;
            }
        }

        /// <summary>
        /// The getter has a side effect. If the stored value is missing or empty it writes a
        /// default back, so later reads find that default already stored.
        /// </summary>
        internal static string RegistryKeyValue
        {
            get
            {
                string text = FileUtility.GetRegValue(Conversions.ToString(ResourceStrings.zac()), Conversions.ToString(ResourceStrings.bakp()), "");
                // Operators.CompareString treats null as "", so a null and an empty result from
                // GetRegValue both take the default path.
                if (Operators.CompareString(text, "", false) == 0)
                {
                    text = Conversions.ToString(ResourceStrings.bakq());
                    FileUtility.SetRegValue(Conversions.ToString(ResourceStrings.zac()), Conversions.ToString(ResourceStrings.bakp()), text);
                }
                string result = text;
                return result;
            }
        }

        /// <summary>
        /// Each read rebuilds the text. The shared stamp goes in as a new StringBuilder, so
        /// whatever the call does to that argument cannot alter keySourceStamp. The result is
        /// whatever the output builder holds afterwards. The four EncodedKeyPart properties differ
        /// only in the last argument, 1 through 4.
        /// </summary>
        internal static string EncodedKeyPart1
        {
            get
            {
                StringBuilder stringBuilder = new StringBuilder();
                a(stringBuilder, new StringBuilder(keySourceStamp), keySourceSize, 1);
                string result = stringBuilder.ToString();
                return result;
            }
        }

        internal static string EncodedKeyPart2
        {
            get
            {
                StringBuilder stringBuilder = new StringBuilder();
                a(stringBuilder, new StringBuilder(keySourceStamp), keySourceSize, 2);
                string result = stringBuilder.ToString();
                return result;
            }
        }

        /// <summary>
        /// This variant is the key passed to Connection.get_GetConnectionString in DatabaseServer
        /// and to Crypto.DecryptString in ReadCredentials. Both depend on the same stamp and size,
        /// so those calls must see the same source file.
        /// </summary>
        internal static string EncodedKeyPart3
        {
            get
            {
                StringBuilder stringBuilder = new StringBuilder();
                a(stringBuilder, new StringBuilder(keySourceStamp), keySourceSize, 3);
                string result = stringBuilder.ToString();
                return result;
            }
        }

        internal static string EncodedKeyPart4
        {
            get
            {
                StringBuilder stringBuilder = new StringBuilder();
                a(stringBuilder, new StringBuilder(keySourceStamp), keySourceSize, 4);
                string result = stringBuilder.ToString();
                return result;
            }
        }
        /// <summary>
        /// Joins the write-time fields as unpadded decimal numbers. Month 1 with day 12 and month
        /// 11 with day 2 both yield "112", so different times can produce the same stamp. The
        /// seconds part is offset by an integer from a resource value. A negative difference gives
        /// a minus sign in the text.
        /// </summary>
        private static string GetFileStamp(string path)
        {
            DateTime lastWriteTime = File.GetLastWriteTime(path);
            StringBuilder stringBuilder = new StringBuilder();
            stringBuilder.Append(Conversions.ToString(lastWriteTime.Year));
            stringBuilder.Append(Conversions.ToString(lastWriteTime.Month));
            stringBuilder.Append(Conversions.ToString(lastWriteTime.Day));
            stringBuilder.Append(Conversions.ToString(lastWriteTime.Hour));
            stringBuilder.Append(Conversions.ToString(lastWriteTime.Minute));
            // checked turns an overflow in the subtraction into OverflowException instead of a
            // silent wrap.
            stringBuilder.Append(Conversions.ToString(checked(lastWriteTime.Second - Conversions.ToInteger(ResourceStrings.zaf()))));
            string result = stringBuilder.ToString();
            return result;
        }
        /// <summary>
        /// The checked cast throws OverflowException for files of 2 GiB or more, because Length is
        /// a long. A missing file throws FileNotFoundException.
        /// </summary>
        private static int GetFileSize(string path)
        {
            int result = checked((int)new FileInfo(path).Length);
            return result;
        }

        /// <summary>
        /// Typed as object although the backing field is a string. It stays empty until
        /// ServerNameValue is assigned.
        /// </summary>
        internal static object ServerName
        {
            get
            {
                object result = serverName;
                return result;
            }
        }

        /// <summary>
        /// Write-only counterpart of ServerName. Setting it does not clear connection strings that
        /// were already built, so it must happen before DatabaseServer if the credential branch is
        /// to use it.
        /// </summary>
        internal static object ServerNameValue
        {
            set
            {
                serverName = Conversions.ToString(value);
            }
        }

        /// <summary>
        /// ConnectionString1 to ConnectionString3 return the cached strings. They stay empty until
        /// the DatabaseServer setter has run.
        /// </summary>
        internal static string ConnectionString1
        {
            get
            {
                string result = connectionString1;
                return result;
            }
        }

        internal static string ConnectionString2
        {
            get
            {
                string result = connectionString2;
                return result;
            }
        }

        internal static string ConnectionString3
        {
            get
            {
                string result = connectionString3;
                return result;
            }
        }

        /// <summary>
        /// Fills any connection string that is still empty. The value is compared with a resource
        /// string: a match builds all three through Connection.get_GetConnectionString, and
        /// anything else composes them from ServerName and the credentials file.
        /// </summary>
        internal static string DatabaseServer
        {
            set
            {
                if (Operators.CompareString(value, Conversions.ToString(ResourceStrings.yex()), false) == 0)
                {
                    // Once a string is non-empty it is never rebuilt. A later set with the other
                    // mode, or after a ServerName change, leaves the earlier string in place.
                    if (Operators.CompareString(connectionString1, "", false) == 0)
                    {
                        connectionString1 = Connection.get_GetConnectionString(DatabaseName1, EncodedKeyPart3);
                    }
                    if (Operators.CompareString(connectionString2, "", false) == 0)
                    {
                        connectionString2 = Connection.get_GetConnectionString(DatabaseName2, EncodedKeyPart3);
                    }
                    if (Operators.CompareString(connectionString3, "", false) == 0)
                    {
                        connectionString3 = Connection.get_GetConnectionString(DatabaseName3, EncodedKeyPart3);
                    }
                }
                else
                {
                    // Runs on every set that reaches this branch, even when all three strings are
                    // already built, so the file is read again each time.
                    string[] array = ReadCredentials();
                    // Indexes 0 and 1 are always present, because ReadCredentials returns either
                    // its initial two empty strings or a split with exactly two parts.
                    string text = array[0];
                    string text2 = array[1];
                    if (Operators.CompareString(connectionString1, "", false) == 0)
                    {
                        // string.Concat over objects calls ToString on each part and treats null
                        // parts as empty. With unreadable credentials the string is still built,
                        // using empty values.
                        connectionString1 = string.Concat(new object[] { ResourceStrings.aaaq(), ServerName, ResourceStrings.yqa(), ResourceStrings.bakm(), text, ResourceStrings.yqa(), ResourceStrings.bakn(), text2, ResourceStrings.aapp(), ResourceStrings.bako(), DatabaseName1, ResourceStrings.yqa() });
                    }
                    if (Operators.CompareString(connectionString2, "", false) == 0)
                    {
                        connectionString2 = string.Concat(new object[] { ResourceStrings.aaaq(), ServerName, ResourceStrings.yqa(), ResourceStrings.bakm(), text, ResourceStrings.yqa(), ResourceStrings.bakn(), text2, ResourceStrings.aapp(), ResourceStrings.bako(), DatabaseName2, ResourceStrings.yqa() });
                    }
                    if (Operators.CompareString(connectionString3, "", false) == 0)
                    {
                        connectionString3 = string.Concat(new object[] { ResourceStrings.aaaq(), ServerName, ResourceStrings.yqa(), ResourceStrings.bakm(), text, ResourceStrings.yqa(), ResourceStrings.bakn(), text2, ResourceStrings.aapp(), ResourceStrings.bako(), DatabaseName3, ResourceStrings.yqa() });
                    }
                }
            }
        }
        /// <summary>
        /// Looks for a file named from ServerName, decodes its sixth field and splits it into two
        /// parts. If anything is missing, malformed or throws, it returns two empty strings.
        /// </summary>
        private static string[] ReadCredentials()
        {
            string[] array = new string[]
            {
                    "",
                    ""
            };
            try
            {
                // The path is prefix + ServerName + suffix. An empty ServerName still gives a
                // path, built from only the two resource parts.
                string text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(ResourceStrings.xul(), ServerName), ResourceStrings.bakl()));
                if (File.Exists(text))
                {
                    // The encoding is chosen by a name taken from a resource value. An unknown
                    // name makes GetEncoding throw, which the catch below absorbs.
                    string text2 = File.ReadAllText(text, Encoding.GetEncoding(Conversions.ToString(ResourceStrings.zzp())));
                    string[] array2 = Strings.Split(text2, Conversions.ToString(ResourceStrings.zae()), -1, CompareMethod.Binary);
                    // Needs at least six fields because the payload is at index 5. Extra fields
                    // beyond that are ignored.
                    if (array2.Length >= 6)
                    {
                        // Decrypted with EncodedKeyPart3. A decryption failure throws into the
                        // catch and leaves the empty result.
                        string text3 = Crypto.DecryptString(array2[5], EncodedKeyPart3);
                        // Accepts only exactly two parts. For example, "x|y" splits into two and
                        // is used, while "x|y|z" gives three and is rejected. The split is done
                        // twice, once to count and once to keep.
                        if (Strings.Split(text3, Conversions.ToString(ResourceStrings.ypl()), -1, CompareMethod.Binary).Length == 2)
                        {
                            array = Strings.Split(text3, Conversions.ToString(ResourceStrings.ypl()), -1, CompareMethod.Binary);
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                // Records the exception in the VB Err object and clears it at once, so the failure
                // is dropped and the caller gets two empty strings.
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
            return array;
        }
        /// <summary>
        /// Shared slot for one FormNotice instance, read and written by code anywhere in the
        /// assembly.
        /// </summary>
        internal static FormNotice frm_notice
        {
            get
            {
                FormNotice result = _frm_notice;
                return result;
            }
            // For a static member, Synchronized locks on the type itself, so concurrent
            // assignments are serialized. The getter is not synchronized.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _frm_notice = value;
            }
        }
    }
}
