namespace g
{
    internal sealed partial class kk
    {
        /// <summary>
        /// Every accessor in this class follows one pattern: decode a fixed byte range of trw with
        /// the encoding held in trx, and return the result. The second argument is a byte offset
        /// and the third is a byte count, not a character count. Ranges are allowed to overlap, so
        /// editing bytes in trw can change more than one accessor. A new string is decoded on every
        /// call and nothing is cached. The return type is object, so callers must cast to string
        /// themselves.
        /// </summary>
        internal static object zbh()
        {
            // If trw or trx is null, or offset plus count runs past the end of trw, this throws
            // when called rather than when the class loads. For example, 164068 + 30 needs trw to
            // be at least 164098 bytes long.
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 164068, 30);
        }

        /// <summary>
        /// Each accessor is independent. Reordering or removing one does not shift the offsets of
        /// the others, because every offset is absolute within trw.
        /// </summary>
        internal static object zbi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 171118, 46);
        }

        /// <summary>
        /// This range, bytes 4708 to 4711, lies inside the range read by zie (4682 plus 30, ending
        /// before 4712). Both end on the same byte, so this text is the tail of zie's text.
        /// </summary>
        internal static object zbj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 4708, 4);
        }

        internal static object zbk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 60792, 4);
        }

        internal static object zbl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 21534, 2);
        }

        /// <summary>
        /// This starts at the same offset as zll (858, 4 bytes), so this 2-byte text is the leading
        /// part of zll's text.
        /// </summary>
        internal static object zbm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 858, 2);
        }

        internal static object zbn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 368234, 94);
        }

        internal static object zbo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 366120, 16);
        }

        /// <summary>
        /// Bytes 616 and 617 lie inside zib's range (604 plus 22, ending before 626). Changing them
        /// changes both accessors.
        /// </summary>
        internal static object zbp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616, 2);
        }

        internal static object zbq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 365788, 90);
        }

        /// <summary>
        /// zbw (364042, 16) sits inside this range, and both end before byte 364058. zbw's text is
        /// therefore the last 16 bytes of this one.
        /// </summary>
        internal static object zbr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 364036, 22);
        }

        internal static object zbs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 363524, 96);
        }

        internal static object zbt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 361954, 16);
        }

        internal static object zbu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 361542, 90);
        }

        internal static object zbv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 201854, 104);
        }

        /// <summary>
        /// This is the tail of zbr's range. Keep the end offset 364058 shared with zbr if either
        /// one is changed.
        /// </summary>
        internal static object zbw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 364042, 16);
        }

        internal static object zbx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 36950, 4);
        }

        internal static object zby()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 38734, 8);
        }

        internal static object zbz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 171668, 20);
        }

        /// <summary>
        /// This shares its start with zci (176408, 34 bytes), so this 30-byte text is a leading
        /// part of zci's text.
        /// </summary>
        internal static object zca()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 176408, 30);
        }

        internal static object zcb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 102726, 34);
        }

        internal static object zcc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 181868, 28);
        }

        /// <summary>
        /// This ends before byte 32630, and zcl starts at 32622, so the last 8 bytes here are also
        /// the first 8 bytes of zcl.
        /// </summary>
        internal static object zcd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 32598, 32);
        }

        internal static object zce()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 99836, 32);
        }

        internal static object zcf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 29492, 30);
        }

        internal static object zcg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 179028, 28);
        }

        internal static object zch()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 814, 2);
        }

        /// <summary>
        /// This is the same start as zca, with 4 more bytes read.
        /// </summary>
        internal static object zci()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 176408, 34);
        }

        internal static object zcj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 1002, 2);
        }

        internal static object zck()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 352, 8);
        }

        /// <summary>
        /// This partly overlaps the end of zcd's range (32598 plus 32), as described there.
        /// </summary>
        internal static object zcl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 32622, 12);
        }

        internal static object zcm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 190902, 16);
        }

        internal static object zcn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 190720, 20);
        }

        internal static object zco()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 190094, 20);
        }

        internal static object zcp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 189528, 50);
        }

        internal static object zcq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 189028, 12);
        }

        internal static object zcr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 188704, 30);
        }

        internal static object zcs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 349870, 38);
        }

        internal static object zct()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 193316, 12);
        }

        internal static object zcu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 192942, 48);
        }

        internal static object zcv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 192288, 38);
        }

        internal static object zcw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 191326, 38);
        }

        internal static object zcx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 216942, 18);
        }

        internal static object zcy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 194542, 8);
        }

        internal static object zcz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 194362, 6);
        }

        internal static object zda()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 194288, 4);
        }

        internal static object zdb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 195640, 52);
        }

        internal static object zdc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 194774, 14);
        }

        internal static object zdd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 197906, 40);
        }

        internal static object zde()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 421580, 20);
        }

        internal static object zdf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 421284, 32);
        }

        internal static object zdg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 197408, 24);
        }

        internal static object zdh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 196974, 18);
        }

        internal static object zdi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 196240, 20);
        }

        internal static object zdj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 72430, 8);
        }

        /// <summary>
        /// zdw (107892, 20) and zds (107916, 20) both lie inside this 132-byte range, which ends
        /// before 107986.
        /// </summary>
        internal static object zdk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 107854, 132);
        }

        internal static object zdl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 286850, 54);
        }

        internal static object zdm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 60050, 38);
        }

        internal static object zdn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 201190, 76);
        }

        internal static object zdo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 154444, 44);
        }

        internal static object zdp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 282394, 88);
        }

        internal static object zdq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 207792, 118);
        }

        internal static object zdr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 207422, 14);
        }

        /// <summary>
        /// This range, 107916 to 107935, is part of zdk's range.
        /// </summary>
        internal static object zds()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 107916, 20);
        }

        internal static object zdt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 506794, 130);
        }

        /// <summary>
        /// zdv (24474, 14) falls inside this range, which ends before 24502. Both end on the same
        /// byte.
        /// </summary>
        internal static object zdu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 24384, 118);
        }

        /// <summary>
        /// This is the tail of zdu's range.
        /// </summary>
        internal static object zdv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 24474, 14);
        }

        /// <summary>
        /// This range, 107892 to 107911, is part of zdk's range.
        /// </summary>
        internal static object zdw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 107892, 20);
        }

        internal static object zdx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 509218, 130);
        }

        internal static object zdy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 214396, 122);
        }

        /// <summary>
        /// This range, 212182 to 212199, lies inside zea's range (212076 plus 138, ending before
        /// 212214).
        /// </summary>
        internal static object zdz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 212182, 18);
        }

        /// <summary>
        /// zdz reads a slice from the middle of this range.
        /// </summary>
        internal static object zea()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 212076, 138);
        }

        internal static object zeb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 216502, 22);
        }

        internal static object zec()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 216128, 18);
        }

        internal static object zed()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 216002, 8);
        }

        internal static object zee()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 215878, 6);
        }

        /// <summary>
        /// This shares its start with zkm, which reads 52 bytes instead of 50.
        /// </summary>
        internal static object zef()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 194572, 50);
        }

        /// <summary>
        /// zjz (217544, 40) lies inside this range, which ends before 217590.
        /// </summary>
        internal static object zeg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 217534, 56);
        }

        internal static object zeh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 305514, 38);
        }

        internal static object zei()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 315162, 42);
        }

        internal static object zej()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 426362, 24);
        }

        internal static object zek()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 233270, 18);
        }

        internal static object zel()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 104690, 38);
        }

        internal static object zem()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 232272, 34);
        }

        internal static object zen()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 231500, 36);
        }

        internal static object zeo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 230688, 40);
        }

        internal static object zep()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 289294, 38);
        }

        internal static object zeq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 229362, 36);
        }

        internal static object zer()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 228770, 34);
        }

        internal static object zes()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 228056, 34);
        }

        internal static object zet()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 227494, 32);
        }

        /// <summary>
        /// This is the same start as zev, 4 bytes shorter, so it is a leading part of zev's text.
        /// </summary>
        internal static object zeu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 226420, 34);
        }

        internal static object zev()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 226420, 38);
        }

        internal static object zew()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 225750, 32);
        }

        internal static object zex()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 225392, 34);
        }

        internal static object zey()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 224672, 36);
        }

        internal static object zez()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 223296, 32);
        }

        internal static object zfa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 222738, 32);
        }

        internal static object zfb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 221996, 32);
        }

        /// <summary>
        /// This is the same start as zfd (220966, 40), so it is a leading part of that text.
        /// </summary>
        internal static object zfc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 220966, 36);
        }

        internal static object zfd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 220966, 40);
        }

        internal static object zfe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 564286, 38);
        }

        internal static object zff()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 219420, 40);
        }

        internal static object zfg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 218880, 36);
        }

        internal static object zfh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 350228, 20);
        }

        internal static object zfi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 14378, 6);
        }

        internal static object zfj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 217754, 10);
        }

        internal static object zfk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 1212, 4);
        }

        internal static object zfl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 65738, 28);
        }

        internal static object zfm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 3032, 2);
        }

        internal static object zfn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 241002, 36);
        }

        internal static object zfo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 240114, 30);
        }

        /// <summary>
        /// zgv reads the first 22 of these same 30 bytes.
        /// </summary>
        internal static object zfp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 239534, 30);
        }

        /// <summary>
        /// zgu reads the first 22 of these same 30 bytes.
        /// </summary>
        internal static object zfq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 82906, 30);
        }

        /// <summary>
        /// zgw reads the first 22 of these same 30 bytes.
        /// </summary>
        internal static object zfr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 83742, 30);
        }

        /// <summary>
        /// zhh reads the first 24 of these 32 bytes.
        /// </summary>
        internal static object zfs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 76024, 32);
        }

        internal static object zft()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 238132, 28);
        }

        /// <summary>
        /// zhi (20 bytes) and zhj (24 bytes) both start here, so all three share a leading part.
        /// </summary>
        internal static object zfu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 237624, 30);
        }

        /// <summary>
        /// zhk reads the first 22 of these 58 bytes.
        /// </summary>
        internal static object zfv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 237202, 58);
        }

        internal static object zfw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 266496, 30);
        }

        /// <summary>
        /// zhm reads the first 26 of these 34 bytes.
        /// </summary>
        internal static object zfx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 49084, 34);
        }

        /// <summary>
        /// zhn reads the first 30 of these 36 bytes.
        /// </summary>
        internal static object zfy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 234840, 36);
        }

        internal static object zfz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 48416, 40);
        }

        internal static object zga()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 258654, 24);
        }

        internal static object zgb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 22766, 30);
        }

        internal static object zgc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 2426, 22);
        }

        internal static object zgd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 98562, 16);
        }

        internal static object zge()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 57698, 22);
        }

        internal static object zgf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 97090, 20);
        }

        internal static object zgg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 94140, 16);
        }

        internal static object zgh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 93464, 30);
        }

        internal static object zgi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 28854, 24);
        }

        internal static object zgj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 92480, 26);
        }

        internal static object zgk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 91754, 22);
        }

        internal static object zgl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 50924, 30);
        }

        internal static object zgm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 90472, 22);
        }

        internal static object zgn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 194198, 22);
        }

        internal static object zgo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 255370, 30);
        }

        internal static object zgp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 254310, 30);
        }

        /// <summary>
        /// This is the same start as zgy (36 bytes), so it is a leading part of zgy's text.
        /// </summary>
        internal static object zgq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 248904, 22);
        }

        internal static object zgr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 253468, 80);
        }

        internal static object zgs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 252394, 56);
        }

        internal static object zgt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 175888, 22);
        }

        internal static object zgu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 82906, 22);
        }

        internal static object zgv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 239534, 22);
        }

        internal static object zgw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 83742, 22);
        }

        internal static object zgx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 249924, 28);
        }

        internal static object zgy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 248904, 36);
        }

        internal static object zgz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 248232, 20);
        }

        internal static object zha()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 80954, 32);
        }

        internal static object zhb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 80058, 36);
        }

        internal static object zhc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 79162, 36);
        }

        internal static object zhd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 78508, 36);
        }

        internal static object zhe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 13688, 42);
        }

        internal static object zhf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 50654, 24);
        }

        internal static object zhg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 244934, 22);
        }

        internal static object zhh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 76024, 24);
        }

        internal static object zhi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 237624, 20);
        }

        internal static object zhj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 237624, 24);
        }

        internal static object zhk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 237202, 22);
        }

        internal static object zhl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 242794, 22);
        }

        internal static object zhm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 49084, 26);
        }

        internal static object zhn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 234840, 30);
        }

        internal static object zho()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 6316, 4);
        }

        internal static object zhp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 163164, 6);
        }

        internal static object zhq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 83938, 8);
        }

        internal static object zhr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 241296, 12);
        }

        internal static object zhs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 37660, 6);
        }

        internal static object zht()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 270882, 18);
        }

        internal static object zhu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 502, 4);
        }

        internal static object zhv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 492, 4);
        }

        internal static object zhw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 128372, 42);
        }

        internal static object zhx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 284516, 34);
        }

        internal static object zhy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 283952, 72);
        }

        internal static object zhz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 32556, 16);
        }

        internal static object zia()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 114400, 36);
        }

        /// <summary>
        /// This range covers bytes 604 to 625 and contains zbp's range (616, 2).
        /// </summary>
        internal static object zib()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604, 22);
        }

        internal static object zic()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 14288, 22);
        }

        internal static object zid()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 8364, 34);
        }

        /// <summary>
        /// This range covers bytes 4682 to 4711 and contains zbj's range (4708, 4).
        /// </summary>
        internal static object zie()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 4682, 30);
        }

        internal static object zif()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 6728, 32);
        }

        internal static object zig()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 61844, 30);
        }

        internal static object zih()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 274712, 36);
        }

        internal static object zii()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 6104, 32);
        }

        internal static object zij()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 273254, 30);
        }

        internal static object zik()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 272960, 30);
        }

        internal static object zil()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 272314, 30);
        }

        internal static object zim()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 271924, 34);
        }

        internal static object zin()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 271174, 28);
        }

        internal static object zio()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 39804, 20);
        }

        internal static object ziq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 61242, 24);
        }

        internal static object zir()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 326632, 54);
        }

        internal static object zis()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 295376, 28);
        }

        internal static object zit()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 294996, 14);
        }

        internal static object ziu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 294806, 8);
        }

        internal static object ziv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 131092, 10);
        }

        internal static object ziw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 294526, 18);
        }

        internal static object zix()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 294272, 12);
        }

        internal static object ziy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 294092, 42);
        }

        internal static object ziz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 293420, 48);
        }

        /// <summary>
        /// This range ends before 53650, which is exactly where zjc begins. zjc, zje, zjf and zjg
        /// then follow as back-to-back 6-byte ranges (53650, 53656, 53662, 53668). Resizing any of
        /// them changes the boundaries of its neighbours.
        /// </summary>
        internal static object zja()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 53616, 34);
        }

        internal static object zjb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 292132, 6);
        }

        internal static object zjc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 53650, 6);
        }

        internal static object zjd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 293460, 6);
        }

        internal static object zje()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 53656, 6);
        }

        internal static object zjf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 53662, 6);
        }

        internal static object zjg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 53668, 6);
        }

        internal static object zjh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 302438, 2);
        }

        internal static object zji()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 29672, 2);
        }

        internal static object zjj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 302312, 2);
        }

        internal static object zjk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 862, 2);
        }

        internal static object zjl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 878, 2);
        }

        /// <summary>
        /// zjp reads 104 bytes from the same start, so this 46-byte text is a leading part of it.
        /// </summary>
        internal static object zjm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 300110, 46);
        }

        internal static object zjn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 301404, 48);
        }

        internal static object zjo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 543080, 16);
        }

        internal static object zjp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 300110, 104);
        }

        /// <summary>
        /// This range ends before 298850. zlg (299004) begins after it, so the two do not overlap.
        /// </summary>
        internal static object zjq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 298764, 86);
        }

        internal static object zjr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 296808, 10);
        }

        internal static object zjs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 1862, 6);
        }

        internal static object zjt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 36, 8);
        }

        internal static object zju()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 304506, 30);
        }

        internal static object zjv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 304058, 38);
        }

        internal static object zjw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 303212, 40);
        }

        internal static object zjx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 273680, 64);
        }

        internal static object zjy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 202356, 40);
        }

        /// <summary>
        /// This lies inside zeg's range (217534 plus 56).
        /// </summary>
        internal static object zjz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 217544, 40);
        }

        internal static object zka()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 373422, 20);
        }

        internal static object zkb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 308680, 18);
        }

        internal static object zkc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 309094, 18);
        }

        internal static object zkd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 15872, 4);
        }

        internal static object zke()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 318034, 134);
        }

        internal static object zkf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 15454, 44);
        }

        internal static object zkg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 212316, 22);
        }

        internal static object zkh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 10134, 26);
        }

        internal static object zki()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 31614, 4);
        }

        internal static object zkj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 407938, 94);
        }

        internal static object zkk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 320762, 38);
        }

        internal static object zkl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 126056, 12);
        }

        /// <summary>
        /// This is the same start as zef, with 2 more bytes read.
        /// </summary>
        internal static object zkm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 194572, 52);
        }

        internal static object zkn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 325172, 20);
        }

        internal static object zko()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 19568, 6);
        }

        internal static object zkp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 19060, 6);
        }

        internal static object zkq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 78190, 34);
        }

        internal static object zkr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 327536, 58);
        }

        internal static object zks()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 326578, 54);
        }

        internal static object zkt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 325776, 36);
        }

        internal static object zku()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 325296, 12);
        }

        internal static object zkv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 329114, 18);
        }

        internal static object zkw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 149580, 14);
        }

        internal static object zkx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 41984, 8);
        }

        internal static object zky()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 297220, 22);
        }

        internal static object zkz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 336794, 104);
        }

        internal static object zla()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 68534, 34);
        }

        internal static object zlb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 23926, 20);
        }

        internal static object zlc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 334702, 10);
        }

        internal static object zld()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 4258, 20);
        }

        internal static object zle()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 561660, 20);
        }

        internal static object zlf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 24068, 12);
        }

        internal static object zlg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 299004, 10);
        }

        internal static object zlh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 333200, 32);
        }

        internal static object zli()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 332602, 66);
        }

        internal static object zlj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 21912, 14);
        }

        internal static object zlk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 44438, 12);
        }

        /// <summary>
        /// This shares its start with zbm, which reads only the first 2 of these bytes.
        /// </summary>
        internal static object zll()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 858, 4);
        }

        internal static object zlm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 48088, 14);
        }

        internal static object zln()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 407418, 14);
        }

        /// <summary>
        /// With a multi-byte encoding, a range that begins or ends in the middle of a character
        /// decodes to replacement characters rather than throwing. Every offset and count in this
        /// class must therefore fall on character boundaries of the data in trw.
        /// </summary>
        internal static object zlo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 65092, 10);
        }
    }
}
