''' <summary>
''' What the window hands to the desktop: a listed file, the web addresses, and Exit.
''' </summary>
Public Class ShellTests

    <Fact>
    Public Sub OpenFile_HandsTheListedFileToTheViewer()
        Dim source As String = MakePdf(Path.Combine(NewFolder(), "a.pdf"), 1)
        Using window As PDFDefender = ShownWindow()
            window.fillFileList(New ArrayList({source}))
            ' The grid's protected OnCellContentClick is invoked on cell (0, 0) by reflection,
            ' standing in for a user's click on that cell.
            Dim clickOpen As Action = Sub() GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(window.FileContainerView, New Object() {New DataGridViewCellEventArgs(0, 0)})
            ' Output captures the single "open: <target>" line that Diagnostics.Process.Start
            ' writes.
            Assert.Equal("open: " & source, Output(clickOpen).Trim())
            File.Delete(source)
            ' Once the file is deleted, the same click shows a message instead of handing the path
            ' on.
            Assert.Equal({"Selected File No More Exists on said location."}, Answering(DialogResult.OK, clickOpen))
        End Using
    End Sub

    <Fact>
    Public Sub WebLinks_HandTheirAddressesToTheBrowser()
        Using window As PDFDefender = ShownWindow()
            ' The three clicks run in this order, and each writes one line, so the split array
            ' must hold the three targets in that order.
            Dim printed As String = Output(Sub()
                                               window.BtnBuyNow.PerformClick()
                                               window.BtnSupport.PerformClick()
                                               GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(window.HeaderPanel, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                                           End Sub)
            Assert.Equal({"open: http://www.vendor-site.example/purchase.html", "open: http://www.vendor-site.example/support.html", "open: http://www.vendor-site.example"}, printed.Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries))
        End Using
    End Sub

    <Fact>
    Public Sub Exit_AsksFirstAndEndsOnOk()
        ' The window is not in a Using block because the OK exit below disposes it.
        Dim window As PDFDefender = ShownWindow()
        Dim asked As List(Of String) = Nothing
        ' Cancel hands nothing to the desktop and leaves the window open.
        Assert.Equal("", Output(Sub() asked = Answering(DialogResult.Cancel, Sub() window.btnExt.PerformClick())))
        Assert.Equal({"Are you sure Exiting this PDF Utility?"}, asked)
        ' Closing the window asks the same question, and Cancel keeps it alive.
        Assert.Equal(asked, Answering(DialogResult.Cancel, Sub() window.Close()))
        Assert.False(window.IsDisposed)

        ' On OK, one address is handed over before the window is disposed.
        Assert.Equal("open: http://www.vendor-site.example", Output(Sub() Answering(DialogResult.OK, Sub() window.btnExt.PerformClick())).Trim())
        Assert.True(window.IsDisposed)
    End Sub

End Class
