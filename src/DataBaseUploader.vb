''' <summary>
''' Zips the DataBaseCopy folder under user app data and sends the zip by SFTP on port 22 to the
''' gym's folder under Algemeen/Backups, where Overschrijven lets it replace a file already there.
''' </summary>
Public Class DataBaseUploader
    Public Sub UploadDataBase(Overschrijven As Boolean)
        Dim ZipPath As String = Application.UserAppDataPath + "/DownloadFiles/UpdateFile.zip"
        ' CreateFromDirectory throws if the zip exists, so any earlier one goes first.
        If System.IO.File.Exists(ZipPath) Then
            System.IO.File.Delete(ZipPath)
        End If
        System.IO.Compression.ZipFile.CreateFromDirectory(Application.UserAppDataPath + "/DataBaseCopy", ZipPath)

        Using client As New Renci.SshNet.SftpClient(My.Settings.Server, 22, "root", "<SFTP_PASSWORD>")
            client.Connect()
            Using filestream As System.IO.Stream = System.IO.File.OpenRead(ZipPath)
                client.UploadFile(filestream, "/var/www/html/Algemeen/Backups/" & My.Settings.Sportschoolnaam & "/UpdateFile.zip", Overschrijven)
            End Using
        End Using
    End Sub
End Class
