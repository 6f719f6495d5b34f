''' <summary>
''' One row of the file list. The grid binds its columns to these property names.
''' </summary>
Public Class PDFCollection

#Region "Properties"
    Public Property Status As String
    Public Property Name As String
    Public Property FilePath As String
    Public Property Pages As String
#End Region

#Region "Constructor Section"
    Public Sub New(ByVal status As String, ByVal name As String, ByVal filepath As String, ByVal pages As String)
        Me.Status = status
        Me.Name = name
        Me.FilePath = filepath
        Me.Pages = pages
    End Sub
#End Region

End Class
