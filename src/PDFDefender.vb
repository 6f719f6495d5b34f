' Runs a Windows Forms tool that imports unrestricted PDF files, lists them in a bound grid, and
' writes watermarked, password-protected copies through iTextSharp. Every import route (file
' dialog, folder button, drag and drop) feeds the shared filelist buffer. IsRestricted filters
' that buffer, and the files that pass become PDFCollection entries in MasterList, which is copied
' into the grid's data source. From then on the grid's Status cells drive the rest: ShowStats and
' Apply_RowStyle read them, and BtnDefendPDF_Click handles only UnLocked rows. For each one it
' chains AddWatermarkText_AlternatePage into a memory stream and SetSecurityPasswords onto disk,
' then sets the row to Locked or to an error text. The option controls (passwords, permissions,
' level, suffix, stamps, save folder) are read directly by those methods at run time.
Imports iTextSharp
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports System.Text
''' <summary>
''' The form itself. Its fields carry state between imports, row removal and the defend step.
''' </summary>
Public Class PDFDefender

#Region "Variables"
    ''' <summary>
    ''' Shared by fillFileList and Button1_Click. Each one reconfigures it before showing it, and
    ''' fillFileList switches Multiselect on after its With block.
    ''' </summary>
    Dim ofd As New OpenFileDialog()
    ''' <summary>
    ''' Folder dialog for ImportFolderBtn_Click. The next one, sfolderd, picks the output folder in
    ''' OptNewSaveLocation_CheckedChanged.
    ''' </summary>
    Dim ofolderd As New FolderBrowserDialog()
    Dim sfolderd As New FolderBrowserDialog()
    ''' <summary>
    ''' Scratch buffer of candidate paths. fillFileList and the recursive ProcessFolder append to
    ''' it, fillFileList filters it, and it is cleared at the end of a successful import so the next
    ''' import starts empty.
    ''' </summary>
    Dim filelist As New ArrayList()
    ''' <summary>
    ''' Every accepted entry across imports. The grid is bound to copies of this list, so after it
    ''' changes the DataSource has to be set again before the grid shows the change.
    ''' </summary>
    Dim MasterList As New List(Of PDFCollection)
    ''' <summary>
    ''' Side result written by IsRestricted (the page count of the last file that passed) and read
    ''' right after by fillFileList, which resets it to 0 before each check.
    ''' </summary>
    Dim No_Of_PDFPages As Integer = 0
    ''' <summary>
    ''' Status texts stored in the grid's Status column and compared case-insensitively elsewhere.
    ''' Error rows hold "Error :" followed by a message, so they are matched with Contains.
    ''' </summary>
    Protected Const statusUnLocked As String = "UnLocked"
    Protected Const statusLocked As String = "Locked"
    Protected Const statusError As String = "Error"
    Dim m_SelectedStyle As DataGridViewCellStyle
    Dim m_SelectedRow As Integer = -1
    ''' <summary>
    ''' Tallies rebuilt from the Status cells on every ShowStats call.
    ''' </summary>
    Dim UnLockedPDFCount As Integer = 0
    Dim LockedPDFCount As Integer = 0
    Dim ErrorPDFCount As Integer = 0

#End Region

#Region "Encryption Level enumeration"
    ''' <summary>
    ''' SetSecurityPasswords passes these integer values straight to PdfStamper.SetEncryption as the
    ''' encryption type. 0, RC4_40, is what a variable of this type holds before any option sets it.
    ''' </summary>
    Public Enum EncyptionLevel As Integer
        AES_256 = 3
        AES_128 = 2
        RC4_128 = 1
        RC4_40 = 0
    End Enum
#End Region

#Region "Delete File Function"
    ''' <summary>
    ''' Removes a file if it exists. A missing file does nothing, and any failure, such as a file in
    ''' use, is swallowed so the caller carries on.
    ''' </summary>
    Private Sub deleteFile(ByVal FileToDelete As String)
        Try
            If System.IO.File.Exists(FileToDelete) = True Then
                System.IO.File.Delete(FileToDelete)
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Is PDF Restricted Function"
    ''' <summary>
    ''' Returns False only for a file ending in .pdf (any case) that opens without a password, is
    ''' not encrypted and grants full permissions, and only then stores its page count in
    ''' No_Of_PDFPages. Other extensions, encrypted files and files that fail to open all count as
    ''' restricted, so fillFileList skips them.
    ''' </summary>
    Function IsRestricted(ByVal filename As String) As Boolean
        Dim objPDFReader As PdfReader
        Dim IsEncryptedPDF As Boolean = True
        If filename.EndsWith(".pdf", StringComparison.CurrentCultureIgnoreCase) Then
            Try
                objPDFReader = New PdfReader(filename)
                If objPDFReader.IsEncrypted = False AndAlso objPDFReader.IsOpenedWithFullPermissions Then
                    Me.No_Of_PDFPages = objPDFReader.NumberOfPages
                    IsEncryptedPDF = False
                Else
                    IsEncryptedPDF = True
                End If
            Catch pdfException As Exception
                ' The flag already starts True, so any exception, with or without this message,
                ' leaves the file treated as restricted.
                If pdfException.Message.ToLower = "Bad user password".ToLower Then
                    IsEncryptedPDF = True
                End If
            Finally
                ' Closing in Finally releases the file whether the read succeeded or failed.
                If objPDFReader IsNot Nothing Then
                    objPDFReader.Close()
                    objPDFReader = Nothing
                End If
            End Try
        End If
        Return IsEncryptedPDF
    End Function
#End Region

#Region "Fill File List Function"
    ''' <summary>
    ''' Fill file list and store to array list
    ''' </summary>
    ''' <remarks></remarks>
    Sub fillFileList(Optional ByVal DraggedFiles As ArrayList = Nothing)

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Lets load and show Waiting_Form UI, till the whole job is completed.

        Dim WFrm As New WaitingForm
        WFrm.Waitmessage = "Loading Files...."
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim splittedFilePath As String() = Nothing
        Try
            'Show our WaitingForm UI
            WFrm.Show()
            WFrm.SetDesktopLocation(550, 230)
            WFrm.Focus()
            WFrm.Select()
            WFrm.Refresh()

            ' With no argument the user picks files in the dialog. Otherwise each passed path is
            ' taken as a file or, if it is a folder, walked recursively by ProcessFolder; paths
            ' that are neither are ignored.
            If DraggedFiles Is Nothing Then

                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                'Open File Dialog
                With ofd
                    .CheckFileExists = True
                    .CheckPathExists = True
                    .DefaultExt = "pdf"
                    .DereferenceLinks = True
                    .Filter = "PDF Files (*.pdf)|*.pdf"
                    .Multiselect = False
                    .RestoreDirectory = True
                    .ShowHelp = True
                    .ShowReadOnly = False
                    .ReadOnlyChecked = False
                    .Title = "Select Unrestricted PDF File(s) to open"
                    .ValidateNames = True
                End With

                ofd.SupportMultiDottedExtensions = True
                ofd.Multiselect = True
                ' Cancelling leaves through Exit Sub. The Finally block still disposes the waiting
                ' form and sets the buttons from the current row count.
                If Not (ofd.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    Exit Sub
                End If

                For i As Integer = 0 To ofd.FileNames.Length - 1
                    filelist.Add(ofd.FileNames(i))
                Next

            Else
                For i As Integer = 0 To DraggedFiles.Count - 1
                    'If PDF file then add to arraylist
                    If System.IO.File.Exists(DraggedFiles(i).ToString()) Then
                        filelist.Add(DraggedFiles(i).ToString())

                    ElseIf System.IO.Directory.Exists(DraggedFiles(i).ToString) Then
                        'if a file is directory then process its files
                        ProcessFolder(DraggedFiles(i).ToString)

                    End If
                Next
            End If

            'Implement Reject-Filtering to allow those files only that are not already restricted. i.e. UnLocked Files
            'Any intersted person can extend the below reject-filtering by including more series of if statements. 
            'e.g. you can add if statement for AND Not a PDF INDEX File etc..

            Dim AllowableUnLockedFilesList As New Generic.List(Of PDFCollection)
            Dim TempFilteredUnLockedFilesList As New Generic.List(Of PDFCollection)

            ' Each candidate goes through IsRestricted, and only unrestricted PDFs become entries.
            ' The display name is the last path segment: C:\Docs\a.pdf splits into C:, Docs and
            ' a.pdf, giving a.pdf.
            For i As Integer = 0 To filelist.Count - 1
                No_Of_PDFPages = 0
                If IsRestricted(filelist(i).ToString) = False Then
                    splittedFilePath = filelist(i).Split(IO.Path.DirectorySeparatorChar)
                    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    'first time read the Masterlist
                    If MasterList.Count = 0 Then
                        ' When MasterList starts empty, the first accepted file goes straight in.
                        ' Later ones queue in AllowableUnLockedFilesList, so they are still
                        ' checked against that first entry.
                        MasterList.Add(New PDFCollection(statusUnLocked, splittedFilePath(splittedFilePath.Length - 1), CStr(filelist(i)), Me.No_Of_PDFPages.ToString()))
                    Else
                        AllowableUnLockedFilesList.Add(New PDFCollection(statusUnLocked, splittedFilePath(splittedFilePath.Length - 1), CStr(filelist(i)), Me.No_Of_PDFPages.ToString()))
                    End If
                    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                End If
            Next

            'Check for Duplicates
            For i As Integer = 0 To AllowableUnLockedFilesList.Count - 1
                ' Case-insensitive duplicate check against MasterList as it stood before this
                ' batch. On a match j jumps to Count, so the last-index test fails and the loop
                ' ends; a candidate is added only when j reaches Count - 1 without a match. With A
                ' and B in MasterList, candidate c misses at j=0 and j=1 and is added, while
                ' candidate b matches at j=1, j becomes 2 and it is dropped.
                For j As Integer = 0 To MasterList.Count - 1
                    If MasterList(j).filepath.ToLower = AllowableUnLockedFilesList(i).filepath.ToLower Then
                        j = MasterList.Count
                    End If

                    If j = MasterList.Count - 1 Then
                        TempFilteredUnLockedFilesList.Add(AllowableUnLockedFilesList(i))
                    End If
                Next
            Next

            'now append the filtered foldered-list items to the Master list
            MasterList.AddRange(TempFilteredUnLockedFilesList)

            'Create a new object from above master list items
            Dim displayList As New List(Of PDFCollection)
            'store filtered list items to the new object.
            displayList.AddRange(MasterList)

            'Bind objects directly to container. 
            FileContainerView.DataSource = displayList
            ' The grid is bound to displayList, a new list copied from MasterList. Columns bind
            ' through DataPropertyName "Status", "Name", "Pages" and "FilePath", so PDFCollection
            ' must expose those names.
            FileContainerView.AutoGenerateColumns = False
            ' Focus the grid, then colour the rows by status. Apply_RowStyle runs only when rows
            ' exist, because its helpers read the grid's CurrentRow.
            FileContainerView.Focus()

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'Finally apply RowStyling
            If displayList.Count > 0 Then Apply_RowStyle()


            If splittedFilePath IsNot Nothing Then
                Erase splittedFilePath
            End If


            ' Emptying the shared buffer stops the next import from reprocessing these paths. This
            ' happens only when no exception was raised above.
            If filelist IsNot Nothing Then
                filelist.Clear()
            End If
            'Clear up the memory
        Catch ex As Exception
            ' Errors from the dialog, ProcessFolder or binding are shown to the user. MasterList
            ' keeps whatever was added before the failure.
            MessageBox.Show(ex.Message, statusError, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            'Hide our WaitingForm UI
            WFrm.Dispose()

            ' The buttons and tooltips follow the grid's row count after every import attempt,
            ' successful or not.
            If FileContainerView.RowCount > 0 Then
                BtnDelete.Enabled = True
                BtnClear.Enabled = True
                BtnDefendPDF.Enabled = True
                ShowStats()
                FileContainerView.ShowCellToolTips = True
            Else
                BtnDelete.Enabled = False
                BtnClear.Enabled = False
                BtnDefendPDF.Enabled = False
                FileContainerView.ShowCellToolTips = False

            End If

        End Try
    End Sub

#Region "ProcessFolder Function"

    ''' <summary>
    ''' Appends every file in the folder, of any type, to filelist and then recurses into each
    ''' subfolder. Non-PDFs are discarded later by IsRestricted. An access error in any folder
    ''' propagates to fillFileList's handler and ends that import.
    ''' </summary>
    Sub ProcessFolder(ByVal Foldername As String)
        Try

            Dim FilesList As String() = System.IO.Directory.GetFiles(Foldername)

            For i As Integer = 0 To FilesList.Length - 1
                filelist.Add(FilesList(i))
            Next

            For Each subFolder As String In System.IO.Directory.GetDirectories(Foldername)
                ProcessFolder(subFolder)
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

#End Region

#Region "Reset All Function"
    ''' <summary>
    ''' Reset All Function
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ResetAll()
        ' Returns the form to its start state. It empties MasterList and the grid, restores the
        ' option defaults (128-bit AES, suffix _Restricted, same save location) and zeroes the
        ' counters.
        Try

            'Clean Up Datasource by calling Each Individual Method one by one.
            Me.FileContainerView.DataSource = Nothing
            FileContainerView.ShowCellToolTips = False
            MasterList.Clear()


            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''            
            chkOpenPwd.Checked = False
            ' Unchecking the password boxes fires their CheckedChanged handlers, which clear and
            ' disable the text boxes. The explicit clears below cover the case where a box was
            ' already unchecked.
            chkOwnerPwd.Checked = False
            grpRestrictions.Enabled = False
            AllRestrictionsChk.Enabled = False
            txtOpenPwd.Text = String.Empty
            txtOwnerPwd.Text = String.Empty
            AllRestrictionsChk.Checked = False


            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            opt256AES.Checked = False
            ' 128-bit AES is the selected level after a reset.
            opt128AES.Checked = True
            optFortyBits.Checked = False
            optRC4.Checked = False

            BtnDelete.Enabled = False
            BtnClear.Enabled = False
            BtnDefendPDF.Enabled = False
            UnLockedPDFCount = 0
            LockedPDFCount = 0
            ErrorPDFCount = 0
            ' With the grid unbound, ShowStats takes its zero branch and every link shows 0.
            ShowStats()

            ChkTimeStamp.Checked = False
            ChkDateStamp.Checked = False
            txtSuffix.Text = "_Restricted"

            OptSameSaveLocation.Checked = True
            txtFileSaveLocation.Text = String.Empty

            CustomPanelsLayoutRefresh()


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Custom Panels Layout Refresh"
    ''' <summary>
    ''' Resumes layout and repaints the group boxes and panels. Called after list changes and on
    ''' every RefreshPanelTimer tick.
    ''' </summary>
    Private Sub CustomPanelsLayoutRefresh()
        Try

            CustomGroupBox1.ResumeLayout()
            CustomGroupBox1.Refresh()

            CustomGroupBox2.ResumeLayout()
            CustomGroupBox2.Refresh()

            CustomGroupBox3.ResumeLayout()
            CustomGroupBox3.Refresh()

            CustomGroupBox4.ResumeLayout()
            CustomGroupBox4.Refresh()

            GrpFileContainer.ResumeLayout()
            GrpFileContainer.Refresh()

            grpRestrictions.ResumeLayout()
            grpRestrictions.Refresh()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Remove Selected PDF Rows Function"

    Private Sub RemoveSelectedPdfRows()

        Try
            If FileContainerView.RowCount > 0 Then

                ' Limitation : DataGridviews works best with Objects without being applied as direct linkage
                ' so implementation of case where only one or more items selected, gets tricky :
                ' I made a temporary List(Of PDFCollection) to store every Master item. Then I got the selection row index and 
                ' then retrieved its filepath, then applied condition to compare filepath against each of the PDFCollection item
                ' in the Master List, if found any match than temporary list item removes this particular item, further more if 
                ' If at last temporary List get empty, clear all Objects and Datasource to null
                ' if not empty then Add remaining temporary list items to the Master List after clearing the items.
                ' In both cases you need to rebind changed items to the datagridview to let the changes reflect.
                'Finally if everything removed from the container then goto Intial start stage.

                Dim tempIHolderMaster As New List(Of PDFCollection)
                tempIHolderMaster.AddRange(Me.MasterList)

                ' When only some rows are selected, each selected row's FilePath cell is matched
                ' case-insensitively against MasterList and the matching entries are dropped from
                ' the working copy. When every row is selected, the whole form is reset instead.
                If Me.FileContainerView.Rows.Count <> Me.FileContainerView.SelectedRows.Count Then
                    For Each item As DataGridViewRow In Me.FileContainerView.SelectedRows

                        For i As Integer = 0 To MasterList.Count - 1
                            ' Removal works on tempIHolderMaster while the loop walks MasterList,
                            ' so the indices stay valid during the walk.
                            If MasterList(i).filepath.ToLower = item.Cells("FilePath").Value.ToString.ToLower Then
                                tempIHolderMaster.Remove(MasterList(i))
                            End If
                        Next
                    Next

                Else
                    tempIHolderMaster.Clear()
                    ResetAll()

                End If

                'Re-initialize Master List and Rebind it to DataGridview Object
                MasterList.Clear()
                ' MasterList is rebuilt from the working copy and the grid is rebound to that
                ' copy. Setting DataSource to Nothing first makes the grid drop its old binding.
                ' After a full reset both lists are empty.
                MasterList.AddRange(tempIHolderMaster)
                FileContainerView.DataSource = Nothing
                FileContainerView.DataSource = tempIHolderMaster
                ShowStats()

            End If
            ' Runs even when the grid had no rows, so the panels repaint either way.
            CustomPanelsLayoutRefresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, statusError, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "PDFDefender Exit Function"
    ''' <summary>
    ''' Asks for confirmation and returns True only when the user presses OK.
    ''' </summary>
    Private Function ExitUtility() As Boolean
        Dim retFlag As Boolean = False

        Dim msgr As DialogResult = MessageBox.Show("Are you sure Exiting this PDF Utility?", "Confirm Exit", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)

        If msgr = Windows.Forms.DialogResult.OK Then
            retFlag = True

        End If
        Return retFlag
    End Function

    ''' <summary>
    ''' Opens a fixed web page with the shell's default handler. Called on a confirmed exit and on a
    ''' header click.
    ''' </summary>
    Private Sub OpenwebSite()
        Diagnostics.Process.Start("http://www.vendor-site.example")
    End Sub

#End Region

#Region "Part of Statistical Format Function"
    ''' <summary>
    ''' Recounts statuses from the grid cells rather than from MasterList, so it reflects Status
    ''' values set while defending. Locked is matched by equality because "unlocked" contains
    ''' "locked"; Error and UnLocked are matched with Contains. For rows UnLocked, Locked and "Error
    ''' :bad file" the links show a total of 3 and 1 in each group.
    ''' </summary>
    Sub ShowStats()
        Try
            If FileContainerView.RowCount > 0 Then

                ErrorPDFCount = 0
                LockedPDFCount = 0
                UnLockedPDFCount = 0


                For i As Integer = 0 To FileContainerView.RowCount - 1

                    If FileContainerView.Rows(i).Cells("Status").Value.ToString.ToLower.Contains(statusError.ToLower) Then
                        ErrorPDFCount += 1
                    End If

                    If FileContainerView.Rows(i).Cells("Status").Value.ToString.ToLower = statusLocked.ToLower Then
                        LockedPDFCount += 1
                    End If

                    If FileContainerView.Rows(i).Cells("Status").Value.ToString.ToLower.Contains(statusUnLocked.ToLower) Then
                        UnLockedPDFCount += 1
                    End If

                Next

                LinkTotalPDF.Text = FileContainerView.RowCount.ToString
                LinkLockedPDF.Text = LockedPDFCount.ToString
                LinkUnlockedPDF.Text = UnLockedPDFCount.ToString
                LinkErrorPDF.Text = ErrorPDFCount.ToString

            Else
                ' The integer 0 becomes the text "0", which the link click handlers test for.
                LinkTotalPDF.Text = 0
                LinkLockedPDF.Text = 0
                LinkUnlockedPDF.Text = 0
                LinkErrorPDF.Text = 0
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

#Region "ApplyRow Styling according to File Status"
    ''' <summary>
    ''' Colours each row by its trimmed, lower-cased status on a white background: UnLocked black,
    ''' Locked green, and any status containing the error text red.
    ''' </summary>
    Private Sub Apply_RowStyle()
        Try
            For i As Integer = 0 To FileContainerView.RowCount - 1
                If FileContainerView.Rows(i).Cells("Status").Value.ToString.ToLower.Trim = statusLocked.ToLower.Trim Then
                    ApplyLock_GreenRowStyle(i)

                ElseIf FileContainerView.Rows(i).Cells("Status").Value.ToString.ToLower.Trim = statusUnLocked.ToLower.Trim Then
                    FileContainerView.Rows(i).DefaultCellStyle = Nothing
                    ' A new style object for each row stops rows from sharing one instance, so a
                    ' later colour change on one row does not reach the others.
                    m_SelectedStyle = New DataGridViewCellStyle()
                    m_SelectedStyle.BackColor = Color.White
                    m_SelectedStyle.ForeColor = Color.Black

                    m_SelectedRow = FileContainerView.CurrentRow.Index
                    FileContainerView.Rows(i).DefaultCellStyle = m_SelectedStyle

                ElseIf FileContainerView.Rows(i).Cells("Status").Value.ToString.ToLower.Trim.Contains(statusError.ToLower.Trim) Then
                    ApplyError_RedRowStyle(i)

                End If

            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Sets row i to green text on white. BtnDefendPDF_Click also calls it for each row it locks.
    ''' It needs a current row: without one the CurrentRow read throws before the style is assigned,
    ''' and the message is shown instead.
    ''' </summary>
    Private Sub ApplyLock_GreenRowStyle(ByVal i As Integer)
        Try
            FileContainerView.Rows(i).DefaultCellStyle = Nothing
            m_SelectedStyle = New DataGridViewCellStyle()
            m_SelectedStyle.BackColor = Color.White
            m_SelectedStyle.ForeColor = Color.Green

            m_SelectedRow = FileContainerView.CurrentRow.Index
            FileContainerView.Rows(i).DefaultCellStyle = m_SelectedStyle
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same as ApplyLock_GreenRowStyle but with red text. Used for rows whose status contains the
    ''' error text.
    ''' </summary>
    Private Sub ApplyError_RedRowStyle(ByVal i As Integer)
        Try
            FileContainerView.Rows(i).DefaultCellStyle = Nothing
            m_SelectedStyle = New DataGridViewCellStyle()
            m_SelectedStyle.BackColor = Color.White
            m_SelectedStyle.ForeColor = Color.Red

            m_SelectedRow = FileContainerView.CurrentRow.Index
            FileContainerView.Rows(i).DefaultCellStyle = m_SelectedStyle
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


#End Region

#Region "Timers"
    ''' <summary>
    ''' Each tick repaints the custom panels through CustomPanelsLayoutRefresh.
    ''' </summary>
    Private Sub RefreshPanelTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshPanelTimer.Tick
        CustomPanelsLayoutRefresh()
    End Sub
#End Region

#Region "Constructor Section"

    ''' <summary>
    ''' InitializeComponent builds the designer controls; nothing else runs at construction.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

#Region "Form Load"
    Sub PDFDefender_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
#End Region

#Region "Form Closing Events and others"
    ''' <summary>
    ''' Closing by any route asks for confirmation. OK opens the web page and disposes the form;
    ''' Cancel sets e.Cancel so the form stays open.
    ''' </summary>
    Private Sub PDFDefender_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If ExitUtility() = True Then
                OpenwebSite()
                Me.Dispose()
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Import Button Clicks"
    ''' <summary>
    ''' Calls fillFileList with no argument, so the file dialog is shown.
    ''' </summary>
    Public Sub ImportBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportBtn.Click
        fillFileList()
    End Sub

    ''' <summary>
    ''' The chosen folder is wrapped in a one-item list so fillFileList takes its drag-drop branch,
    ''' sees a directory and walks it with ProcessFolder.
    ''' </summary>
    Public Sub ImportFolderBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportFolderBtn.Click
        If Not (ofolderd.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Exit Sub
        End If
        Dim selectedfolderPar As New ArrayList()
        selectedfolderPar.Add(ofolderd.SelectedPath)
        fillFileList(selectedfolderPar)
        selectedfolderPar = Nothing
    End Sub
#End Region

#Region "DataGridview Events"

    ''' <summary>
    ''' FileDrop data is an array of full paths. Files and folders dropped on the grid go through
    ''' the same fillFileList path as dialog imports.
    ''' </summary>
    Private Sub FileContainerView_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FileContainerView.DragDrop
        Try
            Dim iholder As New ArrayList()
            iholder.AddRange(CType(e.Data.GetData(DataFormats.FileDrop), Array))
            fillFileList(iholder)
            If iholder IsNot Nothing Then
                iholder = Nothing
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Copy is offered only for file drops. Any other data gets None, so the drop is refused.
    ''' </summary>
    Private Sub FileContainerView_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FileContainerView.DragEnter
        Try
            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                e.Effect = DragDropEffects.Copy
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same handling for drops on the form outside the grid.
    ''' </summary>
    Private Sub PDFDefender_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        Try
            Dim iholder As New ArrayList()
            iholder.AddRange(CType(e.Data.GetData(DataFormats.FileDrop), Array))
            fillFileList(iholder)
            If iholder IsNot Nothing Then
                iholder = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Same filter as the grid's DragEnter.
    ''' </summary>
    Private Sub PDFDefender_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        Try
            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                e.Effect = DragDropEffects.Copy
            Else
                e.Effect = DragDropEffects.None
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key removes the selected rows, but only while at least one row is selected.
    ''' </summary>
    Private Sub FileContainerView_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FileContainerView.KeyUp
        If Me.FileContainerView.SelectedRows.Count > 0 Then
            If e.KeyCode = Keys.Delete Then
                RemoveSelectedPdfRows()
            End If
        End If

    End Sub

    ''' <summary>
    ''' A click in column 0 opens that row's file with its default application, after checking the
    ''' file still exists. The path comes from CurrentRow. Clicks in other columns do nothing.
    ''' </summary>
    Private Sub FileContainerView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles FileContainerView.CellContentClick
        Try
            Select Case e.ColumnIndex
                Case 0
                    If System.IO.File.Exists(Me.FileContainerView.CurrentRow.Cells("FilePath").Value.ToString) Then
                        Diagnostics.Process.Start(Me.FileContainerView.CurrentRow.Cells("FilePath").Value.ToString)
                    Else
                        MessageBox.Show("Selected File No More Exists on said location.", "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                Case Else

            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Having an attached handler, even an empty one, stops the grid from showing its default
    ''' data-error dialog, so binding errors pass silently.
    ''' </summary>
    Private Sub FileContainerView_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles FileContainerView.DataError
    End Sub

    Private Sub FileContainerView_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileContainerView.SelectionChanged

    End Sub

    Sub FileContainerView_DragLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Sub FileContainerView_DragOver(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
    End Sub

    Sub FileContainerView_GiveFeedback(ByVal sender As System.Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs)
    End Sub

    Sub FileContainerView_DataBindingComplete(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs)
    End Sub
#End Region

#Region "Add Watermarks to PDF"
    ' Simple example of how to add a watermark image to a PDF file using iTextSharp
    Public Shared Sub AddWatermarkImage(ByVal sourceFile As String, ByVal outputFile As String, ByVal watermarkImage As String)
        ' Centres one image beneath the content of every page and writes the result to outputFile.
        ' The size and centre come from page 1 only, and an image larger than that page in either
        ' dimension is scaled to fit with its aspect ratio kept. On a 612 x 792 page, a 1000 x 500
        ' image scales by 0.612 to 612 x 306 and sits at X 0, Y 243; a 200 x 100 image stays full
        ' size at X 206, Y 346.
        Dim reader As PdfReader = Nothing
        Dim stamper As PdfStamper = Nothing
        Dim watermark As Image = Nothing
        Dim underContent As PdfContentByte = Nothing
        Dim Pagerect As Rectangle = Nothing
        Dim totalNoOfOriginalPages As Integer = 0
        Dim outputStream As IO.FileStream = Nothing

        Try
            reader = New PdfReader(sourceFile)
            Pagerect = reader.GetPageSizeWithRotation(1)
            outputStream = New IO.FileStream(outputFile, IO.FileMode.Create)
            stamper = New PdfStamper(reader, outputStream)
            watermark = Image.GetInstance(watermarkImage)
            Dim X As Single
            Dim Y As Single

            'Resize image depending upon pagesize
            If watermark.Width > Pagerect.Width OrElse watermark.Height > Pagerect.Height Then
                watermark.ScaleToFit(Pagerect.Width, Pagerect.Height)
                X = (Pagerect.Width - watermark.ScaledWidth) / 2
                Y = (Pagerect.Height - watermark.ScaledHeight) / 2
            Else
                X = (Pagerect.Width - watermark.Width) / 2
                Y = (Pagerect.Height - watermark.Height) / 2
            End If

            'Put watermark to center page for now
            watermark.SetAbsolutePosition(X, Y)

            totalNoOfOriginalPages = reader.NumberOfPages

            For p = 1 To totalNoOfOriginalPages
                'Add image to page
                underContent = stamper.GetUnderContent(p)
                ' Under-content is drawn beneath the existing page content, so the page's own text
                ' and graphics appear on top of the image.
                underContent.AddImage(watermark)
            Next

            ' Closing the stamper writes the output and closes outputStream; the reader is closed
            ' after it.
            stamper.Close()
            reader.Close()

        Catch ex As Exception
            ' The output file and the source are released before the error goes on.
            If outputStream IsNot Nothing Then outputStream.Close()
            If reader IsNot Nothing Then reader.Close()
            Throw ex
        End Try
    End Sub
#End Region

#Region "Add Water Mark Text AlternatePage"
    ''' <summary>
    ''' Builds the watermarked copy in memory. Odd pages get semi-transparent red text, centred and
    ''' rotated over the content, and even pages are replaced by page 1 of the blank-page resource:
    ''' for five pages, pages 1, 3 and 5 are stamped and 2 and 4 replaced. The returned stream is
    ''' positioned at 0 for SetSecurityPasswords to read. Failures propagate to the caller.
    ''' </summary>
    Public Shared Function AddWatermarkText_AlternatePage(ByVal sourcePDF As String, ByVal watermarkText As String, Optional ByVal watermarkFont As BaseFont = Nothing, Optional ByVal watermarkFontSize As Single = 150.0F, Optional ByVal watermarkFontOpacity As Single = 0.3F, Optional ByVal watermarkRotation As Single = 45.0F) As IO.MemoryStream
        Dim blankPageReader As PdfReader = Nothing
        Dim outMemoryStream As New IO.MemoryStream
        Dim sourceReader As PdfReader = Nothing
        Dim stamper As PdfStamper = Nothing
        Dim gState As PdfGState = Nothing
        Dim watermarkText_PdfContentByte As PdfContentByte = Nothing

        Dim Pagerect As Rectangle = Nothing
        Try
            Dim totalNoOfOriginalPages As Integer = 0

            sourceReader = New PdfReader(sourcePDF)

            ' Page 1's size sets the text centre for every page.
            Pagerect = sourceReader.GetPageSizeWithRotation(1)

            stamper = New PdfStamper(sourceReader, outMemoryStream)
            blankPageReader = New PdfReader(My.Resources.Blank_Page_PDFDefenderDemo)

            ' Without a font argument, standard Helvetica in Cp1252 is used, not embedded.
            If watermarkFont Is Nothing Then
                watermarkFont = iTextSharp.text.pdf.BaseFont.CreateFont("Helvetica", "Cp1252", False)
            End If

            ' One graphics state carries the opacity (0.3 by default) for both fill and stroke. It
            ' is applied on each page between SaveState and RestoreState, so it does not carry
            ' into later drawing.
            gState = New PdfGState()
            gState.FillOpacity = watermarkFontOpacity
            gState.StrokeOpacity = watermarkFontOpacity

            totalNoOfOriginalPages = sourceReader.NumberOfPages

            For i = 1 To totalNoOfOriginalPages
                If i Mod 2 <> 0 Then
                    watermarkText_PdfContentByte = stamper.GetOverContent(i)
                    With watermarkText_PdfContentByte
                        .SaveState()
                        .SetGState(gState)
                        .SetColorFill(BaseColor.RED)
                        .BeginText()
                        .SetFontAndSize(watermarkFont, watermarkFontSize)
                        .SetTextMatrix(30, 30)
                        .ShowTextAligned(PdfContentByte.ALIGN_CENTER, watermarkText, Pagerect.Width / 2, (Pagerect.Height / 2), watermarkRotation)
                        .EndText()
                        .RestoreState()
                    End With
                Else
                    ' Page i is swapped for page 1 of the blank reader, so the page count stays
                    ' the same.
                    stamper.ReplacePage(blankPageReader, 1, i)
                End If
            Next

            ' FormFlattening turns form fields into plain page content. CloseStream = False keeps
            ' outMemoryStream open after Close so it can be rewound and returned.
            stamper.FormFlattening = True
            stamper.Writer.CloseStream = False
            stamper.Close()
            outMemoryStream.Position = 0

        Catch ex As Exception
            outMemoryStream = Nothing
            Throw ex
        Finally
            ' Assigning the return value in Finally covers the success path. On failure the
            ' rethrow means the caller receives the exception, not this value.
            AddWatermarkText_AlternatePage = outMemoryStream
        End Try
    End Function

#End Region

#Region "Add Water Mark Text MultiLine"
    ' Simple example of how to add a watermark text to complete page using iTextSharp
    Public Shared Sub AddWatermarkText_MultiLine(ByVal sourceFile As String, ByVal outputFile As String, ByVal watermarkText As String(), Optional ByVal watermarkFont As BaseFont = Nothing, Optional ByVal watermarkFontSize As Single = 48.0F, Optional ByVal watermarkFontOpacity As Single = 0.3F, Optional ByVal watermarkRotation As Single = 45.0F)
        ' Writes every line of watermarkText on each page around the page-1 centre, stacked
        ' downward in steps of 1.25 times the font size. With three lines at size 48 on a 792-high
        ' page, startY is 396 + 72 = 468 and the lines sit at 468, 408 and 348; a single line sits
        ' at 396. The offset changes only Y, so the lines move straight down whatever the
        ' rotation.
        Dim reader As PdfReader = Nothing
        Dim stamper As PdfStamper = Nothing
        Dim gState As PdfGState = Nothing
        Dim watermarkText_PdfContentByte As PdfContentByte = Nothing
        Dim Pagerect As Rectangle = Nothing
        Dim startYposition As Single = 0
        Dim subYpostion As Single = 0

        Dim totalNoOfOriginalPages As Integer = 0

        Try
            reader = New PdfReader(sourceFile)
            Pagerect = reader.GetPageSizeWithRotation(1)
            ' The output FileStream belongs to the stamper and is closed by stamper.Close.
            stamper = New PdfStamper(reader, New IO.FileStream(outputFile, IO.FileMode.Create))

            If watermarkFont Is Nothing Then
                watermarkFont = iTextSharp.text.pdf.BaseFont.CreateFont("Helvetica", "Cp1252", False)
            End If

            gState = New PdfGState()
            gState.FillOpacity = watermarkFontOpacity
            gState.StrokeOpacity = watermarkFontOpacity

            totalNoOfOriginalPages = reader.NumberOfPages

            For i = 1 To totalNoOfOriginalPages
                watermarkText_PdfContentByte = stamper.GetOverContent(i)
                With watermarkText_PdfContentByte
                    .SaveState()
                    .SetGState(gState)
                    .BeginText()
                    .SetFontAndSize(watermarkFont, watermarkFontSize)
                    .SetTextMatrix(30, 30)

                    ' With more than one line, the first line starts half of lines times size
                    ' above the centre, so the block is roughly centred.
                    If watermarkText.Length > 1 Then
                        startYposition = ((Pagerect.Height / 2) + ((watermarkFontSize * watermarkText.Length) / 2))
                    Else
                        startYposition = Pagerect.Height / 2
                    End If

                    For counter As Integer = 0 To watermarkText.Length - 1
                        If counter > 0 Then
                            subYpostion = (counter * watermarkFontSize) + ((watermarkFontSize / 4) * counter)
                        Else
                            subYpostion = 0
                        End If

                        .ShowTextAligned(PdfContentByte.ALIGN_CENTER, watermarkText(counter), (Pagerect.Width / 2), startYposition - subYpostion, watermarkRotation)

                    Next

                    .EndText()
                    .RestoreState()

                End With
            Next

            stamper.Close()
            reader.Close()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region

#Region "Merging Files"
    ''' <summary>
    ''' Concatenates the given PDFs into outputPath in order, and the first page of each file opens
    ''' a numbered chapter titled with its upper-cased file name. Fewer than two files returns False
    ''' and creates nothing. Any failure closes the output and the current reader, then rethrows a
    ''' plain Exception carrying only the message.
    ''' </summary>
    Public Function MergePdfFiles(ByVal pdfFiles() As String, ByVal outputPath As String) As Boolean
        Dim retFlag As Boolean = False

        Dim countFiles As Integer = 0
        Dim fileIndex As Integer = 0
        Dim currentFilename As String = String.Empty
        Dim currentReader As PdfReader = Nothing
        Dim currentPageCount As Integer = 0

        Dim doc As Document = Nothing
        Dim writer As PdfWriter = Nothing
        Dim cb As PdfContentByte = Nothing
        Dim page As PdfImportedPage = Nothing
        Dim rotation As Integer = 0
        Dim outputStream As IO.FileStream = Nothing

        Dim titleFont As Font = FontFactory.GetFont("Helvetica", 12, Font.BOLD, BaseColor.BLUE)

        Try
            countFiles = pdfFiles.Length

            If countFiles > 1 Then

                ' Load the first document and retrieve page size,
                ' number of pages, and filename information.
                currentFilename = pdfFiles(fileIndex)
                currentReader = New PdfReader(currentFilename)
                currentPageCount = currentReader.NumberOfPages

                ' The document starts with page 1 of the first file and 18-point margins; each
                ' page later sets its own size.
                doc = New Document(currentReader.GetPageSizeWithRotation(1), 18, 18, 18, 18)

                ' Create the PdfWriter for the OutputPath with the new document.
                ' Create it even before opening the document so everything is
                ' initialized and ready to be used.
                outputStream = New IO.FileStream(outputPath, IO.FileMode.Create)
                ' The writer has to exist before Open so that the document's pages go to
                ' outputStream.
                writer = PdfWriter.GetInstance(doc, outputStream)

                ' Add metadata to the PDF. I consider this a bare minimum for
                ' a report made with any library or by hand.
                With doc
                    .AddAuthor("Your name here")
                    .AddCreationDate()
                    .AddCreator("Your program name here")
                    .AddSubject("Whatever subject you want to give it")
                    .AddTitle(IO.Path.GetFileNameWithoutExtension(outputPath))
                    .AddKeywords("Report, Merged PDF, " & IO.Path.GetFileName(outputPath))
                    .Open()
                End With

                cb = writer.DirectContent

                ' Outer loop over files, inner loop over pages. SetPageSize must come before
                ' NewPage for the new page to take that size.
                Do While fileIndex < countFiles
                    Dim pageCounter As Integer = 0

                    While pageCounter < currentPageCount
                        pageCounter += 1
                        doc.SetPageSize(currentReader.GetPageSizeWithRotation(pageCounter))
                        doc.NewPage()

                        ' The chapter heading goes into the document flow on each file's first
                        ' page, numbered fileIndex + 1, so the third file becomes chapter 3.
                        If pageCounter = 1 Then
                            Dim title As New Paragraph(IO.Path.GetFileName(currentFilename).ToUpper(), titleFont)
                            ' Chapters are numbered from 1 in file order.
                            Dim ch As New Chapter(title, fileIndex + 1)
                            doc.Add(ch)
                        End If

                        page = writer.GetImportedPage(currentReader, _
                         pageCounter)
                        rotation = currentReader.GetPageRotation(pageCounter)

                        ' Imported pages are drawn with a transform chosen by their rotation. At
                        ' 90 degrees the page is turned and lifted by its rotated height, 270
                        ' degrees uses its own offsets, and any other value is drawn unchanged.
                        If rotation = 90 Then
                            cb.AddTemplate(page, 0, -1.0F, 1.0F, 0, 0, _
                             currentReader.GetPageSizeWithRotation( _
                             pageCounter).Height)
                        ElseIf rotation = 270 Then
                            cb.AddTemplate(page, 0, 1.0F, -1.0F, 0, _
                             currentReader.GetPageSizeWithRotation( _
                             pageCounter).Width + 60, -30)
                        Else
                            cb.AddTemplate(page, 1.0F, 0, 0, 1.0F, 0, 0)
                        End If
                    End While
                    fileIndex += 1

                    If fileIndex < countFiles Then
                        ' Read the next document in line, once the writer is done with this one.
                        writer.FreeReader(currentReader)
                        currentReader.Close()
                        currentFilename = pdfFiles(fileIndex)
                        currentReader = New PdfReader(currentFilename)
                        currentPageCount = currentReader.NumberOfPages
                    End If
                Loop

                ' Clean up and return the output.
                doc.Close()
                ' doc.Close finishes the output file. The last reader is not closed inside the
                ' loop, so it is closed here.
                currentReader.Close()
                retFlag = True

            End If
        Catch ex As Exception
            ' The output file and the last source are released before the error goes on.
            If outputStream IsNot Nothing Then outputStream.Close()
            If currentReader IsNot Nothing Then currentReader.Close()
            Throw New Exception(ex.Message)
        End Try
        Return retFlag
    End Function
#End Region

#Region "Sign Rename.pdf"
    ''' <summary>
    ''' Encrypts sInFile into sOutFile with PWD as both the user and the owner password, allowing
    ''' only printing. The True argument picks 128-bit strength in this SetEncryption overload.
    ''' Errors are shown in a message box and return False instead of propagating.
    ''' </summary>
    Public Function SignPdf(ByVal sInFile As String, ByVal sOutFile As String, ByVal PWD As String) As Boolean
        ' Buffer for intermediate stream
        Dim memStream As New IO.MemoryStream
        Dim stamper As PdfStamper
        Dim pdfOutputStream As IO.FileStream = Nothing
        Try

            ' Initialize PDF reader
            Dim pdfReader As New PdfReader(sInFile)

            ' output file
            pdfOutputStream = New System.IO.FileStream(sOutFile, IO.FileMode.Create, IO.FileAccess.Write)

            ' Initialize PDF stamper
            ' writing to the output file
            stamper = New PdfStamper(pdfReader, pdfOutputStream)

            stamper.SetEncryption(True, PWD, PWD, PdfWriter.ALLOW_PRINTING)
            stamper.Close()

            Return True

        Catch ex As Exception
            MessageBox.Show(ex.Message, statusError, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        Finally
            ' Cleanup runs on both paths, and its own failures are shown rather than thrown.
            Try
                If Not IsNothing(stamper) Then
                    stamper.Close()
                End If
                If pdfOutputStream IsNot Nothing Then
                    pdfOutputStream.Close()
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, statusError, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End Try

    End Function
#End Region

#Region "Set Security Passwords"
    ''' <summary>
    ''' Reads the watermarked stream and writes the encrypted PDF to disk using the form's
    ''' permission and level choices. When RowIndex names a grid row, it also points that row's
    ''' FilePath at the new file. On error the row's path is restored from InputFileName and the
    ''' exception is rethrown for BtnDefendPDF_Click to mark the row. Finally closes the stamper,
    ''' which writes the file, then the file stream and the reader.
    ''' </summary>
    Sub SetSecurityPasswords(ByVal InputStream As IO.MemoryStream, ByVal outputPdf As String, ByVal userPassword As String, ByVal ownerPassword As String, ByVal RowIndex As Integer, ByVal InputFileName As String)

        Dim fos As IO.FileStream = Nothing
        Dim reader As PdfReader = Nothing
        Dim stamper As PdfStamper = Nothing

        Try

            ' Passwords take the bytes readers make of them: UTF-8 for 256-bit AES, Latin-1
            ' (PDFDocEncoding's letters) for the older levels, so an accented letter is kept.
            Dim passwordEncoding As Encoding = If(opt256AES.Checked, Encoding.UTF8, Encoding.GetEncoding("ISO-8859-1"))
            ' A Nothing password stays Nothing, so the library receives no bytes for that role.
            Dim newUserPass As Byte() = Nothing
            If Not userPassword Is Nothing Then
                newUserPass = passwordEncoding.GetBytes(userPassword)
            End If
            Dim newOwnerPass As Byte() = Nothing
            If Not ownerPassword Is Nothing Then
                newOwnerPass = passwordEncoding.GetBytes(ownerPassword)
            End If

            Dim sResult As String = outputPdf.Trim

            ' Without a row (-1) the file is written to outputPdf. When a row is given, its
            ' FilePath cell is switched to the output path before the file is written. The Catch
            ' below puts the original path back if anything fails.
            If RowIndex <> -1 Then

                ' Same location writes next to the source under the suffixed name. Otherwise the
                ' file name is joined to the chosen folder: C:\In\a_Restricted.pdf with D:\Out
                ' becomes D:\Out\a_Restricted.pdf.
                If Me.OptSameSaveLocation.Checked Then
                    Me.FileContainerView.Rows(RowIndex).Cells("FilePath").Value = outputPdf.Trim
                    sResult = outputPdf.Trim

                Else
                    Dim seperator() As String = outputPdf.Split(IO.Path.DirectorySeparatorChar)
                    sResult = Me.txtFileSaveLocation.Text.Trim & "\" & seperator(seperator.Length - 1).Trim
                    Me.FileContainerView.Rows(RowIndex).Cells("FilePath").Value = sResult

                End If

            End If

            ' FileMode.Create overwrites any existing file of that name. Rewinding makes the read
            ' start at byte 0, whatever earlier readers of the stream left behind.
            fos = New IO.FileStream(sResult, IO.FileMode.Create, IO.FileAccess.Write)
            InputStream.Position = 0

            reader = New PdfReader(InputStream)
            ' The final False opens the stamper to rewrite the file in full rather than append to
            ' it.
            stamper = New PdfStamper(reader, fos, "\"c, False)

            Dim permissions As Integer = 0
            Dim disabledPermission As Integer = 0

            ' Permissions are built only when an owner password is enabled; with it off, both
            ' masks stay 0. Each of the seven restriction items maps to one flag in list order,
            ' and item 6 grants or denies normal and degraded printing together.
            If Me.chkOwnerPwd.Checked Then
                'Here Owner Password are not null so checking of permission"
                If chkRestrictions.GetItemChecked(0) = True Then
                    permissions = permissions Or PdfWriter.ALLOW_SCREENREADERS
                Else
                    disabledPermission = disabledPermission Or PdfWriter.ALLOW_SCREENREADERS
                End If

                If chkRestrictions.GetItemChecked(1) = True Then
                    permissions = permissions Or PdfWriter.ALLOW_ASSEMBLY
                Else
                    disabledPermission = disabledPermission Or PdfWriter.ALLOW_ASSEMBLY
                End If

                If chkRestrictions.GetItemChecked(2) = True Then
                    permissions = permissions Or PdfWriter.ALLOW_COPY
                Else
                    disabledPermission = disabledPermission Or PdfWriter.ALLOW_COPY
                End If

                If chkRestrictions.GetItemChecked(3) = True Then
                    permissions = permissions Or PdfWriter.ALLOW_FILL_IN
                Else
                    disabledPermission = disabledPermission Or PdfWriter.ALLOW_FILL_IN
                End If

                If chkRestrictions.GetItemChecked(4) = True Then
                    permissions = permissions Or PdfWriter.ALLOW_MODIFY_ANNOTATIONS
                Else
                    disabledPermission = disabledPermission Or PdfWriter.ALLOW_MODIFY_ANNOTATIONS
                End If

                If chkRestrictions.GetItemChecked(5) = True Then
                    permissions = permissions Or PdfWriter.ALLOW_MODIFY_CONTENTS
                Else
                    disabledPermission = disabledPermission Or PdfWriter.ALLOW_MODIFY_CONTENTS
                End If

                If chkRestrictions.GetItemChecked(6) = True Then
                    permissions = permissions Or PdfWriter.ALLOW_PRINTING
                    permissions = permissions Or PdfWriter.ALLOW_DEGRADED_PRINTING
                Else
                    disabledPermission = disabledPermission Or PdfWriter.ALLOW_PRINTING
                    disabledPermission = disabledPermission Or PdfWriter.ALLOW_DEGRADED_PRINTING
                End If
            End If


            ' If several options are checked, the later checks win. With none checked, encrLevel
            ' keeps 0 (RC4_40), a state BtnDefendPDF_Click refuses before calling here.
            Dim encrLevel As EncyptionLevel
            If opt128AES.Checked Then
                encrLevel = EncyptionLevel.AES_128
            End If

            If opt256AES.Checked Then
                encrLevel = EncyptionLevel.AES_256
            End If

            If optFortyBits.Checked Then
                encrLevel = EncyptionLevel.RC4_40
            End If

            If optRC4.Checked Then
                encrLevel = EncyptionLevel.RC4_128
            End If

            stamper.SetEncryption(newUserPass, newOwnerPass, (Not permissions) Or disabledPermission, encrLevel)

        Catch ex As Exception
            ' Only a real row is restored; RowIndex -1 has no cell to touch.
            If RowIndex <> -1 Then
                Me.FileContainerView.Rows(RowIndex).Cells("FilePath").Value = InputFileName.Trim
            End If
            Throw ex
        Finally
            If stamper IsNot Nothing Then
                stamper.Close()
            End If

            If fos IsNot Nothing Then
                fos.Close()
            End If

            If reader IsNot Nothing Then
                reader.Close()
            End If

        End Try
    End Sub

#End Region

#Region "DefendPDF Clicks"

    ''' <summary>
    ''' Validates the form, then for each UnLocked row watermarks the source, encrypts it to a
    ''' suffixed name, and sets the row to Locked or to "Error :" plus the message. Rows in any
    ''' other status are passed over, so a second run touches only newly imported files.
    ''' </summary>
    Private Sub BtnDefendPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDefendPDF.Click

        If FileContainerView.RowCount = 0 Then
            MessageBox.Show("Please Import UnLocked Files First", "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If


        If FileContainerView.RowCount > 0 Then

            Dim UnlockedFilesCount As Integer = 0

            ' One UnLocked row is enough, so the loop stops at the first one.
            For Each itm As DataGridViewRow In Me.FileContainerView.Rows

                If itm.Cells("Status").Value.ToString.ToLower = statusUnLocked.ToLower Then
                    UnlockedFilesCount += 1
                    Exit For
                End If
            Next

            ' With no UnLocked rows the method stops here with a message. The checks below then
            ' require at least one password kind, non-blank trimmed text for each enabled kind,
            ' and a chosen encryption level.
            If UnlockedFilesCount = 0 Then
                MessageBox.Show("All Imported Files already Processed & in Locked State." & vbCrLf & "Please Import More UnLocked PDF Files.", "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If


            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'Password Security Information Check
            If chkOpenPwd.Checked = False AndAlso chkOwnerPwd.Checked = False Then
                MessageBox.Show("Please Fill Password Security Information First.", "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub

            ElseIf chkOpenPwd.Checked AndAlso txtOpenPwd.Text.Trim.Length = 0 Then
                MessageBox.Show("Please Fill the Open Password.", "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub

            ElseIf chkOwnerPwd.Checked AndAlso txtOwnerPwd.Text.Trim.Length = 0 Then
                MessageBox.Show("Please Fill the Owner Password.", "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If (opt256AES.Checked = False AndAlso opt128AES.Checked = False AndAlso optRC4.Checked = False AndAlso optFortyBits.Checked = False) Then
                MessageBox.Show("Please select the Encryption Level.", "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim IndexPosition As Integer = 0
            ' A waiting form is created and disposed for every row, including rows that are
            ' skipped.
            For i As Integer = 0 To FileContainerView.RowCount - 1
                IndexPosition = -1

                'Show our WaitingForm UI
                Dim WFrm As New WaitingForm
                WFrm.Waitmessage = "Defending Files...."
                WFrm.Show()
                WFrm.SetDesktopLocation(550, 230)
                WFrm.Focus()
                WFrm.Select()
                WFrm.Refresh()


                If FileContainerView.Rows(i).Cells("Status").Value.ToString.ToLower.Trim = statusUnLocked.ToLower.Trim Then
                    Dim newData As IO.MemoryStream = Nothing
                    ' If watermarking throws, the exception is kept and thrown again below, so
                    ' the row is marked Error with its message.
                    Dim watermarkError As Exception = Nothing
                    Try
                        ' The path is trimmed before use. The same trimmed form
                        ' is what SetSecurityPasswords restores into the FilePath cell if it
                        ' fails.
                        newData = AddWatermarkText_AlternatePage(FileContainerView.Rows(i).Cells("FilePath").Value.ToString.Trim, "Braribex", Nothing, 150.0F, 0.3F, 45.0F)

                    Catch ex As Exception
                        watermarkError = ex
                    Finally

                        Dim sOutputFilepath As String = FileContainerView.Rows(i).Cells("FilePath").Value.ToString
                        ' Dropping the last four characters strips the .pdf extension, which
                        ' IsRestricted guaranteed at import. The suffix and stamps are then added
                        ' before a new .pdf, so C:\In\a.pdf with suffix _Restricted and no stamps
                        ' becomes C:\In\a_Restricted.pdf.
                        sOutputFilepath = sOutputFilepath.Remove(sOutputFilepath.Length - 4)

                        Dim sTimeStampInFilePath As String = String.Empty

                        ' The date stamp adds _ plus two-digit month, two-digit day and the full
                        ' year. The time stamp adds _ plus two-digit hour, minute and second,
                        ' after the date when both are on.
                        If ChkDateStamp.Checked = True Then
                            sTimeStampInFilePath = "_" + DateTime.Now.Month.ToString("00") + DateTime.Now.Day.ToString("00") + DateTime.Now.Year.ToString
                        End If

                        If ChkTimeStamp.Checked = True Then
                            sTimeStampInFilePath = sTimeStampInFilePath + "_" + DateTime.Now.Hour.ToString("00") + DateTime.Now.Minute.ToString("00") + DateTime.Now.Second.ToString("00")
                        End If

                        sOutputFilepath = sOutputFilepath + txtSuffix.Text.Trim + sTimeStampInFilePath + ".pdf"

                        Dim OpenPwd As String = Nothing
                        Dim OwnerPwd As String = Nothing

                        ' An empty box gives Nothing, so that password role is left out. The text
                        ' is trimmed, matching the validation above.
                        If txtOpenPwd.Text.Length > 0 Then
                            OpenPwd = txtOpenPwd.Text.Trim
                        End If

                        If txtOwnerPwd.Text.Length > 0 Then
                            OwnerPwd = txtOwnerPwd.Text.Trim
                        End If


                        Try
                            ' IndexPosition tells SetSecurityPasswords to update this row's
                            ' FilePath and restore it on failure. A stored watermark error is
                            ' rethrown here so it reaches the same Catch as encryption failures.
                            IndexPosition = i
                            If watermarkError IsNot Nothing Then Throw watermarkError
                            SetSecurityPasswords(newData, sOutputFilepath, OpenPwd, OwnerPwd, IndexPosition, FileContainerView.Rows(i).Cells("FilePath").Value.ToString.Trim)

                            ' This status text is what ShowStats, Apply_RowStyle and later runs
                            ' read; Locked rows are skipped on the next run.
                            FileContainerView.Rows(i).Cells("Status").Value = statusLocked
                            'Apply RowStyling
                            ApplyLock_GreenRowStyle(i)


                        Catch ex As Exception
                            ' Other code matches the error prefix with Contains, so the message
                            ' can follow it.
                            FileContainerView.Rows(i).Cells("Status").Value = "Error :" & ex.Message.Trim
                            'Apply RowStyling
                            ApplyError_RedRowStyle(i)

                            ' Any partly written output file is removed so a failed row leaves no
                            ' half-encrypted file behind. In Select Folder mode it was written in the
                            ' chosen folder, under the join SetSecurityPasswords makes.
                            If OptSameSaveLocation.Checked Then
                                deleteFile(sOutputFilepath)
                            Else
                                Dim seperator() As String = sOutputFilepath.Split(IO.Path.DirectorySeparatorChar)
                                deleteFile(Me.txtFileSaveLocation.Text.Trim & "\" & seperator(seperator.Length - 1).Trim)
                            End If
                        End Try


                    End Try

                End If

                WFrm.Dispose()

            Next

            ' After the loop the selection is cleared and the links are recounted from the new
            ' statuses.
            FileContainerView.ClearSelection()
            MessageBox.Show("Please Check PDF File Stats. Defend Process Completed!", "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ShowStats()

        End If

    End Sub

#End Region

#Region "Test Button Click"
    ''' <summary>
    ''' Stand-alone pipeline for one chosen file. It stamps the red text on every page rather than
    ''' alternating, checks that the in-memory result opens unencrypted with full permissions, then
    ''' writes an _Restricted copy through SetSecurityPasswords with RowIndex -1 and fixed
    ''' passwords, so no grid row changes. Permissions and encryption level still come from the
    ''' form.
    ''' </summary>
    Public Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            With ofd
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = "pdf"
                .DereferenceLinks = True
                .Filter = "PDF Files (*.pdf)|*.pdf"
                .Multiselect = False
                .RestoreDirectory = True
                .ShowHelp = True
                .ShowReadOnly = False
                .ReadOnlyChecked = False
                .Title = "Select Source PDF File to open"
                .ValidateNames = True
            End With

            If Not (ofd.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Exit Sub
            End If

            Dim sWatermarkedFilepath As String = ofd.FileName
            sWatermarkedFilepath = sWatermarkedFilepath.Remove(sWatermarkedFilepath.Length - 4)
            sWatermarkedFilepath += "_Watermarked.pdf"

            Dim outMemoryStream As New IO.MemoryStream
            Dim watermarkText As String = "Braribex"
            Dim watermarkFont As BaseFont = Nothing
            Dim watermarkFontSize As Single = 150.0F
            Dim watermarkFontOpacity As Single = 0.3F
            Dim watermarkRotation As Single = 45.0F
            Dim sourceReader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim gState As PdfGState = Nothing
            Dim watermarkText_PdfContentByte As PdfContentByte = Nothing
            Dim Pagerect As Rectangle = Nothing
            Dim totalNoOfOriginalPages As Integer = 0

            sourceReader = New PdfReader(ofd.FileName)
            Pagerect = sourceReader.GetPageSizeWithRotation(1)
            stamper = New PdfStamper(sourceReader, outMemoryStream)

            If watermarkFont Is Nothing Then
                watermarkFont = iTextSharp.text.pdf.BaseFont.CreateFont("Helvetica", "Cp1252", False)
            End If

            gState = New PdfGState()
            gState.FillOpacity = watermarkFontOpacity
            gState.StrokeOpacity = watermarkFontOpacity

            totalNoOfOriginalPages = sourceReader.NumberOfPages

            For i = 1 To totalNoOfOriginalPages
                watermarkText_PdfContentByte = stamper.GetOverContent(i)
                With watermarkText_PdfContentByte
                    .SaveState()
                    .SetGState(gState)
                    .SetColorFill(BaseColor.RED)
                    .BeginText()
                    .SetFontAndSize(watermarkFont, watermarkFontSize)
                    .SetTextMatrix(30, 30)
                    .ShowTextAligned(PdfContentByte.ALIGN_CENTER, watermarkText, Pagerect.Width / 2, (Pagerect.Height / 2), watermarkRotation)
                    .EndText()
                    .RestoreState()
                End With
            Next

            stamper.FormFlattening = True
            ' CloseStream = False keeps outMemoryStream usable after the stamper closes; it is
            ' rewound so checkReader can read it.
            stamper.Writer.CloseStream = False
            stamper.Close()
            outMemoryStream.Position = 0

            ' If this check fails, nothing is written and no message is shown.
            Dim checkReader As New PdfReader(outMemoryStream)
            If checkReader.IsEncrypted = False AndAlso checkReader.IsOpenedWithFullPermissions Then
                Dim sOutputFilepath As String = ofd.FileName
                sOutputFilepath = sOutputFilepath.Remove(sOutputFilepath.Length - 4)
                sOutputFilepath += "_Restricted.pdf"
                SetSecurityPasswords(outMemoryStream, sOutputFilepath, "test", "test123", -1, "")
                MessageBox.Show("Done")
            End If

            checkReader.Close()
            stamper.Close()
            sourceReader.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

#Region "Buy Now Click"
    ''' <summary>
    ''' Opens a fixed purchase page with the default handler.
    ''' </summary>
    Private Sub BtnBuyNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuyNow.Click
        Diagnostics.Process.Start("http://www.vendor-site.example/purchase.html")

    End Sub
#End Region

#Region "Open Support Website Click"
    ''' <summary>
    ''' Opens a fixed support page with the default handler.
    ''' </summary>
    Private Sub BtnSupport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSupport.Click
        Diagnostics.Process.Start("http://www.vendor-site.example/support.html")
    End Sub

#End Region

#Region "About Click"
    ''' <summary>
    ''' Shows AboutBox1 without blocking the main form.
    ''' </summary>
    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        AboutBox1.Show()
    End Sub

#End Region

#Region "HeaderPanel Click"
    ''' <summary>
    ''' A click anywhere on the header opens the same page as a confirmed exit.
    ''' </summary>
    Private Sub HeaderPanel_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HeaderPanel.MouseClick
        OpenwebSite()
    End Sub
#End Region

#Region "Exit Click"
    ''' <summary>
    ''' Same confirmation as closing the window: OK opens the web page and disposes the form, Cancel
    ''' does nothing.
    ''' </summary>
    Private Sub btnExt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExt.Click
        If ExitUtility() = True Then
            OpenwebSite()
            Me.Dispose()
        End If

    End Sub

#End Region

#Region "All PDF Restrictions CheckBox"
    ''' <summary>
    ''' Ticks or clears every restriction item together, and enables the list only while this box is
    ''' ticked, so single items can be changed only after ticking it.
    ''' </summary>
    Sub AllRestrictionsChk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllRestrictionsChk.CheckedChanged
        Try
            Dim BoolRestrictionCheck As Boolean

            If AllRestrictionsChk.Checked = True Then
                BoolRestrictionCheck = True
            Else
                BoolRestrictionCheck = False

            End If

            chkRestrictions.Enabled = BoolRestrictionCheck

            For i As Integer = 0 To chkRestrictions.Items.Count - 1
                chkRestrictions.SetItemChecked(i, BoolRestrictionCheck)
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Delete Selected Rows Click"
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Try
            RemoveSelectedPdfRows()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "All CLear Click"
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ResetAll()
    End Sub

#End Region

#Region "Open Password CheckBox"
    ''' <summary>
    ''' Unchecking empties the box, which makes BtnDefendPDF_Click pass Nothing for the open
    ''' password.
    ''' </summary>
    Private Sub chkOpenPwd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOpenPwd.CheckedChanged
        Try
            If chkOpenPwd.Checked = True Then
                txtOpenPwd.Enabled = True
                txtOpenPwd.Focus()
                txtOpenPwd.BackColor = Color.LightYellow
            Else
                txtOpenPwd.Text = String.Empty
                txtOpenPwd.Enabled = False
                txtOpenPwd.BackColor = Color.Silver
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Owner Password CheckBox"

    ''' <summary>
    ''' Ticking unlocks the restriction controls. Unticking also unticks AllRestrictionsChk, whose
    ''' handler clears every item, and empties the owner password.
    ''' </summary>
    Private Sub chkOwnerPwd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOwnerPwd.CheckedChanged
        Try
            If chkOwnerPwd.Checked = True Then
                txtOwnerPwd.Enabled = True
                txtOwnerPwd.Focus()
                txtOwnerPwd.BackColor = Color.LightYellow
                grpRestrictions.Enabled = True
                AllRestrictionsChk.Enabled = True
            Else
                AllRestrictionsChk.Checked = False
                AllRestrictionsChk.Enabled = False
                txtOwnerPwd.Text = String.Empty
                txtOwnerPwd.Enabled = False
                txtOwnerPwd.BackColor = Color.Silver
                grpRestrictions.Enabled = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Braribex PDF Defender", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

#Region "Open Password Label"
    ''' <summary>
    ''' Clicking the label toggles the checkbox, which fires its CheckedChanged handler.
    ''' </summary>
    Private Sub lblopenPwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblopenPwd.Click
        If chkOpenPwd.Checked Then
            chkOpenPwd.Checked = False
        Else
            chkOpenPwd.Checked = True
        End If
    End Sub

#End Region

#Region "Owner Password Label"

    ''' <summary>
    ''' Clicking the label toggles the owner checkbox, which fires its CheckedChanged handler.
    ''' </summary>
    Private Sub lblownerPwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblownerPwd.Click
        If chkOwnerPwd.Checked Then
            chkOwnerPwd.Checked = False
        Else
            chkOwnerPwd.Checked = True
        End If
    End Sub

#End Region


#Region "txtSuffix KeyPress"
    ''' <summary>
    ''' Among printable ASCII characters, keeps only letters, digits and underscore. Underscore
    ''' (code 95) is accepted first, and every other code in 32–47, 58–64, 91–96 and 123–126 is
    ''' replaced with vbNullChar. A hyphen (45) is dropped, while _ survives even though 95 lies in
    ''' 91–96. Control keys such as Backspace pass unchanged.
    ''' </summary>
    Private Sub txtSuffix_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSuffix.KeyPress
        If Asc(e.KeyChar) = 95 Then
            e.Handled = False
        ElseIf ((Asc(e.KeyChar) >= 32 And Asc(e.KeyChar) <= 47) Or (Asc(e.KeyChar) >= 58 And Asc(e.KeyChar) <= 64) Or (Asc(e.KeyChar) >= 91 And Asc(e.KeyChar) <= 96) Or (Asc(e.KeyChar) >= 123 And Asc(e.KeyChar) <= 126)) Then
            e.Handled = False
            e.KeyChar = vbNullChar
        End If
    End Sub
#End Region

#Region "txtFileSaveLocation KeyPress"
    ''' <summary>
    ''' Every typed character is replaced with vbNullChar, so typing does not change the path; it is
    ''' filled from the folder dialog.
    ''' </summary>
    Private Sub txtFileSaveLocation_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFileSaveLocation.KeyPress
        e.Handled = False
        e.KeyChar = vbNullChar
    End Sub

#End Region


#Region "OptSaveLocations Checkchange"
    ''' <summary>
    ''' Going back to the same location empties the folder path, which SetSecurityPasswords then
    ''' does not use.
    ''' </summary>
    Private Sub OptSameSaveLocation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptSameSaveLocation.CheckedChanged
        If OptSameSaveLocation.Checked = True Then
            Me.txtFileSaveLocation.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Choosing a new location opens the folder dialog at once. Cancelling switches back to the
    ''' same-location option, which also clears the path.
    ''' </summary>
    Private Sub OptNewSaveLocation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptNewSaveLocation.CheckedChanged
        If OptNewSaveLocation.Checked = True Then

            If Not (sfolderd.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Me.OptSameSaveLocation.Checked = True
                Exit Sub
            End If
            Me.txtFileSaveLocation.Text = sfolderd.SelectedPath
        End If

    End Sub
#End Region


#Region "LinkLockedPDF Click"
    ''' <summary>
    ''' Selects exactly the Locked rows, using equality so UnLocked rows are not caught. When the
    ''' link shows 0, the selection is simply cleared.
    ''' </summary>
    Private Sub LinkLockedPDF_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLockedPDF.LinkClicked
        If LinkLockedPDF.Text.Trim = "0" Then
            FileContainerView.ClearSelection()
        Else
            For i As Integer = 0 To FileContainerView.RowCount - 1
                If FileContainerView.Rows(i).Cells("Status").Value.ToString.ToLower = statusLocked.ToLower Then
                    FileContainerView.Rows(i).Selected = True
                Else
                    FileContainerView.Rows(i).Selected = False

                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Selects the rows whose status contains UnLocked and deselects the rest; a link showing 0
    ''' clears the selection.
    ''' </summary>
    Private Sub LinkUnlockedPDF_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkUnlockedPDF.LinkClicked
        If LinkUnlockedPDF.Text.Trim = "0" Then
            FileContainerView.ClearSelection()
        Else
            For i As Integer = 0 To FileContainerView.RowCount - 1
                If FileContainerView.Rows(i).Cells("Status").Value.ToString.ToLower.Contains(statusUnLocked.ToLower) Then
                    FileContainerView.Rows(i).Selected = True
                Else
                    FileContainerView.Rows(i).Selected = False

                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Adds every row to the selection.
    ''' </summary>
    Private Sub LinkTotalPDF_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkTotalPDF.LinkClicked
        For i As Integer = 0 To FileContainerView.RowCount - 1
            FileContainerView.Rows(i).Selected = True
        Next
    End Sub

    ''' <summary>
    ''' Selects the rows whose status contains the error text and deselects the rest.
    ''' </summary>
    Private Sub LinkErrorPDF_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkErrorPDF.LinkClicked
        If LinkErrorPDF.Text.Trim = "0" Then
            FileContainerView.ClearSelection()
        Else
            For i As Integer = 0 To FileContainerView.RowCount - 1
                If FileContainerView.Rows(i).Cells("Status").Value.ToString.ToLower.Contains(statusError.ToLower) Then
                    FileContainerView.Rows(i).Selected = True
                Else
                    FileContainerView.Rows(i).Selected = False

                End If
            Next
        End If

    End Sub


#End Region

#Region "LinkSelectionClear"
    Private Sub LinkClearRowSelection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkClearRowSelection.Click
        FileContainerView.ClearSelection()
    End Sub

#End Region

End Class
