' My.Resources.Resources: the names the prevention masters use. The readable names hold their own text (the
' rabies notice comments' SQL pieces and MST_PRT_SETTING columns, messages); the obfuscated names read the
' hidden string table W.ap.
Namespace Global.ValdaVik.My.Resources

    Partial Friend Module Resources
        ''' <summary>
        ''' From here through gkv, each property has the same name as a W.ap member and returns that
        ''' member's result. The getter makes the call on every read, so this module stores nothing.
        ''' Any exception or Nothing from W.ap reaches the caller unchanged.
        ''' </summary>
        Friend ReadOnly Property bvd() As String
            Get
                Return Global.W.ap.bvd()
            End Get
        End Property
        ''' <summary>
        ''' Each property calls the W.ap member of the same name, and that call is bound at compile
        ''' time. Renaming or removing either side therefore stops the build instead of failing
        ''' while the program runs.
        ''' </summary>
        Friend ReadOnly Property gm() As String
            Get
                Return Global.W.ap.gm()
            End Get
        End Property
        Friend ReadOnly Property gp() As String
            Get
                Return Global.W.ap.gp()
            End Get
        End Property
        ''' <summary>
        ''' These properties sit in a Module, so they are shared without being declared Shared. By
        ''' VB module rules, this one is reachable as My.Resources.gjo as well as
        ''' My.Resources.Resources.gjo.
        ''' </summary>
        Friend ReadOnly Property gjo() As String
            Get
                Return Global.W.ap.gjo()
            End Get
        End Property
        Friend ReadOnly Property gjp() As String
            Get
                Return Global.W.ap.gjp()
            End Get
        End Property
        Friend ReadOnly Property gjq() As String
            Get
                Return Global.W.ap.gjq()
            End Get
        End Property
        Friend ReadOnly Property gjr() As String
            Get
                Return Global.W.ap.gjr()
            End Get
        End Property
        Friend ReadOnly Property gjs() As String
            Get
                Return Global.W.ap.gjs()
            End Get
        End Property
        Friend ReadOnly Property gjt() As String
            Get
                Return Global.W.ap.gjt()
            End Get
        End Property
        Friend ReadOnly Property gjv() As String
            Get
                Return Global.W.ap.gjv()
            End Get
        End Property
        Friend ReadOnly Property gjx() As String
            Get
                Return Global.W.ap.gjx()
            End Get
        End Property
        Friend ReadOnly Property gjz() As String
            Get
                Return Global.W.ap.gjz()
            End Get
        End Property
        ''' <summary>
        ''' None of these properties takes an argument, so the returned text is the same for every
        ''' caller. Any formatting or joining with data happens after the read.
        ''' </summary>
        Friend ReadOnly Property gkb() As String
            Get
                Return Global.W.ap.gkb()
            End Get
        End Property
        Friend ReadOnly Property gkd() As String
            Get
                Return Global.W.ap.gkd()
            End Get
        End Property
        Friend ReadOnly Property gkf() As String
            Get
                Return Global.W.ap.gkf()
            End Get
        End Property
        Friend ReadOnly Property gkh() As String
            Get
                Return Global.W.ap.gkh()
            End Get
        End Property
        Friend ReadOnly Property gkj() As String
            Get
                Return Global.W.ap.gkj()
            End Get
        End Property
        Friend ReadOnly Property gkk() As String
            Get
                Return Global.W.ap.gkk()
            End Get
        End Property
        Friend ReadOnly Property gkl() As String
            Get
                Return Global.W.ap.gkl()
            End Get
        End Property
        Friend ReadOnly Property gkm() As String
            Get
                Return Global.W.ap.gkm()
            End Get
        End Property
        ''' <summary>
        ''' Reading a property twice calls W.ap twice. Where one value is needed many times in a
        ''' loop, read it once into a local.
        ''' </summary>
        Friend ReadOnly Property gkn() As String
            Get
                Return Global.W.ap.gkn()
            End Get
        End Property
        Friend ReadOnly Property gko() As String
            Get
                Return Global.W.ap.gko()
            End Get
        End Property
        Friend ReadOnly Property gkp() As String
            Get
                Return Global.W.ap.gkp()
            End Get
        End Property
        Friend ReadOnly Property gkr() As String
            Get
                Return Global.W.ap.gkr()
            End Get
        End Property
        Friend ReadOnly Property gkt() As String
            Get
                Return Global.W.ap.gkt()
            End Get
        End Property
        Friend ReadOnly Property gku() As String
            Get
                Return Global.W.ap.gku()
            End Get
        End Property
        Friend ReadOnly Property gkv() As String
            Get
                Return Global.W.ap.gkv()
            End Get
        End Property
        ''' <summary>
        ''' The message says the entered fee code is not in the fee master. It has no placeholder,
        ''' so the rejected code itself never appears in the message.
        ''' </summary>
        Friend ReadOnly Property E022() As String
            Get
                Return "入力された料金コードは料金マスタにありません。"
            End Get
        End Property
        ''' <summary>
        ''' ErrorText and powerDisp return the same word, "Error", but they are separate literals.
        ''' Editing one leaves the other unchanged.
        ''' </summary>
        Friend ReadOnly Property ErrorText() As String
            Get
                Return "エラー"
            End Get
        End Property
        ''' <summary>
        ''' Returns the word "Confirmation". It pairs with kakunin_hors, which asks the yes/no
        ''' question.
        ''' </summary>
        Friend ReadOnly Property FORM_TITLE_cfm() As String
            Get
                Return "確認"
            End Get
        End Property
        ''' <summary>
        ''' The trailing space lets a table name be appended directly, so "SELECT * FROM " &amp;
        ''' "MST_PRT_SETTING" gives a valid statement. No row filter is added here.
        ''' </summary>
        Friend ReadOnly Property PvntKyokenDisp() As String
            Get
                Return "SELECT * FROM "
            End Get
        End Property
        ''' <summary>
        ''' Worked build: PvntKyokenTourokU_ &amp; "MST_PRT_SETTING" &amp; PvntKyokenTourokU_2 &amp;
        ''' jissi_type_3 &amp; "1" &amp; jissi_type_4 &amp; "abc" &amp; daiiti_comma gives "UPDATE
        ''' MST_PRT_SETTING SET jissi_type_0 = 1, jissi_type_1 = N'abc'".
        ''' </summary>
        Friend ReadOnly Property PvntKyokenTourokU_() As String
            Get
                Return "UPDATE "
            End Get
        End Property
        ''' <summary>
        ''' The space on each side keeps the table name and the first column name from running
        ''' together.
        ''' </summary>
        Friend ReadOnly Property PvntKyokenTourokU_2() As String
            Get
                Return " SET "
            End Get
        End Property
        Friend ReadOnly Property WHERE_type_2() As String
            Get
                ' 印刷設定は1行だけなので条件は付けない
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' Despite its name, this returns a single quote, not a comma. It closes the N' literal
        ''' opened by jissi_type_4, jissi_hosoku_2, yobi_1 and yobi_2. Without it the statement
        ''' holds an unterminated string and will not parse.
        ''' </summary>
        Friend ReadOnly Property daiiti_comma() As String
            Get
                Return "'"
            End Get
        End Property
        ''' <summary>
        ''' This piece targets jissi_hosoku_1 and opens no quote, so the value after it goes in as
        ''' written: a number, or text the caller quotes itself. Note that jissi_hosoku_2 targets
        ''' jissi_hosoku_0, so property names here do not match the columns they set.
        ''' </summary>
        Friend ReadOnly Property hosoku_1() As String
            Get
                Return ", jissi_hosoku_1 = "
            End Get
        End Property
        ''' <summary>
        ''' This and the other bare column-name properties return just the name. Unlike the SET
        ''' pieces, they carry no comma, equals sign or quote.
        ''' </summary>
        Friend ReadOnly Property jissi_hosoku_0() As String
            Get
                Return "jissi_hosoku_0"
            End Get
        End Property
        Friend ReadOnly Property jissi_hosoku_1() As String
            Get
                Return "jissi_hosoku_1"
            End Get
        End Property
        ''' <summary>
        ''' Despite its name, this sets jissi_hosoku_0 and opens a Unicode literal with N'. Because
        ''' it starts with a comma, it cannot be the first assignment after SET.
        ''' </summary>
        Friend ReadOnly Property jissi_hosoku_2() As String
            Get
                Return ", jissi_hosoku_0 = N'"
            End Get
        End Property
        Friend ReadOnly Property jissi_type_0() As String
            Get
                Return "jissi_type_0"
            End Get
        End Property
        Friend ReadOnly Property jissi_type_1() As String
            Get
                Return "jissi_type_1"
            End Get
        End Property
        Friend ReadOnly Property jissi_type_2() As String
            Get
                Return "jissi_type_2"
            End Get
        End Property
        ''' <summary>
        ''' Despite its name, this sets jissi_type_0. It is the only SET piece without a leading ",
        ''' ", so it must come directly after PvntKyokenTourokU_2, and every other piece must follow
        ''' it.
        ''' </summary>
        Friend ReadOnly Property jissi_type_3() As String
            Get
                Return "jissi_type_0 = "
            End Get
        End Property
        ''' <summary>
        ''' The N prefix makes SQL Server read the literal as Unicode, so Japanese text is kept as
        ''' entered rather than narrowed to a code page. Inside the literal, a single quote must be
        ''' written twice, as T-SQL requires.
        ''' </summary>
        Friend ReadOnly Property jissi_type_4() As String
            Get
                Return ", jissi_type_1 = N'"
            End Get
        End Property
        ''' <summary>
        ''' Sets jissi_type_2 with no opening quote, so the value after it goes in unquoted, as with
        ''' jissi_type_3.
        ''' </summary>
        Friend ReadOnly Property jissi_type_5() As String
            Get
                Return ", jissi_type_2 = "
            End Get
        End Property
        Friend ReadOnly Property jissi_yobi_1() As String
            Get
                Return "jissi_yobi_1"
            End Get
        End Property
        Friend ReadOnly Property jissi_yobi_2() As String
            Get
                Return "jissi_yobi_2"
            End Get
        End Property
        ''' <summary>
        ''' Asks whether to register the contact-slip comment. It ends with a question mark, which
        ''' suits a yes/no prompt.
        ''' </summary>
        Friend ReadOnly Property kakunin_hors() As String
            Get
                Return "連絡票のコメントを登録します。よろしいですか？"
            End Get
        End Property
        ''' <summary>
        ''' Says the contact-slip comment could not be registered. The trailing vbCrLf means any
        ''' text concatenated after it starts on a new line.
        ''' </summary>
        Friend ReadOnly Property kyoken_hensh_er() As String
            Get
                Return "連絡票のコメントを登録できませんでした。" & vbCrLf
            End Get
        End Property
        Friend ReadOnly Property powerDisp() As String
            Get
                Return "エラー"
            End Get
        End Property
        ''' <summary>
        ''' The first sentence says the rabies vaccination was postponed on the veterinarian's
        ''' judgment. The next property says it was not given for the reason stated above, so that
        ''' sentence only reads correctly after a reason has been printed.
        ''' </summary>
        Friend ReadOnly Property sys_common_ab_title() As String
            Get
                Return "狂犬病予防注射は、獣医師の判断により延期しました。"
            End Get
        End Property
        Friend ReadOnly Property sys_common_kyoken_title() As String
            Get
                Return "狂犬病予防注射は、上記の理由により実施しませんでした。"
            End Get
        End Property
        ''' <summary>
        ''' yobi_1 and yobi_2 open N' literals for jissi_yobi_1 and jissi_yobi_2. Each one needs
        ''' daiiti_comma after its value, and both start with ", ", so they can only follow
        ''' jissi_type_3.
        ''' </summary>
        Friend ReadOnly Property yobi_1() As String
            Get
                Return ", jissi_yobi_1 = N'"
            End Get
        End Property
        Friend ReadOnly Property yobi_2() As String
            Get
                Return ", jissi_yobi_2 = N'"
            End Get
        End Property
    End Module

End Namespace
