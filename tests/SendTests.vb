''' <summary>
''' Checks btVerstuur: named videos go to the sample gym's folder on the stub server under their
''' exercise names, other formats are first converted to mp4, and the database copy is zipped to the
''' gym's backup. Send shows the hidden button and collects the messages it raises, and Uploaded
''' lists what the server received. Failed uploads, an empty Benoemd and btAfsluiten are covered
''' too.
''' </summary>
Public Class SendTests
    ''' <summary>
    ''' Where the stub server stores the sample gym's uploaded videos.
    ''' </summary>
    Private ReadOnly GymFolder As String = Served & "/var/www/html/" & Gym & "/"
    ''' <summary>
    ''' Where DataBaseUploader puts the database zip on the stub server.
    ''' </summary>
    Private ReadOnly Backup As String = Served & "/var/www/html/Algemeen/Backups/" & Gym & "/UpdateFile.zip"

    Private Function Send(window As MainWindow) As List(Of String)
        ' Shown first, as PerformClick acts only on a visible button.
        window.btVerstuur.Visible = True
        Return Answering(Sub() window.btVerstuur.PerformClick())
    End Function

    Private Function Uploaded() As IEnumerable(Of String)
        Return Directory.GetFiles(GymFolder, "*.mp4").Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f)
    End Function

    <Fact>
    Public Sub SendUploadsMp4UnderExerciseNamesAndBacksUpTheDatabase()
        Test(Sub()
                 Dim window As MainWindow = Started()
                 ' Upper-case .MP4 videos still arrive as lower-case .mp4 under their exercise
                 ' names.
                 ChooseFolder(window, Videos("videos", "Een.MP4", "Twee.MP4"))
                 NameVideo(window, "Een", "bank")
                 NameVideo(window, "Twee", "curl")
                 ' An exercise added to the database copy before sending is still suggested by a
                 ' fresh window at the end.
                 IO.File.AppendAllText(Application.UserAppDataPath & "/DataBaseCopy/SelectieDumbells3.txt", "Kettlebell swing" & vbTab & "1" & vbCrLf)
                 Assert.Equal({"Alle oefeningen zijn verstuurd"}, Send(window))

                 Assert.Equal({"Bankdrukken.mp4", "Biceps curl.mp4"}, Uploaded())
                 ' After a full send, both the Benoemd and the Verstuurd folders are gone.
                 Assert.False(Directory.Exists(Application.UserAppDataPath & "/Benoemd"))
                 Assert.False(Directory.Exists(Application.UserAppDataPath & "/Verstuurd"))
                 ' The window closes only when every video was sent.
                 Assert.False(window.Visible)
                 Using zip = IO.Compression.ZipFile.OpenRead(Backup)
                     ' NonAutomaticVideo.txt in the zip lists the exercises just sent, one per
                     ' CRLF line.
                     Dim names As String = New StreamReader(zip.GetEntry("NonAutomaticVideo.txt").Open()).ReadToEnd()
                     Assert.Equal({"Bankdrukken", "Biceps curl"}, names.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).OrderBy(Function(n) n))
                 End Using
                 Dim again As MainWindow = Started()
                 again.tbNaam.Text = "Kettlebell"
                 Assert.Equal({"Kettlebell swing"}, again.lbSuggesties.Items.Cast(Of String))
             End Sub)
    End Sub

    <Fact>
    Public Sub SendConvertsOtherVideosToMp4First()
        Test(Sub()
                 ' A first start fills DataBaseCopy, so the append below has a folder to write to,
                 ' and the second window suggests Gravity squat.
                 Started()
                 IO.File.AppendAllText(Application.UserAppDataPath & "/DataBaseCopy/SelectieLichaamsgewicht12.txt", "Gravity squat" & vbTab & "1" & vbCrLf)
                 Dim window As MainWindow = Started()
                 ChooseFolder(window, Videos("videos", "Een.avi", "Twee.avi"))
                 NameVideo(window, "Een", "bank")
                 NameVideo(window, "Twee", "gravity")
                 Assert.Equal({"Alle oefeningen zijn verstuurd"}, Send(window))
                 For Each video As String In {"Bankdrukken.mp4", "Gravity squat.mp4"}
                     ' ffprobe prints the container's format names, and for MP4 these include
                     ' "mp4".
                     Dim probe As New ProcessStartInfo("ffprobe", "-v error -show_entries format=format_name -of csv=p=0 """ & GymFolder & video & """")
                     probe.UseShellExecute = False
                     probe.RedirectStandardOutput = True
                     Using ffprobe As Process = Process.Start(probe)
                         Assert.Contains("mp4", ffprobe.StandardOutput.ReadToEnd())
                         ffprobe.WaitForExit()
                         Assert.Equal(0, ffprobe.ExitCode)
                     End Using
                 Next
                 ' The folder of converted files is removed once all are sent.
                 Assert.False(Directory.Exists(Application.UserAppDataPath & "/Geconverteerd"))
             End Sub)
    End Sub

    <Fact>
    Public Sub SendKeepsTheVideosThatFailToUploadUntilTheyAreSent()
        Test(Sub()
                 Dim window As MainWindow = Started()
                 ChooseFolder(window, Videos("videos", "Een.mp4", "Twee.mp4"))
                 NameVideo(window, "Een", "bank")
                 NameVideo(window, "Twee", "curl")
                 ' A directory with the video's name on the server makes that one upload fail.
                 Directory.CreateDirectory(GymFolder & "Biceps curl.mp4")
                 Assert.Equal({"Niet alle oefeningen zijn verstuurd"}, Send(window))
                 ' The failed video stays in Benoemd and the window stays open, so a later Send
                 ' can try it again.
                 Assert.True(IO.File.Exists(Named("Biceps curl.mp4")))
                 Assert.True(window.Visible)
                 Directory.Delete(GymFolder & "Biceps curl.mp4")
                 ' With the directory gone, the retry succeeds and both videos are on the server.
                 Assert.Equal({"Alle oefeningen zijn verstuurd"}, Send(window))
                 Assert.Equal({"Bankdrukken.mp4", "Biceps curl.mp4"}, Uploaded())
             End Sub)
    End Sub

    <Fact>
    Public Sub SendWithNothingNamedUploadsNothing()
        Test(Sub()
                 Dim window As MainWindow = Started()
                 ' The sample backup's bytes, kept to show that an empty send writes no new
                 ' backup.
                 Dim sample As Byte() = IO.File.ReadAllBytes(Backup)
                 Assert.Equal({"Benoem minimaal een video"}, Send(window))
                 Assert.Empty(Uploaded())
                 Assert.Equal(sample, IO.File.ReadAllBytes(Backup))
                 Assert.True(window.Visible)
             End Sub)
    End Sub

    <Fact>
    Public Sub AfsluitenEndsTheProgram()
        Test(Sub()
                 Dim window As MainWindow = Started()
                 window.btAfsluiten.PerformClick()
                 Assert.False(window.Visible)
             End Sub)
    End Sub
End Class
