Imports iTextSharp.text
Imports iTextSharp.text.pdf

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Helpers shared by the tests: PDFs made for each try, the shown window, and answers to the
''' message boxes that the window raises.
''' </summary>
Friend Module TestWindow

    ''' <summary>
    ''' A new empty folder under the system's temporary folder.
    ''' </summary>
    Friend Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "PDFDefenderTests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>
    ''' Writes a PDF whose pages read "Page 1", "Page 2"... An owner password makes it restricted,
    ''' a user password makes it need a password to open.
    ''' </summary>
    Friend Function MakePdf(ByVal filePath As String, ByVal pages As Integer, Optional ByVal userPassword As String = Nothing, Optional ByVal ownerPassword As String = Nothing) As String
        Dim doc As New Document(PageSize.LETTER)
        Using stream As New FileStream(filePath, FileMode.Create)
            Dim writer As PdfWriter = PdfWriter.GetInstance(doc, stream)
            If userPassword IsNot Nothing OrElse ownerPassword IsNot Nothing Then
                writer.SetEncryption(Bytes(userPassword), Bytes(ownerPassword), PdfWriter.ALLOW_PRINTING, PdfWriter.STANDARD_ENCRYPTION_128)
            End If
            doc.Open()
            For i As Integer = 1 To pages
                doc.NewPage()
                doc.Add(New Paragraph("Page " & i))
            Next
            doc.Close()
        End Using
        Return filePath
    End Function

    Friend Function Bytes(ByVal password As String) As Byte()
        If password Is Nothing Then Return Nothing
        Return Encoding.ASCII.GetBytes(password)
    End Function

    ''' <summary>
    ''' The main window, shown as the program shows it, so that its controls can be clicked.
    ''' </summary>
    Friend Function ShownWindow() As PDFDefender
        Dim window As New PDFDefender()
        window.Show()
        Application.DoEvents()
        Return window
    End Function

    ''' <summary>
    ''' Runs the action, answers every message box it raises with the given answer, and returns
    ''' the texts of those message boxes.
    ''' </summary>
    Friend Function Answering(ByVal answer As DialogResult, ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim answerTimer As New Timer With {.Interval = 50}
        AddHandler answerTimer.Tick, Sub()
                                         For Each openForm As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                             If openForm.Modal Then
                                                 If openForm.GetType().Name = "MessageBoxForm" Then
                                                     texts.Add(CStr(openForm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(openForm)))
                                                 End If
                                                 openForm.DialogResult = answer
                                             End If
                                         Next
                                     End Sub
        answerTimer.Start()
        Try
            action()
        Finally
            answerTimer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>
    ''' Runs the action and returns what it wrote to standard output.
    ''' </summary>
    Friend Function Output(ByVal action As Action) As String
        Dim original As TextWriter = Console.Out
        Dim written As New StringWriter()
        Console.SetOut(written)
        Try
            action()
        Finally
            Console.SetOut(original)
        End Try
        Return written.ToString()
    End Function

End Module
