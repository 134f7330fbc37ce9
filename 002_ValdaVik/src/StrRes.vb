' StrRes: the DM postcard's file, column, field and message texts (FormDmPostCard); the numbered columns, values,
' fields, metafiles and script lines read the hidden table W.ap.
Partial Friend Class StrRes
    ''' <summary>
    ''' A single ASCII space, not a full-width one, so joining two address parts with it adds
    ''' exactly one character between them.
    ''' </summary>
    Friend Shared ReadOnly Property AddressSeparator() As String
        Get
            Return " "
        End Get
    End Property
    ''' <summary>
    ''' Lower-case column names like this one are fixed literals, so a renamed database column has
    ''' to be changed in the getter itself.
    ''' </summary>
    Friend Shared ReadOnly Property ColAddress() As String
        Get
            Return "clinic_addr"
        End Get
    End Property
    ''' <summary>
    ''' Two separate image column names, logo and img, are kept as distinct properties, and neither
    ''' getter falls back to the other.
    ''' </summary>
    Friend Shared ReadOnly Property ColLogoImageA() As String
        Get
            Return "logo"
        End Get
    End Property
    Friend Shared ReadOnly Property ColLogoImageB() As String
        Get
            Return "img"
        End Get
    End Property
    ''' <summary>
    ''' This returns only a column name and reads no data, so nothing here chooses between the two
    ''' image columns above.
    ''' </summary>
    Friend Shared ReadOnly Property ColLogoSwitch() As String
        Get
            Return "logo_variable"
        End Get
    End Property
    Friend Shared ReadOnly Property ColPostcode() As String
        Get
            Return "postcode"
        End Get
    End Property
    ''' <summary>
    ''' The dm_image and dm_text column names share the dm_ prefix, while DmColImage further down
    ''' uses a different spelling and casing.
    ''' </summary>
    Friend Shared ReadOnly Property ColSettingImage() As String
        Get
            Return "dm_image"
        End Get
    End Property
    Friend Shared ReadOnly Property ColSettingText() As String
        Get
            Return "dm_text"
        End Get
    End Property
    ''' <summary>
    ''' This is a clinic_ column name like ColAddress; TelPrefix further down is separate label text
    ''' and not part of this name.
    ''' </summary>
    Friend Shared ReadOnly Property ColTel() As String
        Get
            Return "clinic_tel"
        End Get
    End Property
    ''' <summary>
    ''' Unlike the literal columns above, the fifteen numbered DmCol properties call W.ap on every
    ''' read, so this class caches nothing and gives whatever W.ap returns at that moment.
    ''' </summary>
    Friend Shared ReadOnly Property DmCol01() As String
        Get
            Return Global.W.ap.DmCol01()
        End Get
    End Property
    Friend Shared ReadOnly Property DmCol02() As String
        Get
            Return Global.W.ap.DmCol02()
        End Get
    End Property
    Friend Shared ReadOnly Property DmCol03() As String
        Get
            Return Global.W.ap.DmCol03()
        End Get
    End Property
    Friend Shared ReadOnly Property DmCol04() As String
        Get
            Return Global.W.ap.DmCol04()
        End Get
    End Property
    Friend Shared ReadOnly Property DmCol05() As String
        Get
            Return Global.W.ap.DmCol05()
        End Get
    End Property
    Friend Shared ReadOnly Property DmCol06() As String
        Get
            Return Global.W.ap.DmCol06()
        End Get
    End Property
    Friend Shared ReadOnly Property DmCol07() As String
        Get
            Return Global.W.ap.DmCol07()
        End Get
    End Property
    Friend Shared ReadOnly Property DmCol08() As String
        Get
            Return Global.W.ap.DmCol08()
        End Get
    End Property
    Friend Shared ReadOnly Property DmCol09() As String
        Get
            Return Global.W.ap.DmCol09()
        End Get
    End Property
    Friend Shared ReadOnly Property DmCol10() As String
        Get
            Return Global.W.ap.DmCol10()
        End Get
    End Property
    Friend Shared ReadOnly Property DmCol11() As String
        Get
            Return Global.W.ap.DmCol11()
        End Get
    End Property
    Friend Shared ReadOnly Property DmCol12() As String
        Get
            Return Global.W.ap.DmCol12()
        End Get
    End Property
    Friend Shared ReadOnly Property DmCol13() As String
        Get
            Return Global.W.ap.DmCol13()
        End Get
    End Property
    Friend Shared ReadOnly Property DmCol14() As String
        Get
            Return Global.W.ap.DmCol14()
        End Get
    End Property
    Friend Shared ReadOnly Property DmCol15() As String
        Get
            Return Global.W.ap.DmCol15()
        End Get
    End Property
    ''' <summary>
    ''' A mixed-case literal, DmImage, distinct from the lower-case dm_image column name in
    ''' ColSettingImage.
    ''' </summary>
    Friend Shared ReadOnly Property DmColImage() As String
        Get
            Return "DmImage"
        End Get
    End Property
    ''' <summary>
    ''' Each sample text is forwarded to the W.ap member of the same name, with no change to the
    ''' returned text.
    ''' </summary>
    Friend Shared ReadOnly Property DmSampleText1() As String
        Get
            Return Global.W.ap.DmSampleText1()
        End Get
    End Property
    Friend Shared ReadOnly Property DmSampleText5() As String
        Get
            Return Global.W.ap.DmSampleText5()
        End Get
    End Property
    ''' <summary>
    ''' Like the DmCol properties, the ten DmValue properties forward directly; with fifteen columns
    ''' and ten values, the numbers do not pair up one to one.
    ''' </summary>
    Friend Shared ReadOnly Property DmValue01() As String
        Get
            Return Global.W.ap.DmValue01()
        End Get
    End Property
    Friend Shared ReadOnly Property DmValue02() As String
        Get
            Return Global.W.ap.DmValue02()
        End Get
    End Property
    Friend Shared ReadOnly Property DmValue03() As String
        Get
            Return Global.W.ap.DmValue03()
        End Get
    End Property
    Friend Shared ReadOnly Property DmValue04() As String
        Get
            Return Global.W.ap.DmValue04()
        End Get
    End Property
    Friend Shared ReadOnly Property DmValue05() As String
        Get
            Return Global.W.ap.DmValue05()
        End Get
    End Property
    Friend Shared ReadOnly Property DmValue06() As String
        Get
            Return Global.W.ap.DmValue06()
        End Get
    End Property
    Friend Shared ReadOnly Property DmValue07() As String
        Get
            Return Global.W.ap.DmValue07()
        End Get
    End Property
    Friend Shared ReadOnly Property DmValue08() As String
        Get
            Return Global.W.ap.DmValue08()
        End Get
    End Property
    Friend Shared ReadOnly Property DmValue09() As String
        Get
            Return Global.W.ap.DmValue09()
        End Get
    End Property
    Friend Shared ReadOnly Property DmValue10() As String
        Get
            Return Global.W.ap.DmValue10()
        End Get
    End Property
    ''' <summary>
    ''' The two common values are forwarded the same way and carry no number that ties them to a
    ''' DmCol property.
    ''' </summary>
    Friend Shared ReadOnly Property DmValueCommon1() As String
        Get
            Return Global.W.ap.DmValueCommon1()
        End Get
    End Property
    Friend Shared ReadOnly Property DmValueCommon2() As String
        Get
            Return Global.W.ap.DmValueCommon2()
        End Get
    End Property
    ''' <summary>
    ''' These Fld literals return text equal to their own property name, e.g. FldAddress1 gives
    ''' "FldAddress1", so renaming a property does not rename the field it names.
    ''' </summary>
    Friend Shared ReadOnly Property FldAddress1() As String
        Get
            Return "FldAddress1"
        End Get
    End Property
    Friend Shared ReadOnly Property FldAddress2() As String
        Get
            Return "FldAddress2"
        End Get
    End Property
    Friend Shared ReadOnly Property FldClinicAddress() As String
        Get
            Return "FldClinicAddress"
        End Get
    End Property
    Friend Shared ReadOnly Property FldClinicLogo() As String
        Get
            Return "FldClinicLogo"
        End Get
    End Property
    Friend Shared ReadOnly Property FldClinicTel() As String
        Get
            Return "FldClinicTel"
        End Get
    End Property
    Friend Shared ReadOnly Property FldDivideLine() As String
        Get
            Return "FldDivideLine"
        End Get
    End Property
    ''' <summary>
    ''' The five FldDm names are not literals; they come from W.ap on every read, unlike the fixed
    ''' Fld names around them.
    ''' </summary>
    Friend Shared ReadOnly Property FldDm1() As String
        Get
            Return Global.W.ap.FldDm1()
        End Get
    End Property
    Friend Shared ReadOnly Property FldDm2() As String
        Get
            Return Global.W.ap.FldDm2()
        End Get
    End Property
    Friend Shared ReadOnly Property FldDm3() As String
        Get
            Return Global.W.ap.FldDm3()
        End Get
    End Property
    Friend Shared ReadOnly Property FldDm4() As String
        Get
            Return Global.W.ap.FldDm4()
        End Get
    End Property
    Friend Shared ReadOnly Property FldDm5() As String
        Get
            Return Global.W.ap.FldDm5()
        End Get
    End Property
    Friend Shared ReadOnly Property FldPostcodeCap() As String
        Get
            Return "FldPostcodeCap"
        End Get
    End Property
    ''' <summary>
    ''' This is the one Fld literal whose text differs from its property name: it returns
    ''' "FldPostcode", without the Prefix part.
    ''' </summary>
    Friend Shared ReadOnly Property FldPostcodePrefix() As String
        Get
            Return "FldPostcode"
        End Get
    End Property
    Friend Shared ReadOnly Property FldPostpaid() As String
        Get
            Return "FldPostpaid"
        End Get
    End Property
    ''' <summary>
    ''' Same base text as ReportName, with the .xml extension added; a plain file name with no
    ''' folder part.
    ''' </summary>
    Friend Shared ReadOnly Property LayoutFileName() As String
        Get
            Return "DmPostCard.xml"
        End Get
    End Property
    ''' <summary>
    ''' A fixed PNG file name with no folder part, so every save into one folder uses this single
    ''' name.
    ''' </summary>
    Friend Shared ReadOnly Property LogoSaveFileName() As String
        Get
            Return "clinic_logo.png"
        End Get
    End Property
    ''' <summary>
    ''' Four metafile names, each read from W.ap on every access.
    ''' </summary>
    Friend Shared ReadOnly Property MetafileName1() As String
        Get
            Return Global.W.ap.MetafileName1()
        End Get
    End Property
    Friend Shared ReadOnly Property MetafileName2() As String
        Get
            Return Global.W.ap.MetafileName2()
        End Get
    End Property
    Friend Shared ReadOnly Property MetafileName3() As String
        Get
            Return Global.W.ap.MetafileName3()
        End Get
    End Property
    Friend Shared ReadOnly Property MetafileName4() As String
        Get
            Return Global.W.ap.MetafileName4()
        End Get
    End Property
    ''' <summary>
    ''' The prefix ends with an opening corner bracket and the suffix starts with the closing one,
    ''' so a message built as prefix, file name, suffix shows the name inside the brackets.
    ''' </summary>
    Friend Shared ReadOnly Property NotFoundMessagePrefix() As String
        Get
            Return "レイアウトファイル「"
        End Get
    End Property
    Friend Shared ReadOnly Property NotFoundMessageSuffix() As String
        Get
            Return "」が見つかりません。"
        End Get
    End Property
    ''' <summary>
    ''' The five script lines are forwarded to W.ap, each read fresh on every access.
    ''' </summary>
    Friend Shared ReadOnly Property OnPrintScript1() As String
        Get
            Return Global.W.ap.OnPrintScript1()
        End Get
    End Property
    Friend Shared ReadOnly Property OnPrintScript2() As String
        Get
            Return Global.W.ap.OnPrintScript2()
        End Get
    End Property
    Friend Shared ReadOnly Property OnPrintScript3() As String
        Get
            Return Global.W.ap.OnPrintScript3()
        End Get
    End Property
    Friend Shared ReadOnly Property OnPrintScript4() As String
        Get
            Return Global.W.ap.OnPrintScript4()
        End Get
    End Property
    Friend Shared ReadOnly Property OnPrintScript5() As String
        Get
            Return Global.W.ap.OnPrintScript5()
        End Get
    End Property
    ''' <summary>
    ''' PostcodeMark is a single character, the postal mark, and PostcodeSeparator below is a plain
    ''' ASCII hyphen rather than a full-width one.
    ''' </summary>
    Friend Shared ReadOnly Property PostcodeMark() As String
        Get
            Return "〒"
        End Get
    End Property
    Friend Shared ReadOnly Property PostcodeSeparator() As String
        Get
            Return "-"
        End Get
    End Property
    ''' <summary>
    ''' A registry value name only, with no key path; the key it is read under is not part of this
    ''' string.
    ''' </summary>
    Friend Shared ReadOnly Property RegKeyImageFolder() As String
        Get
            Return "ImageFolder"
        End Get
    End Property
    ''' <summary>
    ''' Equal to LayoutFileName without its .xml extension.
    ''' </summary>
    Friend Shared ReadOnly Property ReportName() As String
        Get
            Return "DmPostCard"
        End Get
    End Property
    ''' <summary>
    ''' vbCrLf is two characters, carriage return then line feed, which is the same break
    ''' MakePrintData splits printed text on.
    ''' </summary>
    Friend Shared ReadOnly Property ScriptNewLine() As String
        Get
            Return vbCrLf
        End Get
    End Property
    ''' <summary>
    ''' Ends in a space so a table name can be appended directly, e.g. "SELECT * FROM " &amp; "T"
    ''' gives "SELECT * FROM T"; same text as CommonModule.SQL_SELECT_ALL.
    ''' </summary>
    Friend Shared ReadOnly Property SqlSelectAllFrom() As String
        Get
            Return "SELECT * FROM "
        End Get
    End Property
    ''' <summary>
    ''' Ends in a space, so "TEL " &amp; "123" keeps one space between the label and the number.
    ''' </summary>
    Friend Shared ReadOnly Property TelPrefix() As String
        Get
            Return "TEL "
        End Get
    End Property
    ''' <summary>
    ''' The full type name of String, the same text GetType(String).FullName returns, written out as
    ''' a literal.
    ''' </summary>
    Friend Shared ReadOnly Property TypeNameString() As String
        Get
            Return "System.String"
        End Get
    End Property
    ''' <summary>
    ''' A fixed Japanese caption with no formatting placeholders.
    ''' </summary>
    Friend Shared ReadOnly Property WarningCaption() As String
        Get
            Return "警告"
        End Get
    End Property
End Class
