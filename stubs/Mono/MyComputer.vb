' Stand-in for Microsoft's Visual Basic runtime behaviour, compiled only off Windows: there,
' Network.DownloadFile creates a missing destination folder; Mono's runtime doesn't, so on a
' first run the downloads into a new folder failed.
Namespace My
    Partial Friend Class MyComputer
        Private ReadOnly _network As New FolderCreatingNetwork

        Public Shadows ReadOnly Property Network As FolderCreatingNetwork
            Get
                Return _network
            End Get
        End Property
    End Class

    Friend Class FolderCreatingNetwork
        Inherits Devices.Network

        Public Shadows Sub DownloadFile(address As String, destinationFileName As String)
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(destinationFileName)))
            MyBase.DownloadFile(address, destinationFileName)
        End Sub
    End Class
End Namespace
