' Stand-in for one member of the Visual Basic runtime, compiled into the program only when it is
' built off Windows. Mono's My.Computer.Network.DownloadFile fails when showUI is True (a
' NullReferenceException inside MyProgressDialog), so this overload makes the same download
' without the progress window. Every other member of My.Computer.Network is the runtime's own.
Namespace My

    Partial Friend Class MyComputer
        Private ReadOnly networkWithoutProgressWindow As New NetworkWithoutProgressWindow

        Public Shadows ReadOnly Property Network() As NetworkWithoutProgressWindow
            Get
                Return networkWithoutProgressWindow
            End Get
        End Property
    End Class

    Friend Class NetworkWithoutProgressWindow
        Inherits Microsoft.VisualBasic.Devices.Network

        Public Overloads Sub DownloadFile(ByVal address As String, ByVal destinationFileName As String, ByVal userName As String, ByVal password As String, ByVal showUI As Boolean, ByVal connectionTimeout As Integer, ByVal overwrite As Boolean)
            MyBase.DownloadFile(address, destinationFileName, userName, password, False, connectionTimeout, overwrite)
        End Sub
    End Class

End Namespace
