// Stand-in for the maker's Peaks.Common64 library: the licence calls (Peaks.Common64.License).
// Written from the callers (EvviZo MDIParentStart, FormHome; ValdaVik W.W, DialogSpecEtcPoint).
// No licence is held on this machine and none can be made: every call answers "not licensed".
namespace Peaks.Common64
{
    public static class License
    {
        public enum ResultCode
        {
            OK_LICENSED,
            WARNING_GRACE_PERIOD,
            ERROR_DEMO_OVER_NOT_LICENSED,
        }

        /// <summary>Checks the installed licence; always "demo over / not licensed".</summary>
        public static ResultCode CheckLicense(int mode)
        {
            return ResultCode.ERROR_DEMO_OVER_NOT_LICENSED;
        }

        /// <summary>Product data ("a,code,b") of a licence key; there is none, so Nothing.</summary>
        public static string GetProductData(string licenseKey)
        {
            return null;
        }

        /// <summary>End date of the licence: with none installed it has already passed.</summary>
        public static string GetTerminateDate
        {
            get { return System.DateTime.MinValue.ToString("yyyy/MM/dd"); }
        }

        /// <summary>Code of a licensed option for a company; no option is licensed, so empty.</summary>
        public static string GetOptCodeEncode(string optionCode, string companyNo)
        {
            return string.Empty;
        }
    }
}
