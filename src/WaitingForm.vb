''' <summary>
''' Small window shown while files are loaded or defended. The caller sets Waitmessage, shows it
''' and disposes it when the work is done.
''' </summary>
Public Class WaitingForm

#Region "Wait Message"
    Public Property Waitmessage() As String
        Get
            Return lblWaitMessage.Text
        End Get
        Set(ByVal value As String)
            lblWaitMessage.Text = value
        End Set
    End Property
#End Region

End Class
