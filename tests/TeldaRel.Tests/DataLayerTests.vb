Imports TeldaRel

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' FreshDatabase writes shared Constanta fields, including the connection string, which is why the
''' assembly attribute above runs the tests one at a time.
''' </summary>
Public Class DataLayerTests
    Private ReadOnly db As New FreshDatabase()

    Private Sub AddContact(no As String, name As String, Optional var1 As String = "")
        ' The ? placeholders are positional, so values bind in the order given, group code first.
        db.Exec("INSERT INTO tbContacts (fstGroupCode,fstMobileNo,fstContactName,fstVar1) VALUES (?,?,?,?)", "FRIENDS", no, name, var1)
    End Sub

    <Fact>
    Public Sub GetRealContentFillsContactTagsAndVariablesAndDropsUnknownTags()
        AddContact("+62811000111", "Budi", "Gold")
        db.Exec("INSERT INTO tbVariables (fstVariable,fstContent) VALUES (?,?)", "SHOP", "Jl. Merdeka 1")
        ' Tags are matched in capitals. <NAME> and <MOBILENO> come from the contact, <F1> from its
        ' first variable field, <SHOP> from the variables table, and the unknown <NOPE> is
        ' removed.
        Dim text = QuabelixFormat.GetRealContent("Hi <NAME> (<MOBILENO>), <F1> member at <SHOP><NOPE>!", "+62811000111")
        Assert.Equal("Hi Budi (+62811000111), Gold member at Jl. Merdeka 1!", text)
        db.Exec("INSERT INTO tbContacts (fstMobileNo) VALUES ('+62811000444')")
        ' A contact row with a null name and variable gives empty text for both tags, not an
        ' error.
        Assert.Equal("Hi , !", QuabelixFormat.GetRealContent("Hi <NAME>, <F1>!", "+62811000444"))
    End Sub

    <Fact>
    Public Sub GetContactNameFindsStoredNameOrGivesQuestionMarks()
        AddContact("+62811000222", "Sari")
        Assert.Equal("Sari", General.getContactName("+62811000222"))
        Assert.Equal("???", General.getContactName("+62899999999"))
        db.Exec("INSERT INTO tbContacts (fstMobileNo) VALUES ('+62811000444')")
        ' A stored row with no name gives "???", just like an unknown number.
        Assert.Equal("???", General.getContactName("+62811000444"))
    End Sub

    <Fact>
    Public Sub GetValidMobileNoPrefixesCountryCodeKeepsPlusAndDropsOtherCharacters()
        Constanta.cCountryCode = "62"
        ' The country code is put in front of the digits as they are, so the leading 0 stays:
        ' "0812 34-5" gives 620812345.
        Assert.Equal("620812345", QuabelixFormat.GetValidMobileNo("0812 34-5"))
        ' Only a leading plus is kept; spaces, brackets and the trailing plus are dropped.
        Assert.Equal("+62812345", QuabelixFormat.GetValidMobileNo("+62 (812) 345+"))
        Assert.Equal("", QuabelixFormat.GetValidMobileNo(""))
        ' Text with no digits at all gives empty text.
        Assert.Equal("", QuabelixFormat.GetValidMobileNo("abc"))
    End Sub

    <Fact>
    Public Sub IsUnicodeOnlyAboveLatin1()
        ' é and ß lie within Latin-1 (code points up to 255); € does not.
        Assert.False(General.isUnicode("café ß"))
        Assert.True(General.isUnicode("price €5"))
        Assert.False(General.isUnicode(""))
    End Sub

    <Fact>
    Public Sub InstanceCountCountsPiecesLessOne()
        ' "a,b,,c" splits into four pieces, counting the empty one, so the result is 3; an empty
        ' delimiter gives 0.
        Assert.Equal(3L, General.InstanceCount("a,b,,c", ","))
        Assert.Equal(0L, General.InstanceCount("a,b", ""))
    End Sub

    <Fact>
    Public Sub OutboxAdapterFillsFromQueryWithContactName()
        AddContact("+62811000333", "Andi")
        db.Exec("INSERT INTO tbOutbox (fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage) VALUES (#12/15/2026#,'10:00:00',?,?)", "+62811000333", "hello")
        Dim ds As New dsSMSbox()
        Dim adapter As New dsSMSboxTableAdapters.qOutboxTableAdapter()
        ' The generated adapter builds its own connection, so it is pointed at this test's
        ' database before Fill.
        adapter.Connection.ConnectionString = Constanta.cConStr
        Assert.Equal(1, adapter.Fill(ds.qOutbox))
        Assert.Equal("Andi", ds.qOutbox(0).fstContactName)
        ' #12/15/2026# is a Jet literal read month first.
        Assert.Equal(New Date(2026, 12, 15), ds.qOutbox(0).fdtOutboxDate)
    End Sub

    <Fact>
    Public Sub AutoReplyUpdateInsertsRenamesAndDeletesOnOriginalKey()
        Dim ds As New dsSettings()
        Dim adapter As New dsSettingsTableAdapters.tbAutoReplyTableAdapter()
        adapter.Connection.ConnectionString = Constanta.cConStr
        adapter.Fill(ds.tbAutoReply)
        ds.tbAutoReply.AddtbAutoReplyRow("INFO", "Open 9-5")
        ds.tbAutoReply.AddtbAutoReplyRow("GONE", "x")
        adapter.Update(ds.tbAutoReply)
        ' The key is renamed and a row deleted before the second Update; the update and the delete
        ' are matched on the key each row had when loaded.
        ds.tbAutoReply.FindByfstReplyCode("INFO").fstReplyCode = "HOURS"
        ds.tbAutoReply.FindByfstReplyCode("GONE").Delete()
        adapter.Update(ds.tbAutoReply)

        Dim again As New dsSettings()
        Dim reader As New dsSettingsTableAdapters.tbAutoReplyTableAdapter()
        reader.Connection.ConnectionString = Constanta.cConStr
        Assert.Equal(1, reader.Fill(again.tbAutoReply))
        Assert.Equal("HOURS", again.tbAutoReply(0).fstReplyCode)
        Assert.Equal("Open 9-5", again.tbAutoReply(0).fstReplyContent)
    End Sub

    <Fact>
    Public Sub JetDialectDateLiteralsDayMonthAndTrueInTheBirthdaySelect()
        ' Against the cut-off date, 111 was last sent before it, 222 never, 333 on it, 444 opted
        ' out and 555 was born a day later, so only the first two pass.
        db.Exec("INSERT INTO tbContacts (fstGroupCode,fstMobileNo,fstContactName,fdtBirthDate,fblSendBirthdaySMS,fdtLastBirthdaySMS) VALUES ('G','111','Due',?,TRUE,#1/2/2025#)", New Date(1990, 3, 15))
        db.Exec("INSERT INTO tbContacts (fstGroupCode,fstMobileNo,fstContactName,fdtBirthDate,fblSendBirthdaySMS) VALUES ('G','222','NeverSent',?,TRUE)", New Date(1985, 3, 15))
        db.Exec("INSERT INTO tbContacts (fstGroupCode,fstMobileNo,fstContactName,fdtBirthDate,fblSendBirthdaySMS,fdtLastBirthdaySMS) VALUES ('G','333','AlreadySent',?,TRUE,#12/15/2026#)", New Date(1990, 3, 15))
        db.Exec("INSERT INTO tbContacts (fstGroupCode,fstMobileNo,fstContactName,fdtBirthDate,fblSendBirthdaySMS) VALUES ('G','444','OptedOut',?,FALSE)", New Date(1990, 3, 15))
        db.Exec("INSERT INTO tbContacts (fstGroupCode,fstMobileNo,fstContactName,fdtBirthDate,fblSendBirthdaySMS) VALUES ('G','555','OtherDay',?,TRUE)", New Date(1990, 3, 16))
        ' The last-sent column is written in two spellings, which relies on column names being
        ' case-insensitive.
        Dim found = db.Column("SELECT fstMobileNo FROM tbContacts WHERE fblSendBirthdaySMS=TRUE AND MONTH(fdtBirthDate)=3 AND DAY(fdtBirthDate)=15 AND (fdtLastBirthdaySMS < #" & QuabelixFormat.FormatDateMDY(New Date(2026, 12, 15)) & "# OR fdtLastBirthDaySMS IS NULL) ORDER BY fstMobileNo")
        Assert.Equal(New String() {"111", "222"}, found.ToArray())
    End Sub

    <Fact>
    Public Sub JetDialectIifIsNullGivesEmptyForNullPassword()
        ' ISNULL inside IIF turns a null password into empty text; otherwise the stored value is
        ' returned.
        Const sql = "SELECT IIF(ISNULL(fstPassword),'',fstPassword) AS fstPassword FROM tbGSettings"
        db.Exec("UPDATE tbGSettings SET fstPassword=NULL")
        Assert.Equal("", db.Scalar(sql))
        db.Exec("UPDATE tbGSettings SET fstPassword=?", "secret")
        Assert.Equal("secret", db.Scalar(sql))
    End Sub
End Class
