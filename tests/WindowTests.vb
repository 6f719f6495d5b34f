''' <summary>
''' The window's jobs before Defend: start, import, delete, clear, password options, stats, About.
''' </summary>
Public Class WindowTests

    Private Shared Function Names(ByVal window As PDFDefender) As List(Of String)
        ' Rows are read by the PDFFileName column, so the name list follows grid order.
        Return window.FileContainerView.Rows.Cast(Of DataGridViewRow)().Select(Function(row) CStr(row.Cells("PDFFileName").Value)).ToList()
    End Function

    Private Shared Function Imported(ByVal window As PDFDefender, ByVal ParamArray paths() As String) As List(Of String)
        ' Each call adds to the rows already listed, which the second import below relies on.
        window.fillFileList(New ArrayList(paths))
        Return Names(window)
    End Function

    Private Shared Sub ClickLink(ByVal link As LinkLabel)
        ' The protected OnLinkClicked is invoked with the label's first link, raising LinkClicked
        ' as a user's click would.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, New Object() {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    <Fact>
    Public Sub Start_OpensWithResourcesAndStartValues()
        Using window As PDFDefender = ShownWindow()
            Assert.NotNull(window.ImportBtn.Image)
            Assert.NotNull(window.HeaderPanel.BackgroundImage)
            Assert.NotNull(window.BtnBuyNow.BackgroundImage)
            Assert.NotNull(window.Icon)
            ' The demo blank-page resource must be a readable one-page PDF.
            Assert.Equal(1, New iTextSharp.text.pdf.PdfReader(My.Resources.Blank_Page_PDFDefenderDemo).NumberOfPages)
            ' The delete, clear and defend buttons all start disabled until files are imported.
            Assert.False(window.BtnDelete.Enabled Or window.BtnClear.Enabled Or window.BtnDefendPDF.Enabled)
            Assert.True(window.opt128AES.Checked)
            Assert.Equal("_Restricted", window.txtSuffix.Text)
            Assert.True(window.OptSameSaveLocation.Checked)

            ' A repaint of part of a box draws nothing inside that part, only the box's own edges.
            Using picture As New Drawing.Bitmap(window.GrpFileContainer.Width, window.GrpFileContainer.Height), canvas As Drawing.Graphics = Drawing.Graphics.FromImage(picture)
                canvas.Clear(Drawing.Color.White)
                ' OnPaint is invoked directly with a clip rectangle at (20, 40), 60 wide and 30
                ' high.
                GetType(CustomGroupBox).GetMethod("OnPaint", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(window.GrpFileContainer, {New PaintEventArgs(canvas, New Drawing.Rectangle(20, 40, 60, 30))})
                ' Every pixel with x from 20 to 79 and y from 40 to 69 must still be white.
                Assert.True(Enumerable.Range(20, 60).All(Function(x) Enumerable.Range(40, 30).All(Function(y) picture.GetPixel(x, y).ToArgb() = Drawing.Color.White.ToArgb())))
                ' The pixel at (0, 60) lies on the box's left edge, outside the clip, and must
                ' carry BorderColor.
                Assert.Equal(window.GrpFileContainer.BorderColor.ToArgb(), picture.GetPixel(0, 60).ToArgb())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ImportFiles_KeepsOnlyUnrestrictedPdfsOnce()
        Dim folder As String = NewFolder()
        Dim plain As String = MakePdf(Path.Combine(folder, "Report.pdf"), 3)
        Dim locked As String = MakePdf(Path.Combine(folder, "locked.pdf"), 1, "user", "owner")
        Dim restricted As String = MakePdf(Path.Combine(folder, "restricted.pdf"), 1, Nothing, "owner")
        Dim text As String = Path.Combine(folder, "notes.txt")
        File.WriteAllText(text, "not a pdf")
        Using window As PDFDefender = ShownWindow()
            ' The password-locked file, the owner-restricted file and the text file are all
            ' dropped. Only the plain PDF is listed.
            Assert.Equal({"Report.pdf"}, Imported(window, plain, locked, restricted, text))
            Dim row As DataGridViewRow = window.FileContainerView.Rows(0)
            Assert.Equal("UnLocked", row.Cells("Status").Value)
            ' The page count is stored as text, so "3" is compared as a string.
            Assert.Equal("3", row.Cells("Pages").Value)
            Assert.Equal(plain, row.Cells("FilePath").Value)
            Assert.True(window.BtnDelete.Enabled And window.BtnClear.Enabled And window.BtnDefendPDF.Enabled)
            Assert.Equal("1", window.LinkTotalPDF.Text)

            Dim second As String = MakePdf(Path.Combine(folder, "second.pdf"), 1)
            ' Importing the listed file again with a new one adds only the new one, so a path
            ' already listed is not repeated.
            Assert.Equal({"Report.pdf", "second.pdf"}, Imported(window, plain, second))
        End Using
    End Sub

    <Fact>
    Public Sub DropFolder_ImportsItsWholeTree()
        Dim folder As String = NewFolder()
        MakePdf(Path.Combine(folder, "top.pdf"), 1)
        Directory.CreateDirectory(Path.Combine(folder, "Sub"))
        MakePdf(Path.Combine(folder, "Sub", "Inner.pdf"), 2)
        Using window As PDFDefender = ShownWindow()
            ' The drop carries a folder path in FileDrop form, not file paths.
            Dim dropped As New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {folder}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
            ' OnDragDrop is invoked on the grid itself, since that is the control whose drop is
            ' handled.
            GetType(Control).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(window.FileContainerView, New Object() {dropped})
            ' Names are sorted before comparing because the order of the tree walk is not fixed.
            Assert.Equal({"Inner.pdf", "top.pdf"}, Names(window).OrderBy(Function(name) name).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub DeleteRows_RemovesSelectionAndAllSelectedClears()
        Dim folder As String = NewFolder()
        Dim first As String = MakePdf(Path.Combine(folder, "a.pdf"), 1)
        Dim second As String = MakePdf(Path.Combine(folder, "b.pdf"), 1)
        Using window As PDFDefender = ShownWindow()
            Imported(window, first, second)
            ' Selection is cleared first so that only row 0 is deleted.
            window.FileContainerView.ClearSelection()
            window.FileContainerView.Rows(0).Selected = True
            window.BtnDelete.PerformClick()
            Assert.Equal(1, window.FileContainerView.RowCount)
            Assert.Equal(second, window.FileContainerView.Rows(0).Cells("FilePath").Value)

            window.chkOpenPwd.Checked = True
            window.FileContainerView.SelectAll()
            ' Deleting every row also resets the password options and disables Delete.
            window.BtnDelete.PerformClick()
            Assert.Equal(0, window.FileContainerView.RowCount)
            Assert.False(window.chkOpenPwd.Checked Or window.BtnDelete.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ClearAll_EmptiesListAndResetsOptions()
        Dim folder As String = NewFolder()
        Using window As PDFDefender = ShownWindow()
            Imported(window, MakePdf(Path.Combine(folder, "a.pdf"), 1))
            window.chkOwnerPwd.Checked = True
            window.txtOwnerPwd.Text = "owner"
            window.AllRestrictionsChk.Checked = True
            window.opt256AES.Checked = True
            window.ChkDateStamp.Checked = True
            window.txtSuffix.Text = "_x"
            window.BtnClear.PerformClick()
            Assert.Equal(0, window.FileContainerView.RowCount)
            ' Clear unchecks the owner option, disables the restrictions group and unchecks its
            ' items. The encryption level goes back to 128-bit AES and the suffix back to
            ' "_Restricted".
            Assert.False(window.chkOwnerPwd.Checked Or window.grpRestrictions.Enabled Or window.chkRestrictions.GetItemChecked(0))
            Assert.Equal("", window.txtOwnerPwd.Text)
            Assert.True(window.opt128AES.Checked And Not window.opt256AES.Checked)
            Assert.False(window.ChkDateStamp.Checked Or window.BtnDefendPDF.Enabled)
            Assert.Equal("_Restricted", window.txtSuffix.Text)
            Assert.Equal("0", window.LinkTotalPDF.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PasswordOptions_EnableTheirBoxesAndRestrictions()
        Using window As PDFDefender = ShownWindow()
            ' A click on the label is enough to check the open-password box and enable its text
            ' box.
            window.lblopenPwd.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(window.lblopenPwd, New Object() {EventArgs.Empty})
            Assert.True(window.chkOpenPwd.Checked And window.txtOpenPwd.Enabled)
            ' An open password alone leaves the restrictions unavailable.
            Assert.False(window.AllRestrictionsChk.Enabled)

            window.chkOwnerPwd.Checked = True
            Assert.True(window.txtOwnerPwd.Enabled And window.grpRestrictions.Enabled And window.AllRestrictionsChk.Enabled)
            window.AllRestrictionsChk.Checked = True
            ' The All check box checks all seven restriction items and clears them again.
            Assert.Equal(7, window.chkRestrictions.CheckedItems.Count)
            window.AllRestrictionsChk.Checked = False
            Assert.Equal(0, window.chkRestrictions.CheckedItems.Count)

            window.AllRestrictionsChk.Checked = True
            ' Unchecking the owner option also unchecks All and clears every item, not just the
            ' group's Enabled state.
            window.chkOwnerPwd.Checked = False
            Assert.False(window.txtOwnerPwd.Enabled Or window.grpRestrictions.Enabled Or window.AllRestrictionsChk.Checked)
            Assert.Equal(0, window.chkRestrictions.CheckedItems.Count)
        End Using
    End Sub

    <Fact>
    Public Sub StatsLinks_SelectRowsOfTheirStatus()
        Dim folder As String = NewFolder()
        Using window As PDFDefender = ShownWindow()
            Imported(window, MakePdf(Path.Combine(folder, "a.pdf"), 1), MakePdf(Path.Combine(folder, "b.pdf"), 1), MakePdf(Path.Combine(folder, "c.pdf"), 1))
            window.FileContainerView.Rows(0).Cells("Status").Value = "Locked"
            window.FileContainerView.Rows(1).Cells("Status").Value = "Error :bad file"
            window.ShowStats()
            ' The four links read total, unlocked, locked and error counts. A status beginning
            ' "Error :" counts as an error.
            Assert.Equal({"3", "1", "1", "1"}, {window.LinkTotalPDF.Text, window.LinkUnlockedPDF.Text, window.LinkLockedPDF.Text, window.LinkErrorPDF.Text})

            ' Selected row indices are sorted so each assertion is independent of selection order.
            Dim selected = Function() window.FileContainerView.SelectedRows.Cast(Of DataGridViewRow)().Select(Function(row) row.Index).OrderBy(Function(i) i).ToArray()
            ClickLink(window.LinkLockedPDF)
            Assert.Equal({0}, selected())
            ClickLink(window.LinkErrorPDF)
            Assert.Equal({1}, selected())
            ClickLink(window.LinkUnlockedPDF)
            Assert.Equal({2}, selected())
            ClickLink(window.LinkTotalPDF)
            ' The total link selects every row.
            Assert.Equal({0, 1, 2}, selected())
            ' The clear-selection label is clicked through its protected OnClick.
            window.LinkClearRowSelection.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(window.LinkClearRowSelection, New Object() {EventArgs.Empty})
            Assert.Empty(selected())

            window.FileContainerView.Rows(1).Selected = True
            window.FileContainerView.Rows(1).Cells("Status").Value = "Locked"
            window.ShowStats()
            ClickLink(window.LinkErrorPDF)
            ' With no error rows left, the error link selects nothing and also drops row 1's
            ' earlier selection.
            Assert.Empty(selected())
        End Using
    End Sub

    <Fact>
    Public Sub About_ShowsTheAboutBox()
        Using window As PDFDefender = ShownWindow()
            window.btnAbout.PerformClick()
            ' Single requires exactly one About box. The click has already returned while the box
            ' is visible, so it is not held in a modal loop.
            Dim about As AboutBox1 = Application.OpenForms.OfType(Of AboutBox1)().Single()
            Assert.True(about.Visible)
            about.OKButton.PerformClick()
            ' OK closes the box, leaving no About box open.
            Assert.Empty(Application.OpenForms.OfType(Of AboutBox1)())
        End Using
    End Sub

End Class
