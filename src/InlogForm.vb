Imports System.Text
Imports Renci

Public Class InlogForm
    Private Sub btCancel_Click(sender As Object, e As EventArgs) Handles btCancel.Click
        Application.Exit()
    End Sub

    Private Sub btBevestig_Click(sender As Object, e As EventArgs) Handles btBevestig.Click
        btBevestig.Text = "In behandeling..."
        ' Shifts every character down one code before storing, so typing "B" stores "A". The value
        ' is only written to disk once it passes the checks below.
        My.Settings.Sportschoolnaam = StringToAscii(tbLicentie.Text)

        'Code compleet alleen testen op bestaan van user directory
        Dim sftp As SshNet.SftpClient
        Try
            sftp = New SshNet.SftpClient(My.Settings.Server, 22, "root", "<SFTP_PASSWORD>")
            ' On any connection failure the method returns early, leaving the button text at "In
            ' behandeling...".
            sftp.Connect()
        Catch ex As Exception
            MsgBox("Geen correcte verbinding actief")
            Exit Sub
        End Try


        ' IsMapNaam runs first and AndAlso short-circuits, so an empty name, "..", or one
        ' containing "/" never reaches the server path check.
        If IsMapNaam(My.Settings.Sportschoolnaam) AndAlso sftp.Exists("/var/www/html/" & My.Settings.Sportschoolnaam & "/") Then
            btBevestig.Text = "Correct"
            My.Settings.Save()
            Me.Close()
        Else
            ' Clears the unverified name; Save runs only on success.
            My.Settings.Sportschoolnaam = ""
            MsgBox("Code niet correct. Let op! de code is hoofdletter gevoelig")
            btBevestig.Text = "Bevestig"
        End If


    End Sub

    ''' <summary>
    ''' True only for a single non-empty path segment that is not "." or "..".
    ''' </summary>
    Private Function IsMapNaam(naam As String) As Boolean
        Return Not String.IsNullOrEmpty(naam) AndAlso naam <> "." AndAlso naam <> ".." AndAlso Not naam.Contains("/")
    End Function

    Private Function StringToAscii(AsciiNaam As String)
        Dim Ascii As Byte() = Encoding.ASCII.GetBytes(AsciiNaam)
        ' Encoding.ASCII has already turned each non-ASCII character into "?", which this loop
        ' then lowers to ">".
        For i As Integer = 0 To Ascii.Length - 1 : Ascii(i) = Ascii(i) - 1 : Next
        Return Encoding.ASCII.GetString(Ascii)
    End Function
End Class
