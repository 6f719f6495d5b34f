Imports iTextSharp.text.pdf

''' <summary>
''' Defend PDF: passwords, encryption level, restrictions, the demo pages and the written names.
''' </summary>
Public Class DefendTests

    ''' <summary>
    ''' A shown window holding the given file, with the given passwords typed in as a user would.
    ''' </summary>
    Private Shared Function WindowWith(ByVal source As String, ByVal openPassword As String, ByVal ownerPassword As String) As PDFDefender
        ' Each password's check box follows whether a password was given, so Nothing leaves that
        ' option off. Its text box then reads as empty, and Defend below turns an empty box back
        ' into Nothing.
        Dim window As PDFDefender = ShownWindow()
        window.fillFileList(New ArrayList({source}))
        window.chkOpenPwd.Checked = openPassword IsNot Nothing
        window.txtOpenPwd.Text = openPassword
        window.chkOwnerPwd.Checked = ownerPassword IsNot Nothing
        window.txtOwnerPwd.Text = ownerPassword
        Return window
    End Function

    ''' <summary>
    ''' Writes the first row's file as BtnDefendPDF_Click does and returns the row's new path.
    ''' </summary>
    Private Shared Function Defend(ByVal window As PDFDefender, Optional ByVal output As String = Nothing) As String
        ' The source is read from the row rather than passed in, so this helper works on whatever
        ' fillFileList stored for the first row.
        Dim source As String = CStr(window.FileContainerView.Rows(0).Cells("FilePath").Value)
        ' The watermark pass returns an in-memory stream, and only that stream is handed to the
        ' password step. The watermark text and numbers here are just fixed inputs shared by all
        ' these tests.
        Dim watermarked As IO.MemoryStream = PDFDefender.AddWatermarkText_AlternatePage(source, "Braribex", Nothing, 150.0F, 0.3F, 45.0F)
        ' With no output given, the target is the source path with ".pdf" replaced by
        ' "_Restricted.pdf", so "…\a.pdf" becomes "…\a_Restricted.pdf". An empty password box is
        ' passed as Nothing, so an unchecked option adds no password.
        window.SetSecurityPasswords(watermarked, If(output, source.Replace(".pdf", "_Restricted.pdf")), If(window.txtOpenPwd.Text = "", Nothing, window.txtOpenPwd.Text), If(window.txtOwnerPwd.Text = "", Nothing, window.txtOwnerPwd.Text), 0, source)
        ' The path is read back from the row after the write, so callers get whatever
        ' SetSecurityPasswords stored there. The save-location test shows this can differ from the
        ' path passed in.
        Return CStr(window.FileContainerView.Rows(0).Cells("FilePath").Value)
    End Function

    <Fact>
    Public Sub DefendPDF_LocksRowsAndWritesStampedCopies()
        ' The folder name contains a space, so the written path and the pattern below are checked
        ' on a path with a space in it.
        Dim folder As String = Path.Combine(NewFolder(), "My Docs")
        Directory.CreateDirectory(folder)
        Dim source As String = MakePdf(Path.Combine(folder, "Report.pdf"), 2)
        Using window As PDFDefender = WindowWith(source, "open", Nothing)
            window.ChkDateStamp.Checked = True
            window.ChkTimeStamp.Checked = True
            ' The whole click runs under Answering, so each message box it raises is answered OK
            ' and its text is collected.
            Dim messages As List(Of String) = Answering(DialogResult.OK, Sub() window.BtnDefendPDF.PerformClick())

            ' Exactly one message is expected, so an extra prompt or error box during the run
            ' fails the test.
            Assert.Equal({"Please Check PDF File Stats. Defend Process Completed!"}, messages)
            Assert.Equal("Locked", window.FileContainerView.Rows(0).Cells("Status").Value)
            Assert.Equal(Drawing.Color.Green, window.FileContainerView.Rows(0).DefaultCellStyle.ForeColor)
            Assert.Equal("1", window.LinkLockedPDF.Text)
            Dim written As String = CStr(window.FileContainerView.Rows(0).Cells("FilePath").Value)
            ' With both stamps checked, the expected name is the suffix, then "_", the date as
            ' MMddyyyy, "_", six more digits and ".pdf", for example
            ' "Report_Restricted_<MMddyyyy>_<six digits>.pdf". The folder is escaped because a
            ' path holds regex characters such as "\" and ".".
            Assert.Matches("^" & Regex.Escape(Path.Combine(folder, "Report_Restricted_" & Date.Now.ToString("MMddyyyy") & "_")) & "\d{6}\.pdf$", written)
            ' Opening without a password must throw, which proves the open password was applied
            ' and not only the owner restrictions.
            Assert.Throws(Of BadPasswordException)(Function() New PdfReader(written))
            ' Both source pages survive the watermark and encryption passes.
            Assert.Equal(2, New PdfReader(written, Bytes("open")).NumberOfPages)
        End Using
    End Sub

    <Fact>
    Public Sub DefendPDF_AsksForWhatIsMissing()
        Dim folder As String = NewFolder()
        Using window As PDFDefender = ShownWindow()
            Dim click As Action = Sub() window.BtnDefendPDF.PerformClick()
            ' Enabled is forced on because the button starts disabled, and PerformClick raises no
            ' click on a disabled button.
            window.BtnDefendPDF.Enabled = True
            ' Each step below fixes one thing in turn, so the messages also pin the order of the
            ' checks: files first, then any password option, the open password, the owner
            ' password, and the encryption level.
            Assert.Equal({"Please Import UnLocked Files First"}, Answering(DialogResult.OK, click))
            window.fillFileList(New ArrayList({MakePdf(Path.Combine(folder, "a.pdf"), 1)}))
            Assert.Equal({"Please Fill Password Security Information First."}, Answering(DialogResult.OK, click))
            window.chkOpenPwd.Checked = True
            ' Two spaces still count as an unfilled password, so the check trims or otherwise
            ' ignores whitespace.
            window.txtOpenPwd.Text = "  "
            Assert.Equal({"Please Fill the Open Password."}, Answering(DialogResult.OK, click))
            window.txtOpenPwd.Text = "open"
            window.chkOwnerPwd.Checked = True
            Assert.Equal({"Please Fill the Owner Password."}, Answering(DialogResult.OK, click))
            window.txtOwnerPwd.Text = "owner"
            ' Unchecking the default 128-bit AES button leaves no level selected at all.
            window.opt128AES.Checked = False
            Assert.Equal({"Please select the Encryption Level."}, Answering(DialogResult.OK, click))
            ' With its only row already marked Locked, nothing is left to process, and the click
            ' stops there.
            window.FileContainerView.Rows(0).Cells("Status").Value = "Locked"
            Assert.StartsWith("All Imported Files already Processed", Answering(DialogResult.OK, click).Single())
            ' None of the refusals above wrote a file; the pattern matches here because no date or
            ' time stamp is set.
            Assert.Empty(Directory.GetFiles(folder, "*_Restricted.pdf"))
        End Using
    End Sub

    ''' <summary>
    ''' Picks Select Folder and answers its folder dialog with the given folder.
    ''' </summary>
    Private Shared Sub ChooseFolder(ByVal window As PDFDefender, ByVal target As String)
        ' The folder dialog is a private field, read by reflection so its SelectedPath can be set
        ' before the dialog opens. An OK answer then returns the folder given here.
        Dim folderDialog As FolderBrowserDialog = CType(GetType(PDFDefender).GetField("sfolderd", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(window), FolderBrowserDialog)
        folderDialog.SelectedPath = target
        ' Checking the option is what opens the folder dialog, so the check is done inside
        ' Answering.
        Answering(DialogResult.OK, Sub() window.OptNewSaveLocation.Checked = True)
    End Sub

    <Fact>
    Public Sub DefendPDF_FailingRowTurnsErrorAndLeavesNoFile()
        ' The same failure is checked for both save modes: next to the source, and in a chosen
        ' folder.
        For Each selectFolder As Boolean In {False, True}
            Dim folder As String = NewFolder()
            Dim target As String = NewFolder()
            Dim source As String = MakePdf(Path.Combine(folder, "Gone.pdf"), 1)
            Using window As PDFDefender = WindowWith(source, "open", Nothing)
                If selectFolder Then ChooseFolder(window, target)
                ' The file is spoiled after import, so the import succeeds and only the defend
                ' step meets the bad file.
                File.WriteAllText(source, "no longer a pdf")
                Answering(DialogResult.OK, Sub() window.BtnDefendPDF.PerformClick())

                ' A failing row keeps its original path. Its status starts with "Error :", it
                ' turns red, and it counts once in the error link. No partial output is left in
                ' either folder.
                Assert.StartsWith("Error :", CStr(window.FileContainerView.Rows(0).Cells("Status").Value))
                Assert.Equal(Drawing.Color.Red, window.FileContainerView.Rows(0).DefaultCellStyle.ForeColor)
                Assert.Equal(source, window.FileContainerView.Rows(0).Cells("FilePath").Value)
                Assert.Equal("1", window.LinkErrorPDF.Text)
                Assert.Equal({source}, Directory.GetFiles(folder))
                Assert.Empty(Directory.GetFiles(target))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub Passwords_OpenPasswordLocksOwnerPasswordRestricts()
        Dim folder As String = NewFolder()
        Using window As PDFDefender = WindowWith(MakePdf(Path.Combine(folder, "a.pdf"), 1), "open", "owner")
            Dim written As String = Defend(window)
            Assert.Throws(Of BadPasswordException)(Function() New PdfReader(written))
            ' The open password opens the file only with restrictions, while the owner password
            ' gives full permissions.
            Assert.False(New PdfReader(written, Bytes("open")).IsOpenedWithFullPermissions)
            Assert.True(New PdfReader(written, Bytes("owner")).IsOpenedWithFullPermissions)
        End Using
        ' With only an owner password, the file opens without any password but is still encrypted
        ' and restricted.
        Using window As PDFDefender = WindowWith(MakePdf(Path.Combine(folder, "b.pdf"), 1), Nothing, "owner")
            Dim reader As New PdfReader(Defend(window))
            Assert.True(reader.IsEncrypted)
            Assert.False(reader.IsOpenedWithFullPermissions)
        End Using
        ' ChrW(228) is a character outside ASCII, so this case checks how the password is encoded
        ' into bytes.
        Dim accented As String = "p" & ChrW(228) & "sswort"
        Using window As PDFDefender = WindowWith(MakePdf(Path.Combine(folder, "c.pdf"), 1), accented, Nothing)
            Dim written As String = Defend(window)
            ' Bytes uses ASCII, which turns that character into "?". The failure here shows the
            ' password was not stored in that lossy form.
            Assert.Throws(Of BadPasswordException)(Function() New PdfReader(written, Bytes("p?sswort")))
            ' ISO-8859-1 bytes of the same text open the file, so the password reaches the PDF
            ' with its Latin-1 byte.
            Assert.Equal(1, New PdfReader(written, Encoding.GetEncoding("ISO-8859-1").GetBytes(accented)).NumberOfPages)
            Dim signed As String = Path.Combine(folder, "signed.pdf")
            ' SignPdf reads the unprotected source and writes a new file. The password it is given
            ' opens that file with full permissions.
            Assert.True(window.SignPdf(Path.Combine(folder, "c.pdf"), signed, "sign"))
            Assert.True(New PdfReader(signed, Bytes("sign")).IsOpenedWithFullPermissions)
        End Using
    End Sub

    <Fact>
    Public Sub EncryptionLevel_IsWhatTheFileUses()
        Dim folder As String = NewFolder()
        ' Each radio button name maps to the iTextSharp crypto mode the file must report when read
        ' back.
        Dim levels As New Dictionary(Of String, Integer) From {{"opt256AES", PdfWriter.ENCRYPTION_AES_256}, {"opt128AES", PdfWriter.ENCRYPTION_AES_128}, {"optRC4", PdfWriter.STANDARD_ENCRYPTION_128}, {"optFortyBits", PdfWriter.STANDARD_ENCRYPTION_40}}
        For Each level As KeyValuePair(Of String, Integer) In levels
            Using window As PDFDefender = WindowWith(MakePdf(Path.Combine(folder, level.Key & ".pdf"), 1), "open", Nothing)
                ' The button is found by name among BasePanel1's direct child controls.
                CType(window.BasePanel1.Controls(level.Key), RadioButton).Checked = True
                Assert.Equal(level.Value, New PdfReader(Defend(window), Bytes("open")).GetCryptoMode())
            End Using
        Next
    End Sub

    <Fact>
    Public Sub Restrictions_CheckedItemsAreBlocked()
        Dim folder As String = NewFolder()
        ' Every restriction is checked and then items 0 and 5 are cleared. Afterwards exactly two
        ' of the seven bits stay allowed: screen readers and modify contents. The other five must
        ' be zero.
        Using window As PDFDefender = WindowWith(MakePdf(Path.Combine(folder, "a.pdf"), 1), Nothing, "owner")
            window.AllRestrictionsChk.Checked = True
            window.chkRestrictions.SetItemChecked(0, False)
            window.chkRestrictions.SetItemChecked(5, False)
            Dim permissions As Integer = New PdfReader(Defend(window)).Permissions
            Assert.Equal(PdfWriter.ALLOW_SCREENREADERS, permissions And PdfWriter.ALLOW_SCREENREADERS)
            Assert.Equal(PdfWriter.ALLOW_MODIFY_CONTENTS, permissions And PdfWriter.ALLOW_MODIFY_CONTENTS)
            For Each blocked As Integer In {PdfWriter.ALLOW_ASSEMBLY, PdfWriter.ALLOW_COPY, PdfWriter.ALLOW_FILL_IN, PdfWriter.ALLOW_MODIFY_ANNOTATIONS, PdfWriter.ALLOW_PRINTING}
                Assert.Equal(0, permissions And blocked)
            Next
        End Using
        ' Without an owner password the restrictions are never applied, so all seven permission
        ' bits are set.
        Using window As PDFDefender = WindowWith(MakePdf(Path.Combine(folder, "b.pdf"), 1), "open", Nothing)
            Dim everything As Integer = PdfWriter.ALLOW_SCREENREADERS Or PdfWriter.ALLOW_ASSEMBLY Or PdfWriter.ALLOW_COPY Or PdfWriter.ALLOW_FILL_IN Or PdfWriter.ALLOW_MODIFY_ANNOTATIONS Or PdfWriter.ALLOW_MODIFY_CONTENTS Or PdfWriter.ALLOW_PRINTING
            Assert.Equal(everything, New PdfReader(Defend(window), Bytes("open")).Permissions And everything)
        End Using
    End Sub

    <Fact>
    Public Sub DemoRule_WatermarksOddPagesAndBlanksEvenPages()
        Dim folder As String = NewFolder()
        ' Five pages give three odd pages (1, 3 and 5) and two even pages (2 and 4).
        Using window As PDFDefender = WindowWith(MakePdf(Path.Combine(folder, "a.pdf"), 5), "open", Nothing)
            Dim reader As New PdfReader(Defend(window), Bytes("open"))
            Assert.Equal(5, reader.NumberOfPages)
            For page As Integer = 1 To 5
                Dim content As String = Text.Encoding.ASCII.GetString(reader.GetPageContent(page))
                ' Page text sits in the content stream as "(…)" strings. For page 3, 3 Mod 2 = 1,
                ' so both the watermark and "(Page 3)" must be present. For page 2 both must be
                ' absent, so the even page's own content is replaced, not just left without a
                ' watermark.
                Assert.Equal(page Mod 2 = 1, content.Contains("(Braribex)"))
                Assert.Equal(page Mod 2 = 1, content.Contains("(Page " & page & ")"))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SaveLocation_CancelGoesBackAndChosenFolderIsWritten()
        Dim folder As String = NewFolder()
        Dim target As String = NewFolder()
        Using window As PDFDefender = WindowWith(MakePdf(Path.Combine(folder, "Report.pdf"), 1), "open", Nothing)
            ' Cancelling the folder dialog switches back to the same-location option and leaves
            ' the location box empty.
            Answering(DialogResult.Cancel, Sub() window.OptNewSaveLocation.Checked = True)
            Assert.True(window.OptSameSaveLocation.Checked)
            Assert.Equal("", window.txtFileSaveLocation.Text)
            ChooseFolder(window, target)
            Assert.Equal(target, window.txtFileSaveLocation.Text)
            Dim written As String = Defend(window)
            ' With no stamps the name is just the suffix form. Although Defend passes a path in
            ' the source folder, the file lands in the chosen folder. GetFullPath makes the
            ' comparison ignore how the stored path is written.
            Assert.Equal(Path.Combine(target, "Report_Restricted.pdf"), Path.GetFullPath(written))
            ' The chosen folder holds only that one file.
            Assert.Equal({Path.Combine(target, "Report_Restricted.pdf")}, Directory.GetFiles(target))
        End Using
    End Sub

End Class
