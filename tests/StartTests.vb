''' <summary>
''' Checks start-up: MainWindow reads the sample gym's exercises from the stub server, lists videos
''' already in Benoemd, and reports a server outage. The login form's refusal of wrong codes, and
''' AutoLijst's list of exercises that have no video, are checked as well.
''' </summary>
Public Class StartTests
    ''' <summary>
    ''' The sample gym's exercises, in the order the database gives them.
    ''' </summary>
    Private ReadOnly Exercises As String() = {"Bankdrukken", "Barbell squat", "Biceps curl", "Dumbell press", "Push up", "Pull up"}

    <Fact>
    Public Sub StartReadsTheGymsExercisesFromTheServer()
        Test(Sub()
                 Directory.CreateDirectory(Named(""))
                 ' Even an empty file in Benoemd counts as a named video: it is listed without its
                 ' extension and shows btVerstuur.
                 IO.File.WriteAllText(Named("Squat.mp4"), "")
                 Dim window As MainWindow = Started()
                 Assert.Equal({"Squat"}, window.lbBenoemd.Items.Cast(Of String))
                 Assert.True(window.btVerstuur.Visible)
                 For Each exercise As String In Exercises
                     window.tbNaam.Text = exercise
                     Assert.Equal({exercise}, window.lbSuggesties.Items.Cast(Of String))
                 Next
                 ' Start leaves the downloaded database zip under DownloadFiles.
                 Assert.True(IO.File.Exists(Application.UserAppDataPath & "/DownloadFiles/UpdateFile.zip"))
             End Sub)
    End Sub

    <Fact>
    Public Sub StartWithTheServerDownSaysSoAndHoldsNoExercises()
        Test(Sub()
                 Dim window As MainWindow = Nothing
                 ' With the server down, the constructor shows this message, so it is built inside
                 ' Answering.
                 Assert.Equal({"Geen juiste internet verbinding aanwezig"}, Answering(Sub() window = New MainWindow()))
                 window.tbNaam.Text = "b"
                 Assert.Empty(window.lbSuggesties.Items)
             End Sub, serverUp:=False)
    End Sub

    <Fact>
    Public Sub LoginRefusesWrongAndEmptyCodesAndCancelEndsIt()
        Test(Sub()
                 ' Clears the gym name; a refused code must keep it empty and leave the button
                 ' text unchanged.
                 VideoUploader.My.Settings.Sportschoolnaam = ""
                 Dim login As New InlogForm()
                 login.Show()
                 For Each code As String In {"fout", ""}
                     login.tbLicentie.Text = code
                     Assert.Equal({"Code niet correct. Let op! de code is hoofdletter gevoelig"}, Answering(Sub() login.btBevestig.PerformClick()))
                     Assert.Equal("", VideoUploader.My.Settings.Sportschoolnaam)
                     Assert.Equal("Bevestig", login.btBevestig.Text)
                 Next
                 login.btCancel.PerformClick()
                 Assert.False(login.Visible)
             End Sub)
    End Sub

    <Fact>
    Public Sub AutoLijstListsTheExercisesWithoutVideo()
        Test(Sub()
                 Dim window As MainWindow = Started()
                 ChooseFolder(window, Videos("videos", "Een.mp4"))
                 NameVideo(window, "Een", "bank")
                 window.btAutoLijst.Visible = True
                 window.btAutoLijst.PerformClick()
                 Dim lijst As AutoLijst = Application.OpenForms.OfType(Of AutoLijst).Single()
                 ' All exercises but Bankdrukken, the one just named, have no video; blank entries
                 ' are ignored.
                 Assert.Equal(Exercises.Skip(1).OrderBy(Function(n) n), lijst.lbAutoLijst.Items.Cast(Of String).Where(Function(n) n <> "").OrderBy(Function(n) n))
                 lijst.Close()
             End Sub)
    End Sub
End Class
