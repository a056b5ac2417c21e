Imports System.IO
Imports Renci.SshNet
Imports NReco.VideoConverter


''' <summary>
''' Lets a user name exercise videos from a local folder and upload them to a server over SFTP. The
''' constructor connects the shared SftpClient first, since AddOefeningen downloads through it to
''' fill OefeningLijst, which feeds the name suggestions. Choosing a suggestion, or confirming a new
''' name, copies the selected video into the Benoemd folder under that name. SendV2 converts non-mp4
''' files into Geconverteerd, uploads them, moves each uploaded file to Verstuurd, then empties the
''' working folders, calls the database uploader, deletes the cached zip and exits. MediaExtension
''' is set by the first file seen and is used to build every path, so one session handles one
''' extension.
''' </summary>
Public Class MainWindow
    ''' <summary>
    ''' Folder picked in the folder dialog. Source paths are rebuilt as FolderPath, a backslash, the
    ''' list item and the extension.
    ''' </summary>
    Dim FolderPath As String
    ''' <summary>
    ''' Extension without the dot. It is set once, by MainWindow_Load or btGetFolder_Click, and
    ''' never reset. Listing skips files with any other extension, and every displayed name is this
    ''' file name with the extension removed.
    ''' </summary>
    Dim MediaExtension As String = ""
    ''' <summary>
    ''' Known exercise names from AddOefeningen. A name is removed once it is assigned to a video,
    ''' so each suggestion can be used once per session.
    ''' </summary>
    Dim OefeningLijst As New List(Of String)
    ''' <summary>
    ''' Filled only by GetHuidigeOefeningen. btAutoLijst_Click subtracts these names from
    ''' OefeningLijst.
    ''' </summary>
    Dim ToegevoegdLijst As New List(Of String)
    ''' <summary>
    ''' Set by btAddNew_Click and cleared by Clear. While it is true, typing goes straight into the
    ''' name label instead of filtering suggestions.
    ''' </summary>
    Dim NewOefeningMode As Boolean
    Dim Vrtgng As Integer
    Dim client As SftpClient
    ''' <summary>
    ''' Append writer on NonAutomaticVideo.txt. SendV2 opens and closes its own writer on the same
    ''' path.
    ''' </summary>
    Dim NonAutoVideoFile As System.IO.StreamWriter
    Dim NonToegevoed As System.IO.StreamWriter
    ''' <summary>
    ''' Toggled by btVideoNaamSet. When it is set, selecting a video copies its file name into
    ''' tbNaam.
    ''' </summary>
    Dim VideoBenoemd As Boolean
    ''' <summary>
    ''' Raised by ConverteerVideos or UploadVideos on any failure. SendV2 clears it before sending
    ''' and checks it afterwards.
    ''' </summary>
    Dim NietVerstuurd As Boolean
    ''' <summary>
    ''' A single dialog instance is reused for every new exercise name.
    ''' </summary>
    Private Addoefening As New NewOefening
    Dim Uploader As New DataBaseUploader


    Public Sub New()
        InitializeComponent()
        Try
            ' Port 22 with the server from settings. If the connection fails, Exit Sub is still
            ' needed after Application.Exit, because Exit only posts the close request and
            ' returns.
            client = New Renci.SshNet.SftpClient(My.Settings.Server, 22, "root", "<SFTP_PASSWORD>")
            client.Connect()
        Catch ex As Exception
            MsgBox("Geen juiste internet verbinding aanwezig")
            Application.Exit()
            Exit Sub
        End Try
        My.Computer.FileSystem.CreateDirectory(Application.UserAppDataPath + "/DataBaseCopy")
        ' With no gym name stored, the login form runs modally, so it finishes before
        ' AddOefeningen builds server paths from that name.
        If My.Settings.Sportschoolnaam.Length = 0 Then
            Dim obj = New InlogForm
            obj.ShowDialog()
        End If

        Try
            ' Any failure while loading the exercise list shows the exception details and closes
            ' the application.
            AddOefeningen()
        Catch ex As Exception
            MsgBox("Fout bij ophalen database. Melding " + ex.Message + ", Stacktrace: " + ex.StackTrace.ToString + ", Target Size: " + ex.TargetSite.ToString + ", Source: " + ex.Source.ToString + ", extra data: " + ex.Data.ToString)
            Application.Exit()
            Exit Sub
        End Try
    End Sub

    Private Sub GetHuidigeOefeningen()
        Dim client2 = New System.Net.WebClient
        Dim htmlCode As String
        ' The server setting and the gym name together form the URL of the plain-text exercise
        ' list.
        Dim url As New System.Uri("Http://" + My.Settings.Server + "/Oefeningen/" + My.Settings.Sportschoolnaam + ".txt")

        htmlCode = client2.DownloadString(url.AbsoluteUri)
        ' Removing LF first leaves CR as the only line break in the text before it is split.
        htmlCode = htmlCode.Replace(vbLf, "")
        OefeningLijst.AddRange(htmlCode.Split(vbNewLine).ToList)
        ' Distinct also removes duplicates between the new lines and anything already in the list.
        OefeningLijst = OefeningLijst.Distinct.ToList

        ' The NAV list must already exist on the server. Without it the user is told and the
        ' application closes.
        If client.Exists("/var/www/html/Oefeningen/" & My.Settings.Sportschoolnaam & "NAV.txt") = False Then
            MsgBox("Zorg ervoor dat het scherm in update mode staat!")
            Application.Exit()
            Exit Sub
        End If

        Dim url2 As New System.Uri("Http://" + My.Settings.Server + "/Oefeningen/" + My.Settings.Sportschoolnaam + "NAV.txt")
        Dim htmlCode2 As String
        htmlCode2 = client2.DownloadString(url2.AbsoluteUri)
        htmlCode2 = htmlCode2.Replace(vbLf, "")
        ToegevoegdLijst.AddRange(htmlCode2.Split(vbNewLine).ToList)
        ToegevoegdLijst = ToegevoegdLijst.Distinct.ToList

        Dim Source As String = "/var/www/html/Oefeningen/" & My.Settings.Sportschoolnaam & "/"
        ' Removes any UpdateFile.txt left in DataBaseCopy.
        If System.IO.File.Exists(Application.UserAppDataPath + "/DataBaseCopy/UpdateFile.txt") Then
            System.IO.File.Delete(Application.UserAppDataPath + "/DataBaseCopy/UpdateFile.txt")
        End If

        ' DataBaseVersion.txt is saved locally as UpdateList.txt. Each of its lines after the
        ' first names one file to refresh.
        If client.Exists(Source & "DataBaseVersion.txt") Then
            Using localFile As Stream = File.Create(Application.UserAppDataPath + "/DataBaseCopy/UpdateList.txt")
                client.DownloadFile(Source & "DataBaseVersion.txt", localFile)
            End Using
        Else
            MsgBox("Fout bij uploaden database vanuit Master")
            Application.Exit()
        End If

        Dim DataString As String = My.Computer.FileSystem.ReadAllText(Application.UserAppDataPath + "/DataBaseCopy/UpdateList.txt")
        Dim UpdateList As List(Of String) = DataString.Split(vbNewLine).ToList

        ' Starts at index 1, so the first line of the version list is never a file name. Entries
        ' shorter than two characters, or resolving outside DataBaseCopy, are skipped.
        For i As Integer = 1 To UpdateList.Count - 1
            If UpdateList(i).Replace(vbLf, "").Length > 1 AndAlso IsInDataBaseCopy(UpdateList(i).Replace(vbLf, "")) Then
                ' The local copy is deleted first, so a file missing on the server ends up absent
                ' locally rather than keeping stale data.
                If System.IO.File.Exists(Application.UserAppDataPath + "/DataBaseCopy/" & UpdateList(i).Replace(vbLf, "")) Then
                    System.IO.File.Delete(Application.UserAppDataPath + "/DataBaseCopy/" & UpdateList(i).Replace(vbLf, ""))
                End If

                'downloaden van de huidge database
                If client.Exists(Source & UpdateList(i).Replace(vbLf, "")) Then
                    Using localFile As Stream = File.Create(Application.UserAppDataPath + "/DataBaseCopy/" & UpdateList(i).Replace(vbLf, ""))
                        client.DownloadFile(Source & UpdateList(i).Replace(vbLf, ""), localFile)
                    End Using
                End If
            End If

        Next
        ' The server NAV list overwrites the local NonAutomaticVideo.txt.
        Using localFile As Stream = File.Create(Application.UserAppDataPath + "/DataBaseCopy/NonAutomaticVideo.txt")
            client.DownloadFile("/var/www/html/Oefeningen/" & My.Settings.Sportschoolnaam & "NAV.txt", localFile)
        End Using

        ' The file is reopened in append mode, and the writer stays open in the field.
        NonAutoVideoFile = My.Computer.FileSystem.OpenTextFileWriter(Application.UserAppDataPath + "/DataBaseCopy/NonAutomaticVideo.txt", True)
        Exit Sub

    End Sub

    ''' <summary>
    ''' Resolves both paths to full paths and accepts only names strictly inside DataBaseCopy,
    ''' comparing case-insensitively. The base keeps its trailing separator, so a name such as
    ''' "../DataBaseCopy2/x" resolves to a sibling folder, fails StartsWith and returns False. A
    ''' name that resolves to the folder itself fails the length check.
    ''' </summary>
    Private Function IsInDataBaseCopy(fileName As String) As Boolean
        Dim baseDir As String = Path.GetFullPath(Application.UserAppDataPath + "/DataBaseCopy/")
        Dim target As String = Path.GetFullPath(Application.UserAppDataPath + "/DataBaseCopy/" & fileName)
        Return target.StartsWith(baseDir, StringComparison.OrdinalIgnoreCase) AndAlso target.Length > baseDir.Length
    End Function

    ''' <summary>
    ''' Builds OefeningLijst from the .txt files in DataBaseCopy. Those files come from a zip backup
    ''' on the server, which is downloaded only when no cached copy exists under DownloadFiles.
    ''' </summary>
    Private Sub AddOefeningen()
        If System.IO.Directory.Exists(Application.UserAppDataPath + "/DownloadFiles") = False Then
            System.IO.Directory.CreateDirectory(Application.UserAppDataPath + "/DownloadFiles")
        End If
        Dim ExtractPath As String = Application.UserAppDataPath + "/DownloadFiles/UpdateFile.zip"
        Dim source As String = "/var/www/html/Algemeen/Backups/" & My.Settings.Sportschoolnaam & "/UpdateFile.zip"
        Dim updateFileLocation As String = Application.UserAppDataPath + "/DataBaseCopy/"
        ' The cached zip is reused across runs. SendV2 deletes it after a successful send, so the
        ' next start fetches it again.
        If System.IO.File.Exists(ExtractPath) = False Then
            Using localFile As Stream = File.Create(ExtractPath)
                client.DownloadFile(source, localFile)
            End Using
            ' Top-level files are cleared before extracting, since extraction fails on file names
            ' that already exist.
            Dim FileArr As String() = System.IO.Directory.GetFiles(updateFileLocation, "*.*", SearchOption.TopDirectoryOnly)

            For Each Item As String In FileArr
                System.IO.File.Delete(Item)
            Next

            System.IO.Compression.ZipFile.ExtractToDirectory(ExtractPath, updateFileLocation)
        End If
        Dim DataString As String = ""
        Dim FileArr2 As String() = System.IO.Directory.GetFiles(updateFileLocation)
        If FileArr2.Length > 0 Then
            For Each Item As String In FileArr2
                ' Reads any file whose path contains ".txt", and joins the contents with nothing
                ' in between.
                If Item.Contains(".txt") Then
                    DataString = DataString + My.Computer.FileSystem.ReadAllText(Item)
                End If
            Next
            OefeningLijst = DataString.Split(vbNewLine).ToList


            ' Each line keeps all tab-separated fields except the last, concatenated with LF
            ' removed. For example, "Squat\tLegs\t12" becomes "SquatLegs", and a line with no tab
            ' becomes empty because the inner loop runs to -1.
            For i As Integer = 0 To OefeningLijst.Count - 1
                Dim lines As String() = OefeningLijst(i).Split(vbTab)
                Dim data As String = ""

                For j As Integer = 0 To lines.Length - 2
                    data = data & lines(j).Replace(vbLf, "")
                Next
                OefeningLijst(i) = data
            Next

            ' Deduplicates after trimming, since different trailing fields can produce the same
            ' name.
            OefeningLijst = OefeningLijst.Distinct.ToList

        End If

    End Sub

    ''' <summary>
    ''' Removes from lbVideos every non-empty line listed in NonAutomaticVideo2.txt. Lines that
    ''' match no item are ignored.
    ''' </summary>
    Public Sub Filter()
        Dim line As String() = System.IO.File.ReadAllLines(Application.UserAppDataPath + "/DataBaseCopy/NonAutomaticVideo2.txt")

        For Each oefeningpath In line
            If oefeningpath.Length > 0 Then
                lbVideos.Items.Remove(oefeningpath)
            End If
        Next
    End Sub

    Private Sub MainWindow_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' CreateDirectory does nothing for folders that already exist, so named videos left over
        ' from an earlier session survive.
        My.Computer.FileSystem.CreateDirectory(Application.UserAppDataPath + "/Benoemd")
        My.Computer.FileSystem.CreateDirectory(Application.UserAppDataPath + "/Geconverteerd")
        My.Computer.FileSystem.CreateDirectory(Application.UserAppDataPath + "/Verstuurd")

        wmpOefeningen.windowlessVideo = True

        ' Lists leftover named videos and takes the extension from the first one. For example,
        ' "Squat.mp4" sets "mp4" and lists "Squat". The send button appears only when such files
        ' exist.
        Dim FileArray = System.IO.Directory.GetFiles(Application.UserAppDataPath + "/Benoemd")
        If FileArray.Count > 0 Then
            Dim videopath As String = ""

            For Each Item As String In FileArray
                If MediaExtension.Length = 0 Then
                    Dim path As String() = Item.Split("."c)
                    MediaExtension = path(path.Length - 1)
                End If
                videopath = System.IO.Path.GetFileName(Item)
                videopath = videopath.Replace("." & MediaExtension, "")
                lbBenoemd.Items.Add(videopath)
            Next

            btVerstuur.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Lists the chosen folder's videos. Only files matching MediaExtension are listed, and a
    ''' mismatch is reported once per click. For example, with a.mov, b.mov and c.mp4 listed in that
    ''' order, the extension becomes "mov", a and b are listed, and c triggers the warning.
    ''' </summary>
    Private Sub btGetFolder_Click(sender As Object, e As EventArgs) Handles btGetFolder.Click
        Dim ErrMSGVisible As Boolean

        Dim extension As String = ""
        Dim videoNaam As String = ""
        If fbdVideoFolder.ShowDialog = Windows.Forms.DialogResult.OK Then
            FolderPath = fbdVideoFolder.SelectedPath
        Else
            Exit Sub
        End If
        Dim FileArray = System.IO.Directory.GetFiles(FolderPath)
        For Each Item As String In FileArray

            ' The extension is the text after the last dot, so a file without a dot uses its whole
            ' name.
            Dim path As String() = Item.Split("."c)
            extension = path(path.Length - 1)

            If MediaExtension.Length = 0 Then
                MediaExtension = path(path.Length - 1)
                videoNaam = System.IO.Path.GetFileName(Item)
                ' Replace removes the extension with its dot wherever it occurs in the name, not
                ' only at the end.
                videoNaam = videoNaam.Replace("." & MediaExtension, "")
                lbVideos.Items.Add(videoNaam)
            Else
                If MediaExtension = extension Then
                    videoNaam = System.IO.Path.GetFileName(Item)
                    videoNaam = videoNaam.Replace("." & MediaExtension, "")
                    lbVideos.Items.Add(videoNaam)
                Else
                    If ErrMSGVisible = False Then
                        MsgBox("Enkel één type video extentie mogelijk per upload")
                        ErrMSGVisible = True
                    End If

                End If
            End If

        Next
    End Sub

    Private Sub lbVideos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbVideos.SelectedIndexChanged
        ' Clears the other list's selection so that only one list drives the player and the name
        ' label.
        If lbVideos.SelectedIndex > -1 Then
            lbBenoemd.SelectedIndex = -1
            Try
                wmpOefeningen.URL = FolderPath & "\" & lbVideos.SelectedItem.ToString() & "." & MediaExtension
                wmpOefeningen.Ctlcontrols.play()
                lbVideoNaam.Text = lbVideos.SelectedItem.ToString
                If VideoBenoemd Then
                    tbNaam.Text = lbVideos.SelectedItem.ToString
                End If

                tbNaam.Focus()
            Catch ex As Exception
                MsgBox("Fout opgetreden:   " + ex.Message)
            End Try
        End If
    End Sub

    Private Sub tbNaam_TextChanged(sender As Object, e As EventArgs) Handles tbNaam.TextChanged
        If NewOefeningMode Then
            lbVideoNaam.Text = tbNaam.Text
            Exit Sub
        End If

        ' An empty box clears suggestions. Otherwise OefeningLijst is filtered by case-insensitive
        ' substring, so "sq" matches "Squat".
        If tbNaam.Text.Length = 0 Then
            lbSuggesties.Items.Clear()
            Exit Sub
        End If
        lbSuggesties.Items.Clear()

        For i As Integer = 0 To OefeningLijst.Count - 1
            If OefeningLijst(i).ToLower.Contains(tbNaam.Text.ToLower()) Then
                lbSuggesties.Items.Add(OefeningLijst(i))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Enter in either control runs the same naming step as the add button. Marking the key handled
    ''' stops the control's default Enter handling.
    ''' </summary>
    Private Sub Toevoegen_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lbVideoNaam.KeyPress, lbSuggesties.KeyPress
        ' Tests to see if key pressed was the Enter key. 
        If e.KeyChar = ChrW(Keys.Enter) Then
            VerplaatsOefening()
            ' Ignores the Enter key.
            e.Handled = True
        End If
    End Sub

    Private Sub lbSuggesties_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbSuggesties.SelectedIndexChanged
        If lbSuggesties.SelectedIndex > -1 Then
            ' Picking a suggestion puts it in the label, but VerplaatsOefening reads the selection
            ' itself, not the label.
            lbVideoNaam.Text = lbSuggesties.SelectedItem.ToString
        End If
    End Sub

    ''' <summary>
    ''' Resets the naming inputs and leaves new-exercise mode.
    ''' </summary>
    Private Sub Clear()
        tbNaam.Text = ""
        lbSuggesties.Items.Clear()
        lbVideoNaam.Text = ""
        wmpOefeningen.URL = ""
        NewOefeningMode = False
    End Sub

    Private Sub btAddNew_Click(sender As Object, e As EventArgs) Handles btAddNew.Click
        NewOefeningMode = True
        lbVideoNaam.Text = tbNaam.Text
    End Sub

    Private Sub btToevoegen_Click(sender As Object, e As EventArgs) Handles btToevoegen.Click
        VerplaatsOefening()
    End Sub

    ''' <summary>
    ''' A selected suggestion takes priority: the video is copied to Benoemd under that name, and
    ''' the name leaves OefeningLijst. Otherwise, in new-exercise mode with text entered, the dialog
    ''' decides, and only OK copies the video under the label text. In every case lbBenoemd is
    ''' rebuilt from the folder afterwards.
    ''' </summary>
    Private Sub VerplaatsOefening()
        If lbVideos.SelectedIndex > -1 Then
            If lbSuggesties.SelectedIndex > -1 Then
                ' The copy shows the system progress dialogs. A cancel throws, so the lines below
                ' are not reached.
                Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(FolderPath & "\" & lbVideos.SelectedItem.ToString() & "." & MediaExtension, Application.UserAppDataPath + "/Benoemd\" & lbSuggesties.SelectedItem.ToString() & "." & MediaExtension, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)
                lbVideos.Items.RemoveAt(lbVideos.SelectedIndex)
                ' Removing the name stops it from being offered again in this session.
                OefeningLijst.Remove(CStr(lbSuggesties.SelectedItem))
                Clear()
                lbVideoNaam.Text = "Succesvol toegevoegd"
            Else
                If tbNaam.Text.Length > 0 And NewOefeningMode Then
                    Addoefening.WriteNew(lbVideoNaam.Text)
                    Dim dr As DialogResult = Addoefening.ShowDialog()
                    ' Cancel and No both leave the video where it is.
                    If dr = DialogResult.Cancel Then
                        Exit Sub
                    End If
                    If dr = DialogResult.No Then
                        Exit Sub
                    End If
                    If dr = DialogResult.OK Then
                        Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(FolderPath & "\" & lbVideos.SelectedItem.ToString() & "." & MediaExtension, Application.UserAppDataPath + "/Benoemd\" & lbVideoNaam.Text & "." & MediaExtension, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)
                        lbVideos.Items.RemoveAt(lbVideos.SelectedIndex)
                        Clear()
                        lbVideoNaam.Text = "Succesvol toegevoegd"
                    End If
                End If
            End If
        Else
            MsgBox("Geen video geselecteerd in vidoe lijst")
        End If

        ' The list is rebuilt from disk, so it matches Benoemd even when nothing was copied.
        Dim videopath As String = ""
        lbBenoemd.Items.Clear()
        Dim FileArray = System.IO.Directory.GetFiles(Application.UserAppDataPath + "/Benoemd")
        For Each Item As String In FileArray
            videopath = System.IO.Path.GetFileName(Item)
            videopath = videopath.Replace("." & MediaExtension, "")
            lbBenoemd.Items.Add(videopath)
        Next

        btVerstuur.Visible = True
    End Sub

    Private Sub btRestore_Click(sender As Object, e As EventArgs) Handles btRestore.Click
        If lbBenoemd.SelectedIndex > -1 Then
            Try
                ' If the original name is taken in the source folder, the first free numeric
                ' suffix is used. For example, with Squat and Squat0 present, i reaches 1 and the
                ' file returns as Squat1.
                If System.IO.File.Exists(FolderPath & "\" & lbBenoemd.SelectedItem.ToString() & "." & MediaExtension) Then
                    Dim i As Integer = 0
                    While System.IO.File.Exists(FolderPath & "\" & lbBenoemd.SelectedItem.ToString() & i.ToString() & "." & MediaExtension)
                        i += 1
                    End While
                    System.IO.File.Move(Application.UserAppDataPath + "/Benoemd\" & lbBenoemd.SelectedItem.ToString() & "." & MediaExtension, FolderPath & "\" & lbBenoemd.SelectedItem.ToString() & i.ToString() & "." & MediaExtension)
                    lbVideos.Items.Add(lbBenoemd.SelectedItem.ToString() & i.ToString())
                    lbBenoemd.Items.Remove(lbBenoemd.SelectedItem.ToString())
                Else
                    ' Moving back needs a source folder, which may be unset when the video was
                    ' listed at startup.
                    If FolderPath <> vbNullString Then
                        System.IO.File.Move(Application.UserAppDataPath + "/Benoemd\" & lbBenoemd.SelectedItem.ToString() & "." & MediaExtension, FolderPath & "\" & lbBenoemd.SelectedItem.ToString() & "." & MediaExtension)
                        lbVideos.Items.Add(lbBenoemd.SelectedItem.ToString())
                        lbBenoemd.Items.Remove(lbBenoemd.SelectedItem.ToString())
                    Else
                        MsgBox("Geen video folder geselecteerd")
                        Exit Sub
                    End If
                End If
            Catch ex As Exception
                MsgBox("Fout opgetreden: " + ex.Message)
            End Try
        Else
            MsgBox("Selecteer een video die je wilt terug plaatsen")
        End If
        ' With nothing left to send, the send button is hidden.
        If lbBenoemd.Items.Count = 0 Then
            btVerstuur.Visible = False
        End If
    End Sub

    Private Sub btVerstuur_Click(sender As Object, e As EventArgs) Handles btVerstuur.Click
        SendV2()
    End Sub

    Private Sub SendV2()

        ' Appends every named entry to NonAutomaticVideo.txt, one per line, before any upload
        ' starts.
        NonAutoVideoFile = My.Computer.FileSystem.OpenTextFileWriter(Application.UserAppDataPath + "/DataBaseCopy/NonAutomaticVideo.txt", True)
        For i As Integer = 0 To lbBenoemd.Items.Count - 1
            NonAutoVideoFile.Write(lbBenoemd.Items(i).ToString() & vbNewLine)
        Next
        NonAutoVideoFile.Close()

        If lbBenoemd.Items.Count > 0 Then
            NietVerstuurd = False
            ' A lowercase "mp4" extension uploads unchanged. Other casings, such as "MP4", upload
            ' directly but are renamed to ".mp4". Any other extension is converted first, and the
            ' converted copies are uploaded.
            If MediaExtension.ToLower() = "mp4" Then
                If MediaExtension = "mp4" Then
                    UploadVideos(True, False)
                Else
                    UploadVideos(True, True)
                End If
            Else
                ConverteerVideos()
                UploadVideos(False, False)
            End If
            ' On any conversion or upload failure it stops before clean-up. Files not yet uploaded
            ' stay in Benoemd or Geconverteerd for another attempt.
            If NietVerstuurd Then
                btVerstuur.Text = "Video's versturen"
                MsgBox("Niet alle oefeningen zijn verstuurd")
                Exit Sub
            End If

            Try

            Catch ex As Exception

            End Try
            ' Folder contents are deleted before the folders, because Directory.Delete without
            ' recursion only removes empty folders. Errors here are ignored.
            Try 'lijsten legen
                Dim TblDir = Application.UserAppDataPath + "/Verstuurd"
                Dim FileArr As String() = System.IO.Directory.GetFiles(TblDir, "*.*", SearchOption.TopDirectoryOnly)
                For Each Item As String In FileArr
                    System.IO.File.Delete(Item)
                Next
                TblDir = Application.UserAppDataPath + "/Geconverteerd"
                FileArr = System.IO.Directory.GetFiles(TblDir, "*.*", SearchOption.TopDirectoryOnly)
                For Each Item As String In FileArr
                    System.IO.File.Delete(Item)
                Next
                TblDir = Application.UserAppDataPath + "/Benoemd"
                FileArr = System.IO.Directory.GetFiles(TblDir, "*.*", SearchOption.TopDirectoryOnly)
                For Each Item As String In FileArr
                    System.IO.File.Delete(Item)
                Next

            Catch ex As Exception

            End Try


            Try
                If System.IO.Directory.Exists(Application.UserAppDataPath + "/Verstuurd") Then
                    System.IO.Directory.Delete(Application.UserAppDataPath + "/Verstuurd")
                End If
                If System.IO.Directory.Exists(Application.UserAppDataPath + "/Geconverteerd") Then
                    System.IO.Directory.Delete(Application.UserAppDataPath + "/Geconverteerd")
                End If
                If System.IO.Directory.Exists(Application.UserAppDataPath + "/Benoemd") Then
                    System.IO.Directory.Delete(Application.UserAppDataPath + "/Benoemd")
                End If
            Catch ex As Exception

            End Try

            Uploader.UploadDataBase(True)

            btVerstuur.Text = "Video's versturen"
            btVerstuur.Visible = False
            ' Deleting the cached zip makes AddOefeningen download a fresh backup on the next
            ' start.
            System.IO.File.Delete(Application.UserAppDataPath + "/DownloadFiles/UpdateFile.zip")
            MsgBox("Alle oefeningen zijn verstuurd")
            Application.Exit()
        Else
            MsgBox("Benoem minimaal een video")
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Converts each file in Benoemd to mp4 in Geconverteerd, keeping the base name and replacing
    ''' any earlier result. A failure raises NietVerstuurd, and the loop continues with the next
    ''' file.
    ''' </summary>
    Private Sub ConverteerVideos()

        Dim Voortgang As Integer = 0
        Dim VideoCount As Integer
        Dim Uitgevoerd As Integer = 0
        Dim FileArr As String() = System.IO.Directory.GetFiles(Application.UserAppDataPath + "/Benoemd")
        VideoCount = FileArr.Count
        btVerstuur.Text = "Convertering: " & Voortgang.ToString & "%"
        For Each Item As String In FileArr
            ' Integer assignment rounds the percentage. With three videos the label reads 33, 67
            ' and 100. With no files the loop never runs, so there is no division by zero.
            Voortgang = (Uitgevoerd + 1) / VideoCount * 100
            Dim ffMpeg = New FFMpegConverter()
            Dim DestinationFile As String

            DestinationFile = System.IO.Path.ChangeExtension(Item, "mp4")
            DestinationFile = Application.UserAppDataPath + "/Geconverteerd/" + System.IO.Path.GetFileName(DestinationFile)
            Try
                If System.IO.File.Exists(DestinationFile) Then
                    System.IO.File.Delete(DestinationFile)
                End If
                ffMpeg.ConvertMedia(Item, DestinationFile, "mp4")
            Catch ex As Exception
                NietVerstuurd = True
            End Try
            Uitgevoerd = Uitgevoerd + 1
            btVerstuur.Text = "Convertering: " & Voortgang.ToString & "%"
        Next
    End Sub

    ''' <summary>
    ''' Uploads from Benoemd when mp4 is True, otherwise from Geconverteerd, into the gym's folder
    ''' on the server. Each file gets one retry. Only a successful upload moves the file to
    ''' Verstuurd, replacing any file of the same name there.
    ''' </summary>
    Private Sub UploadVideos(mp4 As Boolean, mp4UpperCase As Boolean)
        Dim Voortgang As Integer = 0
        Dim VideoCount As Integer
        Dim Uitgevoerd As Integer = 0
        Dim FileArr As String()
        Dim UploadMislukt As Boolean = False
        If mp4 Then
            FileArr = System.IO.Directory.GetFiles(Application.UserAppDataPath + "/Benoemd")
        Else
            FileArr = System.IO.Directory.GetFiles(Application.UserAppDataPath + "/Geconverteerd")
        End If

        VideoCount = FileArr.Count
        btVerstuur.Text = "Uploading: " & Voortgang.ToString & "%"
        For Each Item As String In FileArr
            UploadMislukt = False
            Voortgang = (Uitgevoerd + 1) / VideoCount * 100
            Dim DestinationName As String
            If mp4 Then
                DestinationName = System.IO.Path.GetFileName(Item)
                If mp4UpperCase Then
                    ' Turns, for example, "Squat.MP4" into "Squat.mp4" on the server.
                    DestinationName = DestinationName.Replace("." & MediaExtension, ".mp4")
                End If

            Else
                DestinationName = System.IO.Path.GetFileName(Item)
            End If
            Try
                Using filestream As Stream = File.OpenRead(Item)
                    client.UploadFile(filestream, "/var/www/html/" + My.Settings.Sportschoolnaam + "/" & DestinationName)
                End Using
            Catch ex As Exception
                ' The retry opens a new stream, because the first one may be partly read.
                Try
                    Using filestream As Stream = File.OpenRead(Item)
                        client.UploadFile(filestream, "/var/www/html/" + My.Settings.Sportschoolnaam + "/" & DestinationName)
                    End Using
                Catch ex2 As Exception
                    UploadMislukt = True
                    NietVerstuurd = True
                End Try

            End Try

            If UploadMislukt = False Then
                If mp4 Then
                    Try
                        ' Swapping the folder name in the path gives the same file name under
                        ' Verstuurd. Move fails if the target exists, so the target is deleted
                        ' first.
                        If System.IO.File.Exists(Item.Replace("Benoemd", "Verstuurd")) Then
                            System.IO.File.Delete(Item.Replace("Benoemd", "Verstuurd"))
                        End If
                        System.IO.File.Move(Item, Item.Replace("Benoemd", "Verstuurd"))
                    Catch ex As Exception

                    End Try
                Else
                    Try
                        If System.IO.File.Exists(Item.Replace("Geconverteerd", "Verstuurd")) Then
                            System.IO.File.Delete(Item.Replace("Geconverteerd", "Verstuurd"))
                        End If
                        System.IO.File.Move(Item, Item.Replace("Geconverteerd", "Verstuurd"))
                    Catch ex As Exception

                    End Try
                End If
            End If

            Uitgevoerd = Uitgevoerd + 1
            btVerstuur.Text = "Uploading: " & Voortgang.ToString & "%"
        Next

    End Sub

    Private Sub lbBenoemd_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbBenoemd.SelectedIndexChanged
        If lbBenoemd.SelectedIndex > -1 Then
            ' Clears the other list's selection and plays the named copy from Benoemd.
            lbVideos.SelectedIndex = -1
            Try
                wmpOefeningen.URL = Application.UserAppDataPath + "/Benoemd\" & lbBenoemd.SelectedItem.ToString() & "." & MediaExtension
                wmpOefeningen.Ctlcontrols.play()
                lbVideoNaam.Text = lbBenoemd.SelectedItem.ToString
            Catch ex As Exception
                MsgBox("Fout opgetreden: " + ex.Message)
            End Try
        End If
    End Sub

    Private Sub btAfsluiten_Click(sender As Object, e As EventArgs) Handles btAfsluiten.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Builds the names in OefeningLijst that are absent from ToegevoegdLijst and hands them to the
    ''' AutoLijst form.
    ''' </summary>
    Private Sub btAutoLijst_Click(sender As Object, e As EventArgs) Handles btAutoLijst.Click
        Dim AutoList As List(Of String) = New List(Of String)
        AutoList.AddRange(OefeningLijst)
        For i As Integer = 0 To ToegevoegdLijst.Count - 1
            AutoList.Remove(ToegevoegdLijst(i))
        Next
        Dim SchermAuto = New AutoLijst
        SchermAuto.GetAutoLijst(AutoList)
    End Sub

    Private Sub btVideoNaamSet_Click(sender As Object, e As EventArgs) Handles btVideoNaamSet.Click
        ' Each click flips the setting, shown green when on and white when off.
        VideoBenoemd = Not VideoBenoemd

        If VideoBenoemd Then
            btVideoNaamSet.BackColor = Color.Green
        Else
            btVideoNaamSet.BackColor = Color.White

        End If


    End Sub
End Class
