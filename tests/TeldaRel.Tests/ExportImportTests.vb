Imports System.IO
Imports System.IO.Compression
Imports TeldaRel

''' <summary>
''' Each test gets a new database and a separate folder for the files it writes and picks.
''' </summary>
Public Class ExportImportTests
    Private ReadOnly db As New FreshDatabase()
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "teldarel-files-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(folder)
    End Sub

    ''' <summary>Types the file into the file dialog the action opens and accepts it.</summary>
    Private Shared Sub Pick(file As String, action As Action)
        Ui.WhileAnswering(
            Sub(f)
                ' Only a modal form with an accept button is taken as the file dialog; other forms
                ' pass untouched.
                If f.Modal AndAlso f.AcceptButton IsNot Nothing Then
                    Dim all As New List(Of Control)({f})
                    ' This is a breadth-first walk over every nested control. The list grows while
                    ' it is read, and the loop ends once the index passes its end, so MaxValue is
                    ' only an upper bound.
                    For i = 0 To Integer.MaxValue
                        If i >= all.Count Then Exit For
                        all.AddRange(all(i).Controls.Cast(Of Control)())
                    Next
                    ' Mono's dialog lists the file type box, then the file name box.
                    all.Last(Function(c) c.GetType() Is GetType(ComboBox)).Text = file
                    ' Clicking the accept button closes the dialog with the typed name.
                    f.AcceptButton.PerformClick()
                End If
            End Sub, action)
    End Sub

    <Fact>
    Public Sub EachExportKindWritesItsRowsTabOrCommaSeparated()
        Dim main = MainWindow.Open(True, "")
        Try
            ' One contact with a birthday, the opt-in flag and the first variable set.
            db.Exec("INSERT INTO tbContacts (fstGroupCode,fstMobileNo,fstContactName,fdtBirthDate,fblSendBirthdaySMS,fstVar1) VALUES ('FAMILY','620811','Carol','1990-03-05 00:00:00',1,'v1')")
            db.Exec("INSERT INTO tbContactsUnsub (fstGroupCode,fstMobileNo,fstContactName,fdtUnsubDate) VALUES ('','620899','Gone','2026-12-01 00:00:00')")
            ' The message holds a CR LF pair. The inbox export turns each of the two characters
            ' into a space, hence "in  box" with two spaces.
            db.Exec("INSERT INTO tbInbox (fdtInboxDate,fstInboxTime,fstMobileNo,fstMessage) VALUES ('2026-12-14 00:00:00','08:00:00','620811','in'||char(13)||char(10)||'box')")
            ' Three tables get the same two rows; only the sent table names its date and time
            ' columns differently.
            For Each t In {"tbOutbox", "tbSent", "tbFailed"}
                Dim d = If(t = "tbSent", "fdtSentDate,fstSentTime", "fdtOutboxDate,fstOutboxTime")
                db.Exec("INSERT INTO " & t & " (" & d & ",fstMobileNo,fstMessage) VALUES ('2026-12-13 00:00:00','09:00:00','620811','" & t & "')")
                db.Exec("INSERT INTO " & t & " (" & d & ",fstMobileNo,fstMessage) VALUES ('2026-12-14 00:00:00','10:00:00','620822','" & t & " 2')")
            Next
            ' There is one expected file per export kind, by box index: contacts, unsubscribed,
            ' inbox, outbox, sent, failed. Dates come out day first. Message rows are numbered
            ' from 1 with the newer date first, and 620822 has no contact, so its name and group
            ' are empty.
            Dim expected = New String()() {
                New String() {"FAMILY|620811|Carol|05/03/1990|True|v1||||"},
                New String() {"|620899|Gone||False||||||01/12/2026"},
                New String() {"1|14/12/2026|08:00:00|620811|Carol|FAMILY|in  box"},
                New String() {"1|14/12/2026|10:00:00|620822|||tbOutbox 2", "2|13/12/2026|09:00:00|620811|Carol|FAMILY|tbOutbox"},
                New String() {"1|14/12/2026|10:00:00|620822|||tbSent 2", "2|13/12/2026|09:00:00|620811|Carol|FAMILY|tbSent"},
                New String() {"1|14/12/2026|10:00:00|620822|||tbFailed 2", "2|13/12/2026|09:00:00|620811|Carol|FAMILY|tbFailed"}}
            main.TabControl1.SelectedTab = main.tabExim
            main.TabControl3.SelectedTab = main.TabPage7
            Dim file = Path.Combine(folder, "export.txt")
            ' The folder button's dialog puts the picked full file path into the folder box, and
            ' exports write to that path.
            Pick(file, AddressOf main.btnFolderList.PerformClick)
            Assert.Equal(file, main.txtCSVFolder.Text)
            For Each csv In {False, True}
                main.chkCSV.Checked = csv
                For kind = 0 To 5
                    main.cboWhat2Export.SelectedIndex = kind
                    Ui.WhileAnswering(Nothing, AddressOf main.btnExport.PerformClick)
                    Assert.Equal({"Attention: Completed!"}, Ui.Messages)
                    ' Both separators are mapped to |, so one expected set serves tab and comma
                    ' output.
                    Dim lines = System.IO.File.ReadAllLines(file).Select(Function(l) l.Replace(If(csv, ",", vbTab), "|"))
                    Assert.Equal(expected(kind), lines)
                Next
            Next
            ' A CSV field holding a comma goes in quotes.
            db.Exec("UPDATE tbInbox SET fstMessage='in, box'")
            main.cboWhat2Export.SelectedIndex = 2
            Ui.WhileAnswering(Nothing, AddressOf main.btnExport.PerformClick)
            ' In comma output, a message holding a comma is quoted while the other fields stay
            ' bare.
            Assert.Equal({"1,14/12/2026,08:00:00,620811,Carol,FAMILY,""in, box"""}, System.IO.File.ReadAllLines(file))
        Finally
            MainWindow.Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub ImportAddsNewContactsSkipsStoredAndUnsubscribedAndReadsBackAnExport()
        Dim main = MainWindow.Open(True, "")
        Try
            db.Exec("INSERT INTO tbContacts (fstGroupCode,fstMobileNo,fstContactName) VALUES ('WORK','620822','Stored')")
            db.Exec("INSERT INTO tbContactsUnsub (fstGroupCode,fstMobileNo,fstContactName) VALUES ('','620899','Gone')")
            Dim file = Path.Combine(folder, "import.txt")
            ' Six tab-separated lines: a full ten-field row; 0811 again under WORK; 0822, already
            ' stored; 0899, unsubscribed; a row in the UNSUB group; and a new contact.
            System.IO.File.WriteAllLines(file, {
                "FAMILY" & vbTab & "0811" & vbTab & "Carol" & vbTab & "05/03/1990" & vbTab & "True" & vbTab & "a" & vbTab & "b" & vbTab & "c" & vbTab & "d" & vbTab & "e",
                "WORK" & vbTab & "0811" & vbTab & "Carol again",
                "FAMILY" & vbTab & "0822" & vbTab & "Stored again",
                "FAMILY" & vbTab & "0899" & vbTab & "Gone again",
                "UNSUB" & vbTab & "0833" & vbTab & "Leaver",
                "WORK" & vbTab & "0844" & vbTab & "Dan"})
            ' With code 62, 0811 imports as 620811, which is how 0822 and 0899 match the stored
            ' 620822 and 620899.
            Constanta.cCountryCode = "62"
            main.TabControl1.SelectedTab = main.tabExim
            main.TabControl3.SelectedTab = main.TabPage8
            Pick(file, AddressOf main.btmOpenFile.PerformClick)
            Assert.Equal(file, main.txtCSVFile.Text)
            Ui.WhileAnswering(Nothing, AddressOf main.Button1.PerformClick)
            ' Imported: the first 0811, 0833 and 0844. Skipped: the repeat of 0811, the stored
            ' 0822 and the unsubscribed 0899.
            Assert.Equal({"Attention: Total 3 Contact(s) imported!" & vbCrLf & "Total 3 line(s) skipped!"}, Ui.Messages)
            Dim contacts = "SELECT fstGroupCode||' '||fstMobileNo||' '||fstContactName||' '||IFNULL(fdtBirthDate,'')||' '||fblSendBirthdaySMS||' '||IFNULL(fstVar1,'')||IFNULL(fstVar2,'')||IFNULL(fstVar3,'')||IFNULL(fstVar4,'')||IFNULL(fstVar5,'') FROM tbContacts ORDER BY fstMobileNo"
            ' The stored WORK contact is untouched. Imported contacts take group, birth date,
            ' opt-in flag and the five variables in file order, and a missing flag gives 0.
            Assert.Equal({"FAMILY 620811 Carol 1990-03-05 00:00:00 1 abcde", "WORK 620822 Stored  0 ", "WORK 620844 Dan  0 "}, db.Column(contacts))
            ' Member rows and group rows come only from imported lines; the pre-inserted contact
            ' had neither.
            Assert.Equal({"FAMILY 620811", "WORK 620844"}, db.Column("SELECT fstGroupCode||' '||fstMobileNo FROM tbGroupMembers ORDER BY fstMobileNo"))
            Assert.Equal({"FAMILY", "WORK"}, db.Column("SELECT fstGroupCode FROM tbGroups ORDER BY fstGroupCode"))
            ' A line in the UNSUB group goes to the unsubscribed table instead of the phonebook.
            Assert.Equal({"620833 Leaver", "620899 Gone"}, db.Column("SELECT fstMobileNo||' '||fstContactName FROM tbContactsUnsub ORDER BY fstMobileNo"))

            ' The contacts export, imported into an empty phonebook, gives the same contacts back.
            Constanta.cCountryCode = ""
            ' With the country code now empty, the exported 62-prefixed numbers are read back
            ' unchanged rather than prefixed a second time.
            Dim before = db.Column(contacts)
            main.TabControl3.SelectedTab = main.TabPage7
            main.txtCSVFolder.Text = Path.Combine(folder, "contacts.txt")
            main.cboWhat2Export.SelectedIndex = 0
            Ui.WhileAnswering(Nothing, AddressOf main.btnExport.PerformClick)
            ' Both phonebook tables are emptied so that every exported line imports as new.
            db.Exec("DELETE FROM tbContacts")
            db.Exec("DELETE FROM tbGroupMembers")
            main.TabControl3.SelectedTab = main.TabPage8
            main.txtCSVFile.Text = main.txtCSVFolder.Text
            Ui.WhileAnswering(Nothing, AddressOf main.Button1.PerformClick)
            ' All three exported lines import with none skipped, and every field survives the
            ' round trip.
            Assert.Equal({"Attention: Total 3 Contact(s) imported!" & vbCrLf & "Total 0 line(s) skipped!"}, Ui.Messages)
            Assert.Equal(before, db.Column(contacts))
        Finally
            ' The country code is shared, so it is reset even when an assert fails.
            Constanta.cCountryCode = ""
            MainWindow.Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub ExcelAppointmentListQueuesOneMessageEachAndAddsThePatientsToGroupApt()
        Dim main = MainWindow.Open(True, "")
        Try
            ' The address in this row ends every message for this doctor.
            db.Exec("INSERT INTO tbInternalContacts (fstID,fstName,fstAddress) VALUES ('D1','Dr Tan','12 Main St')")
            ' 62822 is already stored under another group.
            db.Exec("INSERT INTO tbContacts (fstGroupCode,fstMobileNo,fstContactName) VALUES ('OLD','62822','Bob')")
            Constanta.cCountryCode = "62"
            Dim book = Path.Combine(folder, "apt.xlsx")
            ' Row by row: a title, a header, a doctor row naming the doctor for the rows below it,
            ' then appointments giving time, patient, mobile and room. "#822" is written as a
            ' number cell, and the last row has no patient.
            WriteWorkbook(book, {
                {"Appointments", "", "", "", "", "", ""},
                {"Doctor", "When", "Patient", "Mobile", "Room", "Note", "Extra"},
                {"Dr Tan", "", "", "", "", "", ""},
                {"", "Mon 10:00", "Alice", "0811", "Room 5", "", ""},
                {"", "Mon 11:00", "Bob", "#822", "Room 6", "", ""},
                {"", "Mon 12:00", "", "0833", "Room 7", "", ""}})
            main.TabControl1.SelectedTab = main.tabSMSbox
            main.TabControl2.SelectedTab = main.TabPage3
            Pick(book, AddressOf main.btnImportOutbox.PerformClick)
            ' Two messages are created, because the row without a patient is skipped. One contact
            ' is added, because 62822 is already stored.
            Assert.Equal({"Attention: Total 1 Contact(s) added to phonebook!", "Attention: Total SMS(es) Created : 2"}, Ui.Messages)
            ' 822 plus the country code gives 62822, and 0811 becomes 620811. Each message carries
            ' patient, doctor, time, room and the doctor's address.
            Assert.Equal({"620811 Dear Alice, Your appointment with Dr Tan is at Mon 10:00, Room 5, at 12 Main St",
                          "62822 Dear Bob, Your appointment with Dr Tan is at Mon 11:00, Room 6, at 12 Main St"},
                         db.Column("SELECT fstMobileNo||' '||fstMessage FROM tbOutbox ORDER BY fstMobileNo"))
            ' The new patient goes into group APT with the doctor's name in the first variable
            ' field. The stored contact keeps its group and gets no variable.
            Assert.Equal({"APT 620811 Alice Dr Tan", "OLD 62822 Bob "}, db.Column("SELECT fstGroupCode||' '||fstMobileNo||' '||fstContactName||' '||IFNULL(fstVar1,'') FROM tbContacts ORDER BY fstMobileNo"))
            Assert.Equal({"APT 620811"}, db.Column("SELECT fstGroupCode||' '||fstMobileNo FROM tbGroupMembers"))
            Assert.Equal(2, main.dgOutbox.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))

            ' A sheet only five columns wide: the fifth (the time) is read too.
            book = Path.Combine(folder, "apt5.xlsx")
            ' A header and a blank row come first, then the doctor row and one appointment, all
            ' only five columns wide.
            WriteWorkbook(book, {{"Doctor", "When", "Patient", "Mobile", "Room"}, {"", "", "", "", ""}, {"Dr Tan", "", "", "", ""}, {"", "Tue 09:00", "Cici", "0855", "Room 1"}})
            Pick(book, AddressOf main.btnImportOutbox.PerformClick)
            Assert.Equal({"Attention: Total 1 Contact(s) added to phonebook!", "Attention: Total SMS(es) Created : 1"}, Ui.Messages)
            Assert.Equal({"620855 Dear Cici, Your appointment with Dr Tan is at Tue 09:00, Room 1, at 12 Main St"},
                         db.Column("SELECT fstMobileNo||' '||fstMessage FROM tbOutbox WHERE fstMobileNo='620855'"))
        Finally
            Constanta.cCountryCode = ""
            MainWindow.Close(main)
        End Try
    End Sub

    ''' <summary>A one-sheet .xlsx with the rows as inline strings (numbers where the text is one).</summary>
    Private Shared Sub WriteWorkbook(file As String, rows As String(,))
        ' Parts are written to a new subfolder beside the target and then zipped, since an .xlsx
        ' file is a zip of XML parts.
        Dim parts = Path.Combine(Path.GetDirectoryName(file), Guid.NewGuid().ToString("N"))
        Dim sheet As New Text.StringBuilder("<worksheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><sheetData>")
        For r = 0 To rows.GetLength(0) - 1
            sheet.Append("<row r=""" & (r + 1) & """>")
            For c = 0 To rows.GetLength(1) - 1
                Dim v = rows(r, c)
                ' The column letter comes from the index: 0 gives A, 6 gives G.
                Dim ref = ChrW(AscW("A"c) + c) & (r + 1)
                ' A leading # makes a number cell, with the rest of the text as its value and no
                ' type attribute.
                If v.StartsWith("#") Then
                    sheet.Append("<c r=""" & ref & """><v>" & v.Substring(1) & "</v></c>")
                ElseIf v <> "" Then
                    sheet.Append("<c r=""" & ref & """ t=""inlineStr""><is><t>" & v & "</t></is></c>")
                End If
            Next
            sheet.Append("</row>")
        Next
        sheet.Append("</sheetData></worksheet>")
        ' These are the five parts a one-sheet workbook needs: content types, the package
        ' relationship, the workbook, its relationship to the sheet, and the sheet itself.
        Dim files = New Dictionary(Of String, String) From {
            {"[Content_Types].xml", "<Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/><Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/><Override PartName=""/xl/worksheets/sheet1.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/></Types>"},
            {"_rels/.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument"" Target=""xl/workbook.xml""/></Relationships>"},
            {"xl/workbook.xml", "<workbook xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships""><sheets><sheet name=""Sheet1"" sheetId=""1"" r:id=""rId1""/></sheets></workbook>"},
            {"xl/_rels/workbook.xml.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet"" Target=""worksheets/sheet1.xml""/></Relationships>"},
            {"xl/worksheets/sheet1.xml", sheet.ToString()}}
        For Each p In files
            ' Keys use /, which is turned into the platform separator for the file path.
            Dim target = Path.Combine(parts, p.Key.Replace("/", Path.DirectorySeparatorChar))
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            System.IO.File.WriteAllText(target, p.Value)
        Next
        ' The zip's entry names follow the subfolder layout, and so match the keys.
        ZipFile.CreateFromDirectory(parts, file)
    End Sub

    <Fact>
    Public Sub CustomScheduleTabQueuesFollowUpAndRenewalRemindersAndQuickAddsAContact()
        Dim main = MainWindow.Open(True, "")
        Try
            ' The REM template's text is what every reminder row carries.
            db.Exec("INSERT INTO tbTemplates (fstTemplateCode,fstTemplateContent) VALUES ('REM','See you soon')")
            db.Exec("INSERT INTO tbGroups (fstGroupCode) VALUES ('WORK')")
            db.Exec("INSERT INTO tbGroups (fstGroupCode) VALUES ('FAMILY')")
            db.Exec("INSERT INTO tbContacts (fstGroupCode,fstMobileNo,fstContactName) VALUES ('WORK','620822','Stored')")
            db.Exec("INSERT INTO tbContactsUnsub (fstGroupCode,fstMobileNo,fstContactName) VALUES ('','620899','Gone')")
            main.TabControl1.SelectedTab = main.tabSMSbox
            main.TabControl2.SelectedTab = main.TabPage9
            ' The template and group boxes are filled from their tables, with groups sorted by
            ' code.
            Assert.Equal({"REM"}, main.cboSMSTemplate1.Items.Cast(Of Object)().Select(Function(i) i.ToString()))
            Assert.Equal({"FAMILY", "WORK"}, main.cmbGroupCode.Items.Cast(Of Object)().Select(Function(i) i.ToString()))

            ' 620899 is unsubscribed and dropped; the blank line and the mixed CR LF and LF breaks
            ' leave 620811 and 620822.
            main.txtToMobileNo1.Text = "620899" & vbCrLf & "620811" & vbLf & vbLf & "620822"
            main.cboSMSTemplate1.Text = "REM"
            main.cboFirstMeetDate.Value = #1/10/2027 9:30:00 AM#
            ' The first submit schedules reminders 1 and 14 days after the first meeting, at the
            ' meeting's time.
            Ui.WhileAnswering(Nothing, AddressOf main.btnSubmit1.PerformClick)
            main.txtToMobileNo2.Text = "620811"
            main.cboSMSTemplate2.Text = "REM"
            main.cboRenewalDate.Value = #3/1/2027 8:00:00 AM#
            ' The second submit schedules reminders 40 and 20 days before the renewal, at its
            ' time; both sets go to the scheduled table.
            Ui.WhileAnswering(Nothing, AddressOf main.btnSubmit2.PerformClick)
            Assert.Empty(Ui.Messages)
            ' Traced: a meeting on the 10th at 09:30 gives the 11th and the 24th for both numbers.
            ' Counting back from 1 March across a 28-day February, 40 days before is 20 January
            ' and 20 days before is 9 February, both at 08:00.
            Assert.Equal({"2027-01-11 00:00:00 09:30:00 620811", "2027-01-11 00:00:00 09:30:00 620822",
                          "2027-01-20 00:00:00 08:00:00 620811", "2027-01-24 00:00:00 09:30:00 620811",
                          "2027-01-24 00:00:00 09:30:00 620822", "2027-02-09 00:00:00 08:00:00 620811"},
                         db.Column("SELECT fdtOutboxSCDDate||' '||fstOutboxSCDTime||' '||fstMobileNo FROM tbOutboxSCD WHERE fstMessage='See you soon' ORDER BY 1"))
            Assert.Equal(6, main.dgScheduled.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))

            ' Focus is set on the number box and then moved to the name box inside WhileAnswering.
            ' That makes the number box's leave check run, and any warning is captured.
            Dim leave = Function(text As String) As String
                            main.txtMobileNo.Text = text
                            main.ActiveControl = main.txtMobileNo
                            Ui.WhileAnswering(Nothing, Sub() main.ActiveControl = main.txtContactName)
                            Return String.Join("|", Ui.Messages)
                        End Function
            ' An unsubscribed number is reported with its stored name.
            Assert.Equal("Warning: This mobile number already unsubscribed and registered as : Gone", leave("620899"))
            Assert.Equal("Warning: This mobile number already registered as : Stored", leave("620822"))
            ' A number found in neither table leaves no message.
            Assert.Equal("", leave("620833"))
            main.txtContactName.Text = "Dan"
            ' Selecting an entry without ticking it does not count as choosing a group.
            main.cmbGroupCode.SelectedIndex = 1
            Ui.WhileAnswering(Nothing, AddressOf main.btnAddContact.PerformClick)
            Assert.Equal({"Warning: Please enter Group for this contact!"}, Ui.Messages)
            Assert.Empty(db.Column("SELECT fstMobileNo FROM tbContacts WHERE fstMobileNo='620833'"))
            ' With both groups ticked, the contact's own group is the selected entry, FAMILY, and
            ' one member row is added per ticked group.
            main.cmbGroupCode.SetItemChecked(0, True)
            main.cmbGroupCode.SetItemChecked(1, True)
            main.cmbGroupCode.SelectedIndex = 0
            Ui.WhileAnswering(Nothing, AddressOf main.btnAddContact.PerformClick)
            Assert.Empty(Ui.Messages)
            Assert.Equal({"FAMILY 620833 Dan"}, db.Column("SELECT fstGroupCode||' '||fstMobileNo||' '||fstContactName FROM tbContacts WHERE fstMobileNo='620833'"))
            Assert.Equal({"FAMILY", "WORK"}, db.Column("SELECT fstGroupCode FROM tbGroupMembers WHERE fstMobileNo='620833' ORDER BY 1"))
            main.txtMobileNo.Text = ""
            Ui.WhileAnswering(Nothing, AddressOf main.btnAddContact.PerformClick)
            ' An empty number is refused with a warning.
            Assert.Equal({"Warning: Please enter valid mobile number!"}, Ui.Messages)
        Finally
            MainWindow.Close(main)
        End Try
    End Sub
End Class
