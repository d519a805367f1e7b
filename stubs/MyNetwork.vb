' Stand-in for My.Computer.Network.DownloadFile: Mono's progress dialog (showUI True) throws
' NullReferenceException, so the download runs without it.
Namespace My

    Partial Friend Class MyComputer
        Private objRed As New RedSinDialogo

        Public Shadows ReadOnly Property Network As RedSinDialogo
            Get
                Return objRed
            End Get
        End Property
    End Class

    Friend Class RedSinDialogo
        Inherits Microsoft.VisualBasic.Devices.Network

        Public Shadows Sub DownloadFile(ByVal address As String, ByVal destinationFileName As String, ByVal userName As String, ByVal password As String, ByVal showUI As Boolean, ByVal connectionTimeout As Integer, ByVal overwrite As Boolean, ByVal onUserCancel As FileIO.UICancelOption)
            ' showUI is ignored and no progress dialog appears, unlike the library with True.
            MyBase.DownloadFile(address, destinationFileName, userName, password, False, connectionTimeout, overwrite, onUserCancel)
        End Sub
    End Class

End Namespace
