/*
 * Decides whether the news the updater left applies to this PC, whether it may still be shown, and
 * whether a newer program should be installed. IsTargetMatched checks up to five optional
 * conditions (edition, program revision, a flag read from the database, Windows version via WMI,
 * installed options). IsNewsTermValid then checks the news term and keeps a registry value of
 * term, allowed count and shown count, raising the shown count on each pass. ShowNews calls
 * IsTargetMatched first, so a PC outside the target never uses up a display. StartUpdateIfNewer
 * starts the updater when the news carries a higher revision, and WriteProductTypeFile records
 * server or client and the edition in a file.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.IO;
using System.Management;
using System.Security;
using System.Text;
using System.Windows.Forms;
using w;
using g;

namespace EvviZo
{
    public partial class MDIParentStart : Form
    {
        /// <summary>
        /// Stores the news term in the registry without showing anything. The term item must split
        /// into exactly two parts: one date or two dates joined by kk.yif(), then a number. Any
        /// exception is swallowed, so a malformed item leaves the stored value unchanged.
        /// </summary>
        private void StoreNewsTerm(string newsInfo)
        {
            try
            {
                string termDate = "";
                string displayCount = "";
                // Strings.Split returns one empty element for an empty item, so termParts[0]
                // exists even when the term item is missing.
                string[] termParts = Strings.Split(GetNewsItem(newsInfo, kk.achx()), kk.zae());
                bool isValidDate = true;

                if (Information.IsDate(termParts[0]))
                {
                    isValidDate = true;
                }
                else if (termParts[0].Contains(kk.yif()))
                {
                    // Contains was true just above, so rangeParts has at least two elements and
                    // the [1] index is in range.
                    string[] rangeParts = Strings.Split(termParts[0], kk.yif());
                    int rangeValid;
                    if (!Information.IsDate(rangeParts[0]) || !Information.IsDate(rangeParts[1]))
                    {
                        rangeValid = 0;
                    }
                    else
                    {
                        rangeValid = 1;
                    }
                    isValidDate = rangeValid != 0;
                }
                else
                {
                    isValidDate = false;
                }

                // Example: a term whose date part parses and whose second part is 3 is stored. A
                // term with three parts, or with a second part such as x, is dropped without an
                // error.
                if (string.Compare(termParts[0], "", false) != 0 && termParts.Length == 2 && isValidDate && Information.IsNumeric(termParts[1]))
                {
                    termDate = termParts[0];
                    displayCount = termParts[1];
                    // CheckDateTerm and CheckDateRangeTerm read this value back by splitting on
                    // kk.zae() and expect three parts, so the two layouts must stay aligned.
                    EtcFunction.SetRegValue(kk.zac(), ac.REG_NAME_NEWS_TERM, termDate + kk.zae() + displayCount + kk.achw());
                }
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Each condition is optional: an empty item sets no limit. The first non-empty condition
        /// that fails returns false and the later ones are not evaluated. Example: an empty edition
        /// item and a failing version condition give false without the flag, WMI or option queries
        /// running.
        /// </summary>
        private bool IsTargetMatched(string newsInfo)
        {
            string firstCondition = GetNewsItem(newsInfo, kk.acie());
            bool isMatched;

            if (string.Compare(firstCondition, "", false) != 0 && !MatchesEdition(firstCondition))
            {
                isMatched = false;
            }
            else
            {
                string versionCondition = GetNewsItem(newsInfo, kk.acif());
                if (string.Compare(versionCondition, "", false) != 0 && !MatchesProgramVersion(versionCondition))
                {
                    isMatched = false;
                }
                else
                {
                    string flagCondition = GetNewsItem(newsInfo, kk.acig());
                    if (string.Compare(flagCondition, "", false) != 0 && !MatchesNdFlag(flagCondition))
                    {
                        isMatched = false;
                    }
                    else
                    {
                        string osCondition = GetNewsItem(newsInfo, kk.acih());
                        if (string.Compare(osCondition, "", false) != 0 && !MatchesOsVersion(osCondition))
                        {
                            isMatched = false;
                        }
                        else
                        {
                            string optionCondition = GetNewsItem(newsInfo, kk.acii());
                            if (string.Compare(optionCondition, "", false) != 0 && !MatchesInstalledOption(optionCondition))
                            {
                                isMatched = false;
                            }
                            else
                            {
                                isMatched = true;
                            }
                        }
                    }
                }
            }
            return isMatched;
        }

        /// <summary>
        /// The current revision is the fourth part of the version read from ac.w9. A condition is
        /// either one revision or a range of two revisions joined by kk.yif(), and the range
        /// includes both ends. Example: a range from 3 to 5 matches revision 4 or 5 but not 6. A
        /// condition with three or more parts never matches.
        /// </summary>
        private bool MatchesProgramVersion(string condition)
        {
            bool isMatched = false;
            int currentRevision = 1;
            string versionText = "";

            using (SqlConnection connection = new SqlConnection(ac.ConnectionString1))
            {
                try
                {
                    SqlCommand command = connection.CreateCommand();
                    command.CommandText = kk.achv() + ac.w9 + kk.yqa();
                    // Any connection or query failure is swallowed and leaves versionText empty,
                    // so the revision defaults to 1.
                    connection.Open();
                    versionText = Conversions.ToString(command.ExecuteScalar());
                }
                catch (Exception) { }
            }

            // The fourth part counts only when the version splits into exactly four parts on
            // kk.xmk() and that part is numeric. Otherwise currentRevision stays 1, so a condition
            // of 1 also matches a version that could not be read.
            string[] versionParts = Strings.Split(versionText, kk.xmk());
            if (versionParts.Length == 4 && Information.IsNumeric(versionParts[3]))
            {
                currentRevision = Conversions.ToInteger(versionParts[3]);
            }

            string[] rangeParts = Strings.Split(condition, kk.yif());
            if (rangeParts.Length == 1)
            {
                if (Information.IsNumeric(rangeParts[0]))
                {
                    int revision = Conversions.ToInteger(rangeParts[0]);
                    isMatched = (currentRevision == revision);
                }
                else
                {
                    isMatched = false;
                }
            }
            else if (rangeParts.Length == 2)
            {
                if (Information.IsNumeric(rangeParts[0]) && Information.IsNumeric(rangeParts[1]))
                {
                    int fromRevision = Conversions.ToInteger(rangeParts[0]);
                    int toRevision = Conversions.ToInteger(rangeParts[1]);
                    if (currentRevision >= fromRevision && currentRevision <= toRevision)
                    {
                        isMatched = true;
                    }
                    else
                    {
                        isMatched = false;
                    }
                }
                else
                {
                    isMatched = false;
                }
            }

            return isMatched;
        }

        /// <summary>
        /// The flag is the scalar read from ac.MST_ND, and it stays false when the query fails. A
        /// condition equal to kk.ylh() matches when the flag is false. Any other condition matches
        /// the flag itself, but only when kk.zaf() converts to true.
        /// </summary>
        private bool MatchesNdFlag(string condition)
        {
            bool isMatched = false;
            bool flag = false;

            using (SqlConnection connection = new SqlConnection(ac.ConnectionString2))
            {
                try
                {
                    SqlCommand command = connection.CreateCommand();
                    command.CommandText = kk.abox() + ac.MST_ND + kk.yqa();
                    connection.Open();
                    flag = Conversions.ToBoolean(command.ExecuteScalar());
                }
                catch (Exception) { }
            }

            if (string.Compare(condition, kk.ylh(), false) == 0)
            {
                isMatched = !flag;
            }
            else if (Conversions.ToBoolean(kk.zaf()))
            {
                isMatched = flag;
            }

            return isMatched;
        }
        /// <summary>
        /// Maps the OS version to 7, 8 or 10 and tests whether the condition contains the text for
        /// that version. The version comes from property kk.aawe() of the last instance of WMI
        /// class kk.abkv(). Example: a first part of 6 and a second part of 3 gives 8, so the
        /// condition must contain kk.zpq().
        /// </summary>
        private bool MatchesOsVersion(string condition)
        {
            bool isMatched = false;
            int windowsVersion = 0;
            string osVersion = "";

            using (ManagementClass managementClass = new ManagementClass(kk.abkv()))
            {
                using ( ManagementObjectCollection instances = managementClass.GetInstances() )
                {
                    foreach (ManagementObject instance in instances)
                    {
                        osVersion = Conversions.ToString(instance[kk.aawe()]);
                    }
                }
            }

            // An empty version leaves windowsVersion at 0, which falls to the default case and
            // never matches.
            if (string.Compare(osVersion, "", false) != 0)
            {
                string majorVersion = Strings.Split(osVersion, kk.xmk())[0];

                if (string.Compare(majorVersion, Conversions.ToString(6), false) == 0)
                {
                    // The minor part is taken by splitting on '.', so the version text must
                    // contain a '.' for the [1] index to exist. A second part of 0 is left at 0
                    // and therefore never matches.
                    string minorVersion = osVersion.Split(new char[] { '.' })[1];

                    if (string.Compare(minorVersion, Conversions.ToString(0), false) == 0)
                    {
                    }
                    else if (string.Compare(minorVersion, Conversions.ToString(1), false) == 0)
                    {
                        windowsVersion = 7;
                    }
                    else if (string.Compare(minorVersion, Conversions.ToString(2), false) == 0 || string.Compare(minorVersion, Conversions.ToString(3), false) == 0)
                    {
                        windowsVersion = 8;
                    }
                }
                else if (string.Compare(majorVersion, Conversions.ToString(10), false) == 0)
                {
                    windowsVersion = 10;
                }
            }

            // The switch is offset by 7, so 7, 8 and 10 map to cases 0, 1 and 3. Any unmapped
            // version falls to the default case, which is false.
            switch (windowsVersion - 7)
            {
                case 0:
                    isMatched = condition.Contains(kk.zps());
                    break;
                case 1:
                    isMatched = condition.Contains(kk.zpq());
                    break;
                case 2:
                    isMatched = false;
                    break;
                case 3:
                    isMatched = condition.Contains(kk.acic());
                    break;
                default:
                    isMatched = false;
                    break;
            }

            return isMatched;
        }

        /// <summary>
        /// Loads the whole ac.MST_INS table and tests up to three option keys. Each key that
        /// appears in the condition selects rows with its own filter and reads column kk.aahm() of
        /// the first row. The first key that reads true wins. No try block is used here, so
        /// database errors propagate to the caller.
        /// </summary>
        private bool MatchesInstalledOption(string condition)
        {
            bool isMatched = false;
            DataTable options = new DataTable();

            using (SqlDataAdapter adapter = new SqlDataAdapter(kk.ypv() + ac.MST_INS + kk.yqa(), ac.ConnectionString2))
            {
                // SqlDataAdapter.Fill opens and closes the connection itself, so no explicit Open
                // is needed.
                adapter.Fill(options);
            }

            if (condition.Contains(kk.yez()))
            {
                DataRow[] firstRows = options.Select(kk.achy());
                if (firstRows.Length > 0)
                {
                    isMatched = Conversions.ToBoolean(firstRows[0][kk.aahm()]);
                }
            }

            // The later keys are checked only while no earlier key has matched, so the condition
            // works as an OR of the keys it names.
            if (!isMatched && condition.Contains(kk.yfb()))
            {
                DataRow[] secondRows = options.Select(kk.achz());
                if (secondRows.Length > 0)
                {
                    isMatched = Conversions.ToBoolean(secondRows[0][kk.aahm()]);
                }
            }

            if (!isMatched && condition.Contains(kk.acia()))
            {
                DataRow[] thirdRows = options.Select(kk.acib());
                if (thirdRows.Length > 0)
                {
                    isMatched = Conversions.ToBoolean(thirdRows[0][kk.aahm()]);
                }
            }

            return isMatched;
        }

        /// <summary>
        /// Splits the term on ',' and sends it to the single-date check or the range check,
        /// depending on whether the date part contains kk.yif(). An empty date part or fewer than
        /// two parts returns false. Both checks write the registry counter, so each true result
        /// uses up one display.
        /// </summary>
        private bool IsNewsTermValid(string newsInfo)
        {
            string termText = GetNewsItem(newsInfo, kk.achx());
            string[] termParts = termText.Split(',');

            bool isValid;

            if (string.Compare(termParts[0], "", false) == 0 || termParts.Length < 2)
            {
                isValid = false;
            }
            else
            {
                string termDate = termParts[0];
                string displayCount = termParts[1];
                bool canDisplay = false;
                if (!termDate.Contains(kk.yif()))
                {
                    canDisplay = this.CheckDateTerm(termDate, displayCount);
                }
                else
                {
                    canDisplay = this.CheckDateRangeTerm(termDate, displayCount);
                }
                isValid = canDisplay;
            }

            return isValid;
        }

        /// <summary>
        /// Shows the news on up to the allowed number of days until the term date, counting each
        /// display in the registry. A missing or malformed stored value is reset to this term with
        /// kk.ylh() as the shown count. Example: allowed 2 and stored shown 1 writes 2 and returns
        /// true; the next call finds 2, which is not less than 2, and returns false.
        /// </summary>
        private bool CheckDateTerm(string termDate, string displayCount)
        {
            bool canDisplay = false;

            if (Information.IsDate(termDate) && Information.IsNumeric(displayCount))
            {
                string storedValue = EtcFunction.GetRegValue(kk.zac(), ac.REG_NAME_NEWS_TERM, "");
                string[] storedParts = Strings.Split(storedValue, kk.zae());

                // A stored value needs three parts (date, number, number). Anything else is
                // treated as no history.
                if (string.Compare(storedValue, "", false) == 0 || storedParts.Length < 3 || !Information.IsDate(storedParts[0]) || !Information.IsNumeric(storedParts[1]) || !Information.IsNumeric(storedParts[2]))
                {
                    EtcFunction.SetRegValue(kk.zac(), ac.REG_NAME_NEWS_TERM, termDate + kk.zae() + displayCount + kk.achw());
                    string[] resetParts = { termDate, displayCount, kk.ylh() };
                    storedParts = resetParts;
                }

                string storedDate = storedParts[0];
                string shownCount = storedParts[2];

                if (Information.IsDate(storedDate))
                {
                    // A stored date that differs from the news term means a different news item,
                    // so the shown count restarts.
                    long dateChange = DateAndTime.DateDiff(DateInterval.Day, Conversions.ToDate(storedDate), Conversions.ToDate(termDate), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1);
                    if (dateChange != 0)
                    {
                        shownCount = kk.ylh();
                        EtcFunction.SetRegValue(kk.zac(), ac.REG_NAME_NEWS_TERM, termDate + kk.zae() + displayCount + kk.achw());
                    }

                    // daysLeft of 0 or more means today is on or before the term date. After that
                    // date, false is returned without touching the count.
                    long daysLeft = DateAndTime.DateDiff(DateInterval.Day, DateAndTime.Today, Conversions.ToDate(termDate), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1);
                    if (daysLeft >= 0)
                    {
                        if (Conversions.ToInteger(shownCount) < Conversions.ToInteger(displayCount))
                        {
                            // The checked addition throws OverflowException at int.MaxValue, and
                            // this method does not catch it.
                            shownCount = Conversions.ToString(checked(Conversions.ToInteger(shownCount) + 1));
                            string[] newValue = { termDate, kk.zae(), displayCount, kk.zae(), shownCount };
                            EtcFunction.SetRegValue(kk.zac(), ac.REG_NAME_NEWS_TERM, string.Concat(newValue));
                            canDisplay = true;
                        }
                        else
                        {
                            canDisplay = false;
                        }
                    }
                    else
                    {
                        canDisplay = false;
                    }
                }
                else
                {
                    EtcFunction.SetRegValue(kk.zac(), ac.REG_NAME_NEWS_TERM, termDate + kk.zae() + displayCount + kk.achw());
                    canDisplay = true;
                }
            }
            else
            {
                canDisplay = false;
            }

            return canDisplay;
        }

        /// <summary>
        /// Same counting as CheckDateTerm, but for a start and end date joined by kk.yif(), and
        /// both ends are included. Any exception, such as a range with no second part, returns
        /// false. Example: a range from the 1st to the 10th with 3 allowed displays, checked on the
        /// 5th with 3 already shown, returns false.
        /// </summary>
        private bool CheckDateRangeTerm(string termRange, string displayCount)
        {
            bool canDisplay = false;

            try
            {
                string startDate = Strings.Split(termRange, kk.yif())[0];
                string endDate = Strings.Split(termRange, kk.yif())[1];

                if (Information.IsDate(startDate) && Information.IsDate(endDate) && Information.IsNumeric(displayCount))
                {
                    string storedValue = EtcFunction.GetRegValue(kk.zac(), ac.REG_NAME_NEWS_TERM, "");
                    string[] storedParts = Strings.Split(storedValue, kk.zae());

                    // Stored values are checked by IsStoredTermInvalid, which also accepts a
                    // stored range, unlike the plain check in CheckDateTerm.
                    if (string.Compare(storedValue, "", false) == 0 || this.IsStoredTermInvalid(storedParts))
                    {
                        EtcFunction.SetRegValue(kk.zac(), ac.REG_NAME_NEWS_TERM, termRange + kk.zae() + displayCount + kk.achw());
                        string[] resetParts = { termRange, displayCount, kk.ylh() };
                        storedParts = resetParts;
                    }

                    string storedRange = storedParts[0];
                    // The range text is compared exactly, so changing either date restarts the
                    // counter.
                    if (string.Compare(storedRange, termRange, false) != 0)
                    {
                        EtcFunction.SetRegValue(kk.zac(), ac.REG_NAME_NEWS_TERM, termRange + kk.zae() + displayCount + kk.achw());
                        storedParts = new string[] { termRange, displayCount, kk.ylh() };
                    }

                    // These early returns come after the reset writes, so a new range is recorded
                    // even on days outside it.
                    canDisplay = DateAndTime.DateDiff(DateInterval.Day, Conversions.ToDate(startDate), DateAndTime.Today, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) >= 0;
                    if (!canDisplay)
                    {
                        return false;
                    }

                    canDisplay = DateAndTime.DateDiff(DateInterval.Day, DateAndTime.Today, Conversions.ToDate(endDate), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) >= 0;
                    if (!canDisplay)
                    {
                        return false;
                    }

                    int shownCount = Conversions.ToInteger(storedParts[2]);
                    if (shownCount < Conversions.ToInteger(displayCount))
                    {
                        shownCount = checked(shownCount + 1);
                        string[] newValue = { termRange, kk.zae(), displayCount, kk.zae(), Conversions.ToString(shownCount) };
                        EtcFunction.SetRegValue(kk.zac(), ac.REG_NAME_NEWS_TERM, string.Concat(newValue));
                        canDisplay = true;
                    }
                    else
                    {
                        canDisplay = false;
                    }
                }
                else
                {
                    canDisplay = false;
                }
            }
            catch (Exception)
            {
                canDisplay = false;
            }

            return canDisplay;
        }
        /// <summary>
        /// A stored value is valid only with exactly three parts: a date or two dates joined by
        /// kk.yif(), then two numbers. The checks stop at the first failure.
        /// </summary>
        private bool IsStoredTermInvalid(string[] storedParts)
        {
            bool isInvalid = false;

            if (storedParts.Length == 3)
            {
                string storedTerm = storedParts[0];
                if (storedTerm.Contains(kk.yif()))
                {
                    string[] dateParts = Strings.Split(storedTerm, kk.yif());
                    isInvalid = !Information.IsDate(dateParts[0]);
                    if (!isInvalid)
                    {
                        isInvalid = !Information.IsDate(dateParts[1]);
                    }
                }
                else
                {
                    isInvalid = !Information.IsDate(storedTerm);
                }

                if (!isInvalid)
                {
                    isInvalid = !Information.IsNumeric(storedParts[1]);
                }

                if (!isInvalid)
                {
                    isInvalid = !Information.IsNumeric(storedParts[2]);
                }
            }
            else
            {
                isInvalid = true;
            }

            return isInvalid;
        }

        /// <summary>
        /// Runs the updater when the news offers a higher revision than the installed one. The news
        /// must first pass three checks in order: its date is current, its target matches this PC,
        /// and today falls in the period item kk.acht(). No display counter is used here, so this
        /// can run on every call.
        /// </summary>
        private void StartUpdateIfNewer(string newsInfo)
        {
            bool isOk = false;
            isOk = IsNewsDateCurrent(newsInfo);

            if (!isOk)
            {
                return;
            }

            isOk = IsTargetMatched(newsInfo);
            if (!isOk)
            {
                return;
            }

            isOk = IsInDisplayPeriod(newsInfo);
            if (!isOk)
            {
                return;
            }

            string newVersion = GetNewsItem(newsInfo, kk.achu());
            string currentVersion = "";

            using (SqlConnection connection = new SqlConnection(ac.ConnectionString1))
            {
                try
                {
                    connection.Open();
                    SqlCommand command = connection.CreateCommand();
                    command.CommandText = kk.achv() + ac.w9 + kk.yqa();
                    // Any connection or query failure is swallowed and leaves currentVersion
                    // empty, which fails the length check below, so no update is started.
                    currentVersion = Conversions.ToString(command.ExecuteScalar());
                }
                catch (Exception) { }
            }

            string[] newParts = Strings.Split(newVersion, kk.xmk());
            string[] currentParts = Strings.Split(currentVersion, kk.xmk());

            // Both version texts must be exactly 10 characters and split into four parts on
            // kk.xmk(). Otherwise nothing happens.
            if (newVersion.Length == 10 && currentVersion.Length == 10 && newParts.Length == 4 && currentParts.Length == 4)
            {
                string newRevision = newParts[3];
                string currentRevision = currentParts[3];

                // Only the fourth parts are compared, and they are converted without an IsNumeric
                // check, so a non-numeric part throws out of this method.
                if (Conversions.ToInteger(newRevision) > Conversions.ToInteger(currentRevision))
                {
                    Process updater = new Process();
                    updater.StartInfo.FileName = ac.nc;
                    // Each label is the first five characters of its version, then kk.yht(), the
                    // revision and kk.ycw(). The two labels are passed to ac.nc wrapped in
                    // kk.xua() and separated by kk.aatr().
                    string currentLabel = currentVersion.Substring(0, 5) + kk.yht() + currentRevision + kk.ycw();
                    string newLabel = newVersion.Substring(0, 5) + kk.yht() + newRevision + kk.ycw();
                    updater.StartInfo.Arguments = kk.xua() + currentLabel + kk.aatr() + newLabel + kk.xua();
                    updater.Start();
                }
            }
        }

        /// <summary>
        /// An empty period item returns false; any other item is handed to IsTodayInPeriod.
        /// </summary>
        private bool IsInDisplayPeriod(string newsInfo)
        {
            string periodText = GetNewsItem(newsInfo, kk.acht());
            bool isInPeriod;

            if (string.Compare(periodText, "", false) == 0)
            {
                isInPeriod = false;
            }
            else
            {
                string period = periodText;
                if (string.Compare(period, "", false) == 0)
                {
                    isInPeriod = false;
                }
                else
                {
                    bool isTodayInPeriod = IsTodayInPeriod(period);
                    isInPeriod = isTodayInPeriod;
                }
            }

            return isInPeriod;
        }

        /// <summary>
        /// The period must split into at least two parts on kk.yif(), and both parts must be dates.
        /// A missing second part throws and is caught as false. Both ends are included. Example:
        /// with a period from the 1st to the 10th, the 10th gives an end difference of 0 and
        /// returns true, while the 11th gives -1 and returns false.
        /// </summary>
        private bool IsTodayInPeriod(string period)
        {
            bool isInPeriod = false;

            try
            {
                string startDate = Strings.Split(period, kk.yif())[0];
                string endDate = Strings.Split(period, kk.yif())[1];
                if (Information.IsDate(startDate) && Information.IsDate(endDate))
                {
                    isInPeriod = DateAndTime.DateDiff(DateInterval.Day, Conversions.ToDate(startDate), DateAndTime.Today, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) >= 0;
                    if (!isInPeriod)
                    {
                        return false;
                    }

                    isInPeriod = DateAndTime.DateDiff(DateInterval.Day, DateAndTime.Today, Conversions.ToDate(endDate), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) >= 0;
                    if (!isInPeriod)
                    {
                        return false;
                    }
                    isInPeriod = true;
                }
                else
                {
                    isInPeriod = false;
                }
            }
            catch (Exception)
            {
                isInPeriod = false;
            }

            return isInPeriod;
        }

        /// <summary>
        /// Writes kk.yex() for a server or kk.zch() otherwise, then kk.zae() and the code for the
        /// edition. A product kind not listed below appends no code. A write failure is shown in a
        /// message box, and WriteInformationFile runs afterwards in either case.
        /// </summary>
        private void WriteProductTypeFile()
        {
            // Path.GetFullPath resolves a relative name against the current directory.
            string filePath = Path.GetFullPath(kk.achs());
            System.Text.StringBuilder content = new System.Text.StringBuilder();
            content.Append(IsServer ? kk.yex() : kk.zch());
            content.Append(kk.zae());

            switch (_productKind)
            {
                case ac.ProductType.Light:
                    content.Append(kk.ylh());
                    break;
                case ac.ProductType.Standard:
                    content.Append(kk.zaf());
                    break;
                case ac.ProductType.Network:
                    content.Append(kk.zag());
                    break;
                case ac.ProductType.Professional:
                    content.Append(kk.yzq());
                    break;
                case ac.ProductType.Enterprise:
                    content.Append(kk.zpy());
                    break;
                case ac.ProductType.Trial:
                    content.Append(kk.abml());
                    break;
            }

            // The encoding is looked up outside the try block, so a failure here propagates and
            // neither file is written.
            System.Text.Encoding encoding = Encoding.GetEncoding(kk.zzp());

            try
            {
                File.WriteAllText(filePath, content.ToString(), encoding);
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message);
            }

            WriteInformationFile();
        }
    }
}
