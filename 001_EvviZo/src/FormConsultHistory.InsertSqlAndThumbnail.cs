/*
 * Builds the command text for several record tables and returns it without running it. Each
 * builder appends, in a fixed order, strings returned by g.kk members, one table name from w.ac,
 * and per-call values: an id, free text escaped by EscapeLiteral, a number, and the current local
 * time formatted with the g.kk.zfl() pattern. Because the pieces are only concatenated, each
 * position depends on everything appended before it. ResetButton_Click is the one method here that
 * opens a SqlConnection and executes commands. The nested Thumbnail class binds existing panel,
 * picture and label controls into one clickable unit and re-raises their clicks and double-clicks
 * as its own events.
 */
namespace EvviZo;

public partial class FormConsultHistory : System.Windows.Forms.Form
{
    /// <summary>
    /// Returns the finished string for the table named by w.ac.o and carries only the id, a
    /// constant 1 and the current time; every other part comes from fixed g.kk fragments, so two
    /// calls with the same id differ only in the timestamp.
    /// </summary>
    private string CreateDefaultInsertSql(int id)
    {
        var sql = new System.Text.StringBuilder();
        try
        {
            // The time is read once here and used once below, so the whole string carries a single
            // moment.
            var now = Microsoft.VisualBasic.DateAndTime.Now;
            // Always 1 in this method; it is appended after the ypo() fragment near the end of the
            // string.
            var setverm = 1;
            sql.Append(
                (string)global::g.kk.zej() + global::w.ac.o

            );
            sql.Append(
                (string)global::g.kk.amxf()

            );
            sql.Append(
                (string)global::g.kk.amxg()

            );
            sql.Append(
                (string)global::g.kk.amxh()

            );
            sql.Append(
                (string)global::g.kk.amxi()

            );
            sql.Append(
                (string)global::g.kk.amxj()

            );
            sql.Append(
                (string)global::g.kk.amxk()

            );
            sql.Append(
                (string)global::g.kk.zfh()

            );
            // The id goes right after the zfh() fragment as a bare number with no surrounding
            // fragment, so a negative id appears with its minus sign, for example -5 gives "-5".
            sql.Append(
                Microsoft.VisualBasic.CompilerServices.Conversions.ToString(id)
            );
            sql.Append(
                (string)global::g.kk.aelg()

            );
            sql.Append(
                (string)global::g.kk.amxl()

            );
            sql.Append(
                (string)global::g.kk.zhq()

            );
            sql.Append(
                (string)global::g.kk.zhq()

            );
            sql.Append(
                (string)global::g.kk.zhq()

            );
            sql.Append(
                (string)global::g.kk.zhq()

            );
            sql.Append(
                (string)global::g.kk.zhq()

            );
            // Numeric values in these builders follow a ypo() fragment and are not wrapped, while
            // text values sit between zfi() and ydw().
            sql.Append(
                (string)global::g.kk.ypo()
                + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(setverm)

            );
            // The timestamp is formatted with the pattern from g.kk.zfl(), so its layout depends
            // wholly on that pattern and the current culture.
            sql.Append(
                (string)global::g.kk.zfi()
                + now.ToString((string)global::g.kk.zfl())
                + global::g.kk.ydw()

            );
            sql.Append(
                (string)global::g.kk.amxm()

            );
            sql.Append((string)global::g.kk.ytg());
        }
        catch (global::System.Exception ex)
        {
            // The rethrown exception keeps only the message; the original type and stack trace are
            // not attached as InnerException, so callers can catch only System.Exception.
            throw new global::System.Exception(
                ex.Message);
        }
        var buf = sql.ToString();
        return buf;
    }

    /// <summary>
    /// Doubles each single quote so the value can sit inside a quoted literal, and turns null into
    /// an empty string; for example O'Neil becomes O''Neil and null becomes "".
    /// </summary>
    private static string EscapeLiteral(string value)
    {
        return (value ?? "").Replace("'", "''");
    }

    /// <summary>
    /// Builds the string for the w.ac.TBL_VACCINE table from the id, a kind code, free text, a
    /// trailing number and the value of this.CurrentKarte.w; the six extra locals are empty strings
    /// here, so their slots carry empty text.
    /// </summary>
    private string CreateVaccineInsertSql(int id, string kind, string text, int number)
    {
        var sql = new System.Text.StringBuilder();
        try
        {
            var note = (string)global::g.kk.amwt()
                        + (
                        Microsoft.VisualBasic.CompilerServices.Conversions.ToDouble(kind) != 1.0
                        ? (string)global::g.kk.amwu()
                        : (string)global::g.kk.amwv()
                    )
                    + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(id);
            // Only the free text and the kind pass through EscapeLiteral; every other value is
            // appended as it is.
            var textValue = EscapeLiteral(text);
            var extra1 = "";
            var extra2 = "";
            var extra3 = "";
            var extra4 = "";
            var extra5 = "";
            var extra6 = "";
            // Everything up to the zfh() fragment is fixed text; the per-call values start after
            // it.
            sql.Append(
                (string)global::g.kk.zej() + global::w.ac.TBL_VACCINE

            );
            sql.Append(
                (string)global::g.kk.amty()

            );
            sql.Append(
                (string)global::g.kk.zgd()

            );
            sql.Append(
                (string)global::g.kk.amww()

            );
            sql.Append(
                (string)global::g.kk.amwx()

            );
            sql.Append(
                (string)global::g.kk.amwy()

            );
            sql.Append(
                (string)global::g.kk.amwz()

            );
            sql.Append(
                (string)global::g.kk.amxa()

            );
            sql.Append(
                (string)global::g.kk.amxb()

            );
            sql.Append(
                (string)global::g.kk.amxc()

            );
            sql.Append(
                (string)global::g.kk.amxd()

            );
            sql.Append(
                (string)global::g.kk.amxe()

            );
            sql.Append(
                (string)global::g.kk.zfh()

            );
            sql.Append(
                Microsoft.VisualBasic.CompilerServices.Conversions.ToString(id)
            );
            // This slot reads CurrentKarte, so CurrentKarte must be set before this builder is
            // called or a NullReferenceException is raised and rethrown as a plain Exception.
            sql.Append(
                (string)global::g.kk.ypo()
                + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(this.CurrentKarte.w)

            );
            // Escaped free text goes in the first quoted slot; an empty or null text gives an
            // empty slot, because EscapeLiteral maps null to "".
            sql.Append(
                (string)global::g.kk.zfi()
                + textValue
                + global::g.kk.ydw()

            );
            sql.Append(
                (string)global::g.kk.zfi()
                + extra1
                + global::g.kk.ydw()

            );
            sql.Append(
                (string)global::g.kk.zfi()
                + extra2
                + global::g.kk.ydw()

            );
            sql.Append(
                (string)global::g.kk.zfi()
                + EscapeLiteral(kind)
                + global::g.kk.ydw()

            );
            // The note built above is appended between zfi() and ydw() like the other text values.
            sql.Append(
                (string)global::g.kk.zfi()
                + note
                + global::g.kk.ydw()

            );
            // Each of these two slots joins two extra values around the abre() fragment inside one
            // zfi()/ydw() pair; with all extras empty, each slot holds only abre().
            sql.Append(
                (string)global::g.kk.zfi()
                + extra3
                + (string)global::g.kk.abre()
                + extra5
                + global::g.kk.ydw()

            );
            sql.Append(
                (string)global::g.kk.zfi()
                + extra4
                + (string)global::g.kk.abre()
                + extra6
                + global::g.kk.ydw()

            );
            // Unlike CreateDefaultInsertSql, this reads the clock at the moment of appending
            // instead of using a captured value.
            sql.Append(
                (string)global::g.kk.zfi()
                + Microsoft.VisualBasic.DateAndTime.Now.ToString((string)global::g.kk.zfl())
                + global::g.kk.ydw()

            );
            // The caller's number is always the last value before the closing ytg() fragment.
            sql.Append(
                (string)global::g.kk.ypo()
                + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(number)

            );
            sql.Append((string)global::g.kk.ytg());
        }
        catch (global::System.Exception ex)
        {
            throw new global::System.Exception(
                ex.Message);
        }
        var buf = sql.ToString();
        return buf;
    }

    /// <summary>
    /// Builds the string for w.ac.TBL_FILARIA from the id, escaped text, the value of
    /// CurrentKarte.w, a note derived from the id, twelve numeric slots and the trailing number.
    /// </summary>
    private string CreateFilariaInsertSql(int id, string text, int number)
    {
        var sql = new System.Text.StringBuilder();
        try
        {
            var textValue = EscapeLiteral(text);
            var extra1 = "";
            // The note is amwi() followed by the id in decimal, for example id 7 gives amwi() +
            // "7".
            var note = (string)global::g.kk.amwi()
                + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(id);
            var extra2 = "";
            var isSet = false;
            var extra3 = "";
            var flags = new System.Collections.Generic.List<int>();
            var index = 0;
            // The do-while runs with index 0 through 11 and stops once index becomes 12, so the
            // list holds exactly twelve zeros, which matches the flags[0] to flags[11] reads
            // below; shortening the loop would make those reads throw ArgumentOutOfRangeException.
            do
            {
                flags.Add(0);
                index = checked(index + 1);
            }
            while (index <= 11);
            var defaultCount = 6;
            sql.Append(
            (string)global::g.kk.zej() + global::w.ac.TBL_FILARIA

        );
            sql.Append(
                (string)global::g.kk.amty()

            );
            sql.Append(
                (string)global::g.kk.zgd()

            );
            sql.Append(
                (string)global::g.kk.amwj()

            );
            sql.Append(
                (string)global::g.kk.amwk()

            );
            sql.Append(
                (string)global::g.kk.ajlw()

            );
            sql.Append(
                (string)global::g.kk.amwl()

            );
            sql.Append(
                (string)global::g.kk.amwm()

            );
            sql.Append(
                (string)global::g.kk.amwn()

            );
            sql.Append(
                (string)global::g.kk.amwo()

            );
            sql.Append(
                (string)global::g.kk.amwp()

            );
            sql.Append(
                (string)global::g.kk.amwq()

            );
            sql.Append(
                (string)global::g.kk.amwr()

            );
            sql.Append(
                (string)global::g.kk.amws()

            );
            sql.Append(
                (string)global::g.kk.zfh()

            );
            // The int overload of StringBuilder.Append is used here, while most other builders
            // convert the id with Conversions.ToString first.
            sql.Append(
                id
            );
            sql.Append(
                (string)global::g.kk.ypo()
                + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(this.CurrentKarte.w)

            );
            sql.Append(
                (string)global::g.kk.zfi()
                + textValue
                + global::g.kk.ydw()

            );
            sql.Append(
                (string)global::g.kk.zfi()
                + extra1
                + global::g.kk.ydw()

            );
            sql.Append(
                (string)global::g.kk.zfi()
                + extra2
                + global::g.kk.ydw()

            );
            sql.Append(
                (string)global::g.kk.zfi()
                + note
                + global::g.kk.ydw()

            );
            // The twelve flags are written in two groups of six, each value preceded by ypo();
            // with the list above, all twelve slots hold 0.
            sql.Append(
                (string)global::g.kk.ypo()
                + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(flags[0])
                + (string)global::g.kk.ypo()
                + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(flags[1])
                + (string)global::g.kk.ypo()
                + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(flags[2])
                + (string)global::g.kk.ypo()
                + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(flags[3])
                + (string)global::g.kk.ypo()
                + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(flags[4])
                + (string)global::g.kk.ypo()
                + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(flags[5])

            );
            sql.Append(
                (string)global::g.kk.ypo()
                + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(flags[6])
                + (string)global::g.kk.ypo()
                + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(flags[7])
                + (string)global::g.kk.ypo()
                + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(flags[8])
                + (string)global::g.kk.ypo()
                + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(flags[9])
                + (string)global::g.kk.ypo()
                + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(flags[10])
                + (string)global::g.kk.ypo()
                + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(flags[11])

            );
            sql.Append(
                (string)global::g.kk.zfi()
                + extra3
                + (string)global::g.kk.ydw()

            );
            // The boolean selects between the ylh() and zaf() fragments for this slot.
            sql.Append(
                (string)global::g.kk.ypo()
                + (!isSet
                    ? (string)global::g.kk.ylh()
                    : (string)global::g.kk.zaf())

            );
            // The conditional's result is typed object, so the concatenation uses its ToString():
            // the absg() value when isSet is false, and "6" from defaultCount when it is true.
            sql.Append(
                (string)global::g.kk.ypo()
                + (!isSet
                    ? global::g.kk.absg()
                    : (object)defaultCount)

            );
            sql.Append(
                (string)global::g.kk.zfi()
                + Microsoft.VisualBasic.DateAndTime.Now.ToString((string)global::g.kk.zfl())
                + global::g.kk.ydw()

            );
            sql.Append(
                (string)global::g.kk.ypo()
                + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(number)

            );
            sql.Append((string)global::g.kk.ytg());
        }
        catch (global::System.Exception ex)
        {
            throw new global::System.Exception(
                ex.Message);
        }
        var buf = sql.ToString();
        return buf;
    }

    /// <summary>
    /// Builds the string for w.ac.TBL_NOMI from the id, the value of CurrentKarte.w, escaped text,
    /// a note of amwc() plus the id, one empty text slot, the current time and the trailing number.
    /// </summary>
    private string CreateNomiInsertSql(int id, string text, int number)
    {
        var sql = new System.Text.StringBuilder();
        try
        {
            var textValue = EscapeLiteral(text);
            var extra = "";
            var note = (string)global::g.kk.amwc()
                + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(id);
            // Appending an empty string leaves the builder unchanged; the text starts with the
            // next append.
            sql.Append(
                "");
            sql.Append((string)global::g.kk.zej() + global::w.ac.TBL_NOMI
    );
            sql.Append(
                (string)global::g.kk.amty()

            );
            sql.Append(
                (string)global::g.kk.zgd()

            );
            sql.Append(
                (string)global::g.kk.amwd()

            );
            sql.Append(
                (string)global::g.kk.amwe()

            );
            sql.Append(
                (string)global::g.kk.amwf()

            );
            sql.Append(
                (string)global::g.kk.amwg()

            );
            sql.Append(
                (string)global::g.kk.amwh()

            );
            sql.Append(
                (string)global::g.kk.zfh()

            );
            sql.Append(
                Microsoft.VisualBasic.CompilerServices.Conversions.ToString(id)
            );
            sql.Append(
                (string)global::g.kk.ypo()
                + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(this.CurrentKarte.w)

            );
            sql.Append(
                (string)global::g.kk.zfi()
                + textValue
                + global::g.kk.ydw()

            );
            // The note comes before the empty extra slot here, which differs from the order in
            // CreateFilariaInsertSql.
            sql.Append(
                (string)global::g.kk.zfi()
                + note
                + global::g.kk.ydw()

            );
            sql.Append(
                (string)global::g.kk.zfi()
                + extra
                + global::g.kk.ydw()

            );
            sql.Append(
                (string)global::g.kk.zfi()
                + Microsoft.VisualBasic.DateAndTime.Now.ToString((string)global::g.kk.zfl())
                + global::g.kk.ydw()

            );
            sql.Append(
                (string)global::g.kk.ypo()
                + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(number)

            );
            sql.Append((string)global::g.kk.ytg());
        }
        catch (global::System.Exception ex)
        {
            throw new global::System.Exception(
                ex.Message);
        }
        var buf = sql.ToString();
        return buf;
    }

    /// <summary>
    /// Builds the string for w.ac.TBL_FILA_EXAM; the id is written twice, once bare after zfh() and
    /// once as text between zfi() and ydw(), with three zhs() fragments in between.
    /// </summary>
    private string CreateFilariaExamInsertSql(int id, string text)
    {
        var sql = new System.Text.StringBuilder();
        try
        {
            sql.Append(
                (string)global::g.kk.zej() + global::w.ac.TBL_FILA_EXAM

            );
            sql.Append(
                (string)global::g.kk.amty()

            );
            sql.Append(
                (string)global::g.kk.amvx()

            );
            sql.Append(
                (string)global::g.kk.amvy()

            );
            sql.Append(
                (string)global::g.kk.amvz()

            );
            sql.Append(
                (string)global::g.kk.amwa()

            );
            sql.Append(
                (string)global::g.kk.amwb()

            );
            sql.Append(
                (string)global::g.kk.zfh()

            );
            sql.Append(
                id
            );
            sql.Append(
                (string)global::g.kk.zhs()

            );
            sql.Append(
                (string)global::g.kk.zhs()

            );
            sql.Append(
                (string)global::g.kk.zhs()

            );
            // Here the id is converted to text and wrapped like a string value, so id 12 gives
            // zfi() + "12" + ydw().
            sql.Append(
                (string)global::g.kk.zfi()
                + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(id)
                + global::g.kk.ydw()

            );
            sql.Append(
                (string)global::g.kk.zfi()
                + Microsoft.VisualBasic.DateAndTime.Now.ToString((string)global::g.kk.zfl())
                + global::g.kk.ydw()

            );
            sql.Append((string)global::g.kk.ytg());
        }
        catch (global::System.Exception ex)
        {
            throw new global::System.Exception(
                ex.Message);
        }
        var buf = sql.ToString();
        return buf;
    }

    /// <summary>
    /// Builds the string for w.ac.TBL_NEKO_EXAM with plain string concatenation and fills three
    /// name/value pairs, where each name is filled only if its value is non-empty.
    /// </summary>
    private string CreateNekoExamInsertSql(int id, string text)
    {
        var buf = "";
        try
        {
            // The three values come from g.kk members and do not depend on the method's
            // parameters.
            var fiv = (string)global::g.kk.ypm();
            var felv = (string)global::g.kk.yif();
            var fip = (string)global::g.kk.amvo();
            // A null or empty value leaves its name slot empty; otherwise the matching
            // w.ac.NEKO_EXAM_* constant is used, so each name is filled exactly when its value is.
            var fivName = !string.IsNullOrEmpty(fiv)
                    ? global::w.ac.NEKO_EXAM_FIV
                    : "";
            var felvName = !string.IsNullOrEmpty(felv)
                    ? global::w.ac.NEKO_EXAM_FeLV
                    : "";
            var fipName = !string.IsNullOrEmpty(fip)
                    ? global::w.ac.NEKO_EXAM_FIP
                    : "";
            // DateTime.Now gives the same local time as DateAndTime.Now used by the other
            // builders.
            var date = System.DateTime.Now.ToString((string)global::g.kk.zfl());
            // Assignment, not +=, so the string starts fresh here even though buf was initialised
            // to "" above.
            buf = (string)global::g.kk.zej() + global::w.ac.TBL_NEKO_EXAM;
            buf += (string)global::g.kk.amty();
            buf += (string)global::g.kk.zgd();
            buf += (string)global::g.kk.amvp();
            buf += (string)global::g.kk.amvq();
            buf += (string)global::g.kk.amvr();
            buf += (string)global::g.kk.amvs();
            buf += (string)global::g.kk.amvt();
            buf += (string)global::g.kk.amvu();
            buf += (string)global::g.kk.amvv();
            buf += (string)global::g.kk.amvw();
            buf += (string)global::g.kk.zfh();
            buf += Microsoft.VisualBasic.CompilerServices.Conversions.ToString(id);
            buf += (string)global::g.kk.ypo() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(this.CurrentKarte.w);
            // The pairs below are written as name then value, in the order FIV, FeLV, FIP, and the
            // date closes the value list.
            buf += (string)global::g.kk.zfi() + EscapeLiteral(text) + global::g.kk.ydw();
            buf += (string)global::g.kk.zfi() + fivName + global::g.kk.ydw();
            buf += (string)global::g.kk.zfi() + fiv + global::g.kk.ydw();
            buf += (string)global::g.kk.zfi() + felvName + global::g.kk.ydw();
            buf += (string)global::g.kk.zfi() + felv + global::g.kk.ydw();
            buf += (string)global::g.kk.zfi() + fipName + global::g.kk.ydw();
            buf += (string)global::g.kk.zfi() + fip + global::g.kk.ydw();
            buf += (string)global::g.kk.zfi() + date + global::g.kk.ydw();
            buf += (string)global::g.kk.ytg();
        }
        catch (global::System.Exception ex)
        {
            throw new global::System.Exception(
                ex.Message);
        }
        return buf;
    }

    /// <summary>
    /// Builds the string for w.ac.TBL_NYO_EXAM from the id and the current time; all other slots
    /// are fixed g.kk fragments. There is no try/catch, so exceptions reach the caller with their
    /// original type.
    /// </summary>
    private string CreateNyoExamInsertSql(int id)
    {
        var sql = new System.Text.StringBuilder();
        sql.Append(
            (string)global::g.kk.zej() + global::w.ac.TBL_NYO_EXAM

        );
        sql.Append(
        (string)global::g.kk.amty()

    );
        sql.Append(
            (string)global::g.kk.amuk()

        );
        sql.Append(
            (string)global::g.kk.amul()

        );
        sql.Append(
            (string)global::g.kk.amum()

        );
        sql.Append(
            (string)global::g.kk.amun()

        );
        sql.Append(
            (string)global::g.kk.amuo()

        );
        sql.Append(
            (string)global::g.kk.amup()

        );
        sql.Append(
            (string)global::g.kk.amuq()

        );
        sql.Append(
            (string)global::g.kk.amur()

        );
        sql.Append(
            (string)global::g.kk.amus()

        );
        sql.Append(
            (string)global::g.kk.amut()

        );
        sql.Append(
            (string)global::g.kk.amuu()

        );
        sql.Append(
            (string)global::g.kk.amuv()

        );
        sql.Append(
            (string)global::g.kk.amuw()

        );
        sql.Append(
            (string)global::g.kk.amux()

        );
        sql.Append(
            (string)global::g.kk.amuy()

        );
        sql.Append(
            (string)global::g.kk.amuz()

        );
        sql.Append(
            (string)global::g.kk.amva()

        );
        sql.Append(
            (string)global::g.kk.amvb()

        );
        sql.Append(
            (string)global::g.kk.amvc()

        );
        sql.Append(
            (string)global::g.kk.amvd()

        );
        sql.Append(
            (string)global::g.kk.amve()

        );
        sql.Append(
            (string)global::g.kk.amvf()

        );
        sql.Append(
            (string)global::g.kk.amvg()

        );
        sql.Append(
            (string)global::g.kk.amvh()

        );
        sql.Append(
            (string)global::g.kk.amvi()

        );
        sql.Append(
            (string)global::g.kk.amvj()

        );
        sql.Append(
            (string)global::g.kk.amvk()

        );
        sql.Append(
            (string)global::g.kk.zfh()

        );
        // The id appears here as a bare number and again later inside the amvn()/ydw() pair.
        sql.Append(
            id
        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.amvl()

        );
        sql.Append(
            (string)global::g.kk.amvm()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        // The id is wrapped between amvn() and ydw(); for id 3 this appends amvn() + "3" + ydw().
        sql.Append(
            (string)global::g.kk.amvn()
                + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(id)
            + global::g.kk.ydw()

        );
        sql.Append(
            (string)global::g.kk.zhs()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        // The timestamp is the last value before the closing ytg() fragment.
        sql.Append(
            (string)global::g.kk.zfi()
            + Microsoft.VisualBasic.DateAndTime.Now.ToString((string)global::g.kk.zfl())
            + global::g.kk.ydw()

        );
        sql.Append((string)global::g.kk.ytg());
        var result = sql.ToString();
        return result;
    }

    /// <summary>
    /// Builds the string for w.ac.TBL_BEN_EXAM from the id and the current time, with the remaining
    /// slots filled by zhq() and zhs() fragments; like CreateNyoExamInsertSql, it lets exceptions
    /// pass through unwrapped.
    /// </summary>
    private string CreateBenExamInsertSql(int id)
    {
        var sql = new System.Text.StringBuilder();
        sql.Append(
            (string)global::g.kk.zej() + global::w.ac.TBL_BEN_EXAM

        );
        sql.Append(
            (string)global::g.kk.amty()

        );
        sql.Append(
            (string)global::g.kk.amtz()

        );
        sql.Append(
            (string)global::g.kk.amua()

        );
        sql.Append(
            (string)global::g.kk.amub()

        );
        sql.Append(
            (string)global::g.kk.amuc()

        );
        sql.Append(
            (string)global::g.kk.amud()

        );
        sql.Append(
            (string)global::g.kk.amue()

        );
        sql.Append(
            (string)global::g.kk.amuf()

        );
        sql.Append(
            (string)global::g.kk.amug()

        );
        sql.Append(
            (string)global::g.kk.amuh()

        );
        sql.Append(
            (string)global::g.kk.amui()

        );
        sql.Append(
            (string)global::g.kk.amuj()

        );
        sql.Append(
            (string)global::g.kk.zfh()

        );
        // The id is the only caller-supplied value in this string.
        sql.Append(
            id
        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        // One zhs() fragment sits among the zhq() fragments; moving it would change which slot it
        // fills.
        sql.Append(
            (string)global::g.kk.zhs()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        sql.Append(
            (string)global::g.kk.zhq()

        );
        // Read at append time, so the string reflects the moment it was built.
        sql.Append(
            (string)global::g.kk.zfi()
            + Microsoft.VisualBasic.DateAndTime.Now.ToString((string)global::g.kk.zfl())
            + global::g.kk.ydw()

        );
        sql.Append((string)global::g.kk.ytg());
        var result = sql.ToString();
        return result;
    }

    /// <summary>
    /// Runs two commands on one connection, first against w.ac.TBL_PETDATA and then against
    /// w.ac.TBL_VISITOR, clears CurrentKarte.p in between, and reports success or failure in a
    /// message box.
    /// </summary>
    private void ResetButton_Click(object sender, System.EventArgs e)
    {
        try
        {
            // The connection is created outside the inner try and released in its finally, so it
            // is disposed whether or not either command throws.
            var connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
            try
            {
                connection.Open();
                var command = connection.CreateCommand();
                // Each command text is one table name placed between two g.kk fragments.
                command.CommandText = (string)global::g.kk.yyj() + global::w.ac.TBL_PETDATA + (string)global::g.kk.amtv();
                command.ExecuteNonQuery();
                // Cleared only after the first command succeeds; if that command throws, p keeps
                // its old value and the second command does not run.
                this.CurrentKarte.p = "";
                // The same command object is reused with new text; the two commands share no
                // transaction, so if the second fails, the effect of the first stays in place.
                command.CommandText = (string)global::g.kk.amtw() + global::w.ac.TBL_VISITOR + (string)global::g.kk.yqa();
                command.ExecuteNonQuery();
            }
            finally
            {
                connection.Dispose();
            }

            // Shown only after both commands have finished, with the caption from aias() and an
            // Asterisk icon.
            System.Windows.Forms.MessageBox.Show((string)global::g.kk.amtx(), (string)global::g.kk.aias(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk);
        }
        catch (global::System.Exception ex)
        {
            // Any failure, including a failed Open, ends here with only the exception message
            // shown.
            System.Windows.Forms.MessageBox.Show(ex.Message);
        }

    }

    /// <summary>
    /// Draws the amtu() text in black with the sending button's font at offset (8, 2) inside its
    /// client area; the sender must be a Button or the cast throws InvalidCastException.
    /// </summary>
    [System.Runtime.CompilerServices.SpecialName()]
    private static void ButtonCaption_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
    {
        var graphics = e.Graphics;
        var caption = (object)global::g.kk.amtu();
        var font = ((System.Windows.Forms.Button)sender).Font;
        var brush = System.Drawing.Brushes.Black;
        var location = new System.Drawing.Point(8, 2);
        graphics.DrawString((string)caption, font, brush, location);
    }

    /// <summary>
    /// Same drawing as ButtonCaption_Paint with the same text, but starting 48 pixels from the left
    /// instead of 8.
    /// </summary>
    [System.Runtime.CompilerServices.SpecialName()]
    private static void ButtonCaptionIndented_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
    {
        var graphics = e.Graphics;
        var caption = (object)global::g.kk.amtu();
        var font = ((System.Windows.Forms.Button)sender).Font;
        var brush = System.Drawing.Brushes.Black;
        var location = new System.Drawing.Point(48, 2);
        graphics.DrawString((string)caption, font, brush, location);
    }

    private partial class Thumbnail
    {
        /// <summary>
        /// The panel that hosts the thumbnail; it receives focus, paint, leave and key events and
        /// is exposed through PNL.
        /// </summary>
        private PanelEx panel;

        private global::System.Windows.Forms.PictureBox pictureBox;

        private global::System.Windows.Forms.Label dateLabel;

        private global::System.Windows.Forms.Panel perforationLeftPanel;

        private global::System.Windows.Forms.Panel perforationRightPanel;

        private global::System.Windows.Forms.Label errorLabel;

        /// <summary>
        /// Starts as "" and is changed only through the Name property.
        /// </summary>
        private string nameValue;

        private string dispType;

        /// <summary>
        /// Set to true when any of the three clickable controls is clicked, and otherwise changed
        /// only through the Perforation property; the constructor starts it as false.
        /// </summary>
        private bool perforation;

        public delegate void SelectThumbEventHandler(object? sender, global::System.EventArgs? e);

        /// <summary>
        /// Holds the subscribers of SelectThumb; the other two handler fields back DoubleClickThumb
        /// and MouseRightClickThumb the same way.
        /// </summary>
        private SelectThumbEventHandler? selectThumbHandler;

        public delegate void DoubleClickThumbEventHandler(object? sender, global::System.Windows.Forms.MouseEventArgs? e);

        private DoubleClickThumbEventHandler? doubleClickThumbHandler;

        public delegate void MouseRightClickThumbEventHandler(object? sender, global::System.EventArgs? e);

        private MouseRightClickThumbEventHandler? mouseRightClickThumbHandler;

        public event SelectThumbEventHandler? SelectThumb
        {
            // Synchronized makes each add and remove lock the Thumbnail instance, so concurrent
            // subscribe and unsubscribe calls cannot lose each other's update.
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                // Delegate.Combine with a null field returns the new handler alone, so the first
                // subscription needs no special case.
                this.selectThumbHandler = (SelectThumbEventHandler)global::System.Delegate.Combine(this.selectThumbHandler, value)!;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                // Delegate.Remove returns null when the last handler goes, so raisers must
                // null-check the field before invoking it.
                this.selectThumbHandler = (SelectThumbEventHandler)global::System.Delegate.Remove(this.selectThumbHandler, value)!;
            }
        }

        public event DoubleClickThumbEventHandler? DoubleClickThumb
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.doubleClickThumbHandler = (DoubleClickThumbEventHandler)global::System.Delegate.Combine(this.doubleClickThumbHandler, value)!;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.doubleClickThumbHandler = (DoubleClickThumbEventHandler)global::System.Delegate.Remove(this.doubleClickThumbHandler, value)!;
            }
        }

        public event MouseRightClickThumbEventHandler? MouseRightClickThumb
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.mouseRightClickThumbHandler = (MouseRightClickThumbEventHandler)global::System.Delegate.Combine(this.mouseRightClickThumbHandler, value)!;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.mouseRightClickThumbHandler = (MouseRightClickThumbEventHandler)global::System.Delegate.Remove(this.mouseRightClickThumbHandler, value)!;
            }
        }

        /// <summary>
        /// Takes already-created controls and attaches handlers to them, so the caller keeps them
        /// in its layout; the panel must actually be a PanelEx or the cast throws
        /// InvalidCastException.
        /// </summary>
        public Thumbnail(global::System.Windows.Forms.Panel pnl, global::System.Windows.Forms.PictureBox pbx, global::System.Windows.Forms.Label lbl_date, global::System.Windows.Forms.Panel pnl_parfo_L, global::System.Windows.Forms.Panel pnl_parfo_R, global::System.Windows.Forms.Label lbl_err)
        {
            this.nameValue = "";
            this.dispType = "";
            this.perforation = false;
            this.panel = (PanelEx)pnl;
            this.pictureBox = pbx;
            this.dateLabel = lbl_date;
            this.perforationLeftPanel = pnl_parfo_L;
            this.perforationRightPanel = pnl_parfo_R;
            this.errorLabel = lbl_err;
            this.panel.Paint += new global::System.Windows.Forms.PaintEventHandler(this.Panel_Paint);
            this.panel.Leave += new global::System.EventHandler(this.Panel_Leave);
            // A click on the panel, the picture or the date label all run Thumb_Click, so the
            // whole thumbnail acts as one click target.
            this.panel.Click += new global::System.EventHandler(this.Thumb_Click);
            this.pictureBox.Click += new global::System.EventHandler(this.Thumb_Click);
            this.dateLabel.Click += new global::System.EventHandler(this.Thumb_Click);
            this.dateLabel.MouseDown += new global::System.Windows.Forms.MouseEventHandler(this.DateLabel_MouseDown);
            // Double-clicks on the same three controls all raise DoubleClickThumb.
            this.panel.MouseDoubleClick += new global::System.Windows.Forms.MouseEventHandler(this.Thumb_MouseDoubleClick);
            this.pictureBox.MouseDoubleClick += new global::System.Windows.Forms.MouseEventHandler(this.Thumb_MouseDoubleClick);
            this.dateLabel.MouseDoubleClick += new global::System.Windows.Forms.MouseEventHandler(this.Thumb_MouseDoubleClick);
            // Lets the panel treat arrow keys as input keys instead of focus navigation.
            this.panel.PreviewKeyDown += new global::System.Windows.Forms.PreviewKeyDownEventHandler(this.Panel_PreviewKeyDown);
        }

        /// <summary>
        /// サムネールパネル
        /// </summary>
        public PanelEx PNL
        {
            get
            {
                return this.panel;
            }
        }

        /// <summary>
        /// サムネールピクチャーボックス
        /// </summary>
        public global::System.Windows.Forms.PictureBox PBX
        {
            get
            {
                return this.pictureBox;
            }
        }

        /// <summary>
        /// パネルラベル日付
        /// </summary>
        public global::System.Windows.Forms.Label LBL_DATE
        {
            get
            {
                return this.dateLabel;
            }
        }

        /// <summary>
        /// パーフォ
        /// </summary>
        public bool Perforation
        {
            get
            {
                return this.perforation;
            }

            set
            {
                this.perforation = value;
            }
        }

        /// <summary>
        /// エラーメッセージ
        /// </summary>
        public bool ErrMsg
        {
            get
            {
                // Reads and writes the label's Visible flag, not its text, so ClearTmb leaves this
                // value unchanged.
                return this.errorLabel.Visible;
            }

            set
            {
                this.errorLabel.Visible = value;
            }
        }

        /// <summary>
        /// サムネールパネルの値
        /// </summary>
        public string Name
        {
            get
            {
                return this.nameValue;
            }

            set
            {
                this.nameValue = value;
            }
        }

        /// <summary>
        /// 表示タイプ
        /// </summary>
        public string DispType
        {
            get
            {
                return this.dispType;
            }

            set
            {
                this.dispType = value;
            }
        }

        /// <summary>
        /// サムネールをクリアする
        /// </summary>
        public void ClearTmb()
        {
            // Empties the image and the error text; perforation and the label's visibility are
            // left as they are.
            this.pictureBox.Image = null;
            this.errorLabel.Text = "";
        }

        /// <summary>
        /// Moves keyboard focus to the wrapped panel.
        /// </summary>
        public void Focus()
        {
            this.panel.Focus();
        }

        /// <summary>
        /// Marks the thumbnail as selected, gives the panel focus, requests a repaint, then raises
        /// SelectThumb with this Thumbnail as sender whichever control was clicked.
        /// </summary>
        private void Thumb_Click(object? sender, global::System.EventArgs? e)
        {
            this.perforation = true;
            this.panel.Focus();
            // Invalidate schedules a repaint of the panel after the perforation flag has changed.
            this.panel.Invalidate();
            // Copying the field to a local first means an unsubscribe on another thread between
            // the null check and the call cannot leave a null to invoke.
            var handler = this.selectThumbHandler;
            if (handler != null)
            {
                handler(this, e);
            }
        }

        private void Thumb_MouseDoubleClick(object? sender, global::System.Windows.Forms.MouseEventArgs? e)
        {
            // Passes this Thumbnail as sender and the original mouse arguments, so subscribers can
            // read the button and position.
            var handler = this.doubleClickThumbHandler;

            if (handler != null)
            {
                handler(this, e);
            }
        }

        /// <summary>
        /// The PreviewKeyDown arguments are assumed non-null; only the four arrow keys are changed,
        /// and other keys keep the default handling.
        /// </summary>
        private void Panel_PreviewKeyDown(object? sender, global::System.Windows.Forms.PreviewKeyDownEventArgs? e)
        {
            if (e!.KeyCode == global::System.Windows.Forms.Keys.Left ||
                e.KeyCode == global::System.Windows.Forms.Keys.Right ||
                e.KeyCode == global::System.Windows.Forms.Keys.Up ||
                e.KeyCode == global::System.Windows.Forms.Keys.Down)
            {
                // Marking the key as an input key makes the panel receive KeyDown for it instead
                // of focus moving to another control.
                e.IsInputKey = true;
            }
        }
    }
}
