' Stand-in for the desktop's browser and PDF viewer. Mono on Linux cannot hand a web address or a
' document to them through Process.Start, so the calls written Diagnostics.Process.Start(...) in
' PDFDefender.vb bind to this class instead. It writes one line, "open: <target>", to standard
' output and does nothing else. The project compiles it only where the Windows shell is missing.
Namespace Diagnostics

    Public Class Process

        Public Shared Sub Start(ByVal fileName As String)
            Console.WriteLine("open: " & fileName)
        End Sub

    End Class

End Namespace
