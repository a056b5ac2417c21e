''' <summary>
''' Drives MainWindow through naming: choosing a video folder, previewing, searching exercises,
''' naming videos into Benoemd with a known or a new exercise, restoring and filtering. Each test
''' runs inside Harness.Test, so it starts from the sample gym's database on the stub server and
''' empty user data. Started opens the window, and ChooseFolder and NameVideo answer the dialogs on
''' the way. Results are checked both in the window's lists and in the files under user app data.
''' </summary>
Public Class NamingTests
    <Fact>
    Public Sub SelectListsVideosByNameOfOneExtensionOnly()
        Test(Sub()
                 Dim window As MainWindow = Started()
                 Assert.Empty(ChooseFolder(window, Videos("eerste", "Een.mp4", "Twee.mp4")))
                 ' A folder that mixes .avi and .mp4 is refused with a message, yet its Vier.mp4
                 ' still joins the list while Drie.avi does not.
                 Assert.Equal({"Enkel één type video extentie mogelijk per upload"}, ChooseFolder(window, Videos("tweede", "Drie.avi", "Vier.mp4")))
                 ' The list keeps the first folder's videos and holds names without their
                 ' extension.
                 Assert.Equal({"Een", "Twee", "Vier"}, window.lbVideos.Items.Cast(Of String).OrderBy(Function(n) n))
             End Sub)
    End Sub

    <Fact>
    Public Sub PreviewHandsThePlayerTheSelectedFile()
        Test(Sub()
                 Dim window As MainWindow = Started()
                 ChooseFolder(window, Videos("videos", "Een.mp4", "Twee.mp4"))
                 window.lbVideos.SelectedItem = "Twee"
                 ' Selecting a video hands the player the full path of an existing file.
                 Assert.True(IO.File.Exists(window.wmpOefeningen.URL))
                 Assert.EndsWith("Twee.mp4", window.wmpOefeningen.URL)
                 NameVideo(window, "Een", "bank")
                 window.lbBenoemd.SelectedItem = "Bankdrukken"
                 ' Selecting a named video clears the selection in lbVideos, so only one list
                 ' drives the player.
                 Assert.Equal(-1, window.lbVideos.SelectedIndex)
                 ' Backslashes in the URL become slashes and both sides are made full paths, so
                 ' the check holds whichever separator the program joins with.
                 Assert.Equal(Path.GetFullPath(Named("Bankdrukken.mp4")), Path.GetFullPath(window.wmpOefeningen.URL.Replace("\", "/")))
             End Sub)
    End Sub

    <Fact>
    Public Sub SearchListsMatchingExercisesInAnyCase()
        Test(Sub()
                 Dim window As MainWindow = Started()
                 ' "uP" matches "Push up" and "Pull up" whatever the case; the order checked is
                 ' the database's order, not sorted.
                 window.tbNaam.Text = "uP"
                 Assert.Equal({"Push up", "Pull up"}, window.lbSuggesties.Items.Cast(Of String))
                 window.tbNaam.Text = ""
                 ' Empty text lists nothing rather than every exercise.
                 Assert.Empty(window.lbSuggesties.Items)
             End Sub)
    End Sub

    <Fact>
    Public Sub NamingWithAnExistingExerciseMovesTheVideoToBenoemd()
        Test(Sub()
                 Dim window As MainWindow = Started()
                 ' Without a selected video, btToevoegen only shows a message.
                 Assert.Equal({"Geen video geselecteerd in vidoe lijst"}, Answering(Sub() window.btToevoegen.PerformClick()))
                 ChooseFolder(window, Videos("videos", "Een.mp4", "Twee.mp4", "Drie.mp4"))
                 NameVideo(window, "Een", "bank")
                 window.lbVideos.SelectedItem = "Twee"
                 window.tbNaam.Text = "curl"
                 window.lbSuggesties.SelectedIndex = 0
                 ' Enter in lbSuggesties names the video as btToevoegen does; OnKeyPress is
                 ' protected, so it is called by reflection with ChrW(13).
                 GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(window.lbSuggesties, {New KeyPressEventArgs(ChrW(Keys.Enter))})
                 Assert.True(IO.File.Exists(Named("Bankdrukken.mp4")))
                 Assert.True(IO.File.Exists(Named("Biceps curl.mp4")))
                 ' Both named videos have left lbVideos.
                 Assert.Equal({"Drie"}, window.lbVideos.Items.Cast(Of String))
                 Assert.Equal({"Bankdrukken", "Biceps curl"}, window.lbBenoemd.Items.Cast(Of String).OrderBy(Function(n) n))
                 ' btVerstuur shows once a video is named.
                 Assert.True(window.btVerstuur.Visible)
                 window.tbNaam.Text = "bank"
                 ' Bankdrukken, found by "bank" before, is no longer suggested now that it has a
                 ' video.
                 Assert.Empty(window.lbSuggesties.Items)
             End Sub)
    End Sub

    <Fact>
    Public Sub NamingWithANewExerciseAddsItToTheDatabase()
        Test(Sub()
                 Dim window As MainWindow = Started()
                 ChooseFolder(window, Videos("videos", "Een.mp4", "Twee.mp4"))
                 window.lbVideos.SelectedItem = "Een"
                 window.tbNaam.Text = "Kettlebell swing"
                 window.btAddNew.PerformClick()
                 Dim cells As TableLayoutPanelCellPosition() = Nothing
                 ' Picks only a muscle group: Bevestig then refuses with a message, and Cancel
                 ' closes the dialog.
                 Dim onlyGroup = Sub(dialog As Form)
                                     Dim nieuw As NewOefening = CType(dialog, NewOefening)
                                     ' Reads where Bevestig and Cancel sit in the dialog's table
                                     ' before any click.
                                     cells = {nieuw.TableLayoutPanel1.GetPositionFromControl(nieuw.btBevestig), nieuw.TableLayoutPanel1.GetPositionFromControl(nieuw.btCancel)}
                                     nieuw.Spiergroep7.PerformClick()
                                     nieuw.btBevestig.PerformClick()
                                     nieuw.btCancel.PerformClick()
                                 End Sub
                 Assert.Equal({"Selecteer spiergroep en catogorie"}, Answering(Sub() window.btToevoegen.PerformClick(), onlyGroup))
                 ' Bevestig is at column 1 and Cancel at column 3, both in row 9.
                 Assert.Equal({New TableLayoutPanelCellPosition(1, 9), New TableLayoutPanelCellPosition(3, 9)}, cells)
                 ' A cancelled naming leaves both videos unnamed.
                 Assert.Equal({"Een", "Twee"}, window.lbVideos.Items.Cast(Of String).OrderBy(Function(n) n))
                 Dim confirm = Sub(dialog As Form)
                                   Dim nieuw As NewOefening = CType(dialog, NewOefening)
                                   nieuw.Spiergroep7.PerformClick()
                                   ' Group 7 with category Dumbells is what sends the exercise to
                                   ' SelectieDumbells7.txt below.
                                   nieuw.Dumbells.PerformClick()
                                   nieuw.btBevestig.PerformClick()
                               End Sub
                 Assert.Empty(Answering(Sub() window.btToevoegen.PerformClick(), confirm))
                 window.lbVideos.SelectedItem = "Twee"
                 window.tbNaam.Text = "Goblet squat"
                 ' btAddNew is pressed again before the second new exercise, as before the first.
                 window.btAddNew.PerformClick()
                 Assert.Empty(Answering(Sub() window.btToevoegen.PerformClick(), confirm))

                 ' Each new exercise adds one line, name, tab, 1, CRLF, in the order named.
                 Assert.Equal("Kettlebell swing" & vbTab & "1" & vbCrLf & "Goblet squat" & vbTab & "1" & vbCrLf, IO.File.ReadAllText(Application.UserAppDataPath & "/DataBaseCopy/SelectieDumbells7.txt"))
                 Assert.True(IO.File.Exists(Named("Kettlebell swing.mp4")))
                 Assert.True(IO.File.Exists(Named("Goblet squat.mp4")))
                 Assert.Empty(window.lbVideos.Items)
                 ' A second window suggests both, so the new exercises are stored, not kept only
                 ' in the first window.
                 Dim again As MainWindow = Started()
                 For Each exercise As String In {"Kettlebell swing", "Goblet squat"}
                     again.tbNaam.Text = exercise
                     Assert.Equal({exercise}, again.lbSuggesties.Items.Cast(Of String))
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub RestorePutsANamedVideoBackNumberedWhenItsNameIsTaken()
        Test(Sub()
                 ' Creates Benoemd before start, so the window lists Oud as already named.
                 Directory.CreateDirectory(Named(""))
                 IO.File.Copy(Videos("oud", "Oud.mp4") & "/Oud.mp4", Named("Oud.mp4"))
                 Dim window As MainWindow = Started()
                 ' Restore needs a named video selected, and then a video folder chosen.
                 Assert.Equal({"Selecteer een video die je wilt terug plaatsen"}, Answering(Sub() window.btRestore.PerformClick()))
                 window.lbBenoemd.SelectedItem = "Oud"
                 Assert.Equal({"Geen video folder geselecteerd"}, Answering(Sub() window.btRestore.PerformClick()))
                 IO.File.Delete(Named("Oud.mp4"))

                 ' The folder already holds a Bankdrukken.mp4, so restoring the named Bankdrukken
                 ' meets a taken name.
                 Dim folder As String = Videos("videos", "Een.mp4", "Bankdrukken.mp4")
                 ChooseFolder(window, folder)
                 NameVideo(window, "Een", "bankd")
                 window.lbBenoemd.SelectedItem = "Bankdrukken"
                 window.btRestore.PerformClick()
                 ' The taken name gets a number: Bankdrukken.mp4 comes back as Bankdrukken0.mp4.
                 Assert.True(IO.File.Exists(folder & "/Bankdrukken0.mp4"))
                 Assert.False(IO.File.Exists(Named("Bankdrukken.mp4")))
                 Assert.Contains("Bankdrukken0", window.lbVideos.Items.Cast(Of String))
                 Assert.DoesNotContain("Bankdrukken", window.lbBenoemd.Items.Cast(Of String))
             End Sub)
    End Sub

    <Fact>
    Public Sub NameToggleFillsTbNaamWithTheSelectedVideosName()
        Test(Sub()
                 Dim window As MainWindow = Started()
                 ChooseFolder(window, Videos("videos", "Bankdrukken.mp4", "Twee.mp4"))
                 ' Shown first, as PerformClick acts only on a button that can be selected, which
                 ' needs it visible.
                 window.btVideoNaamSet.Visible = True
                 ' Turned on, each selection copies the video's name into tbNaam; the second click
                 ' below turns this off, so tbNaam keeps "Bankdrukken".
                 window.btVideoNaamSet.PerformClick()
                 window.lbVideos.SelectedItem = "Bankdrukken"
                 Assert.Equal("Bankdrukken", window.tbNaam.Text)
                 window.btVideoNaamSet.PerformClick()
                 window.lbVideos.SelectedItem = "Twee"
                 Assert.Equal("Bankdrukken", window.tbNaam.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub FilterRemovesTheListedNamesFromTheVideos()
        Test(Sub()
                 Dim window As MainWindow = Started()
                 ChooseFolder(window, Videos("videos", "Een.mp4", "Twee.mp4"))
                 ' Lists Een and a blank line; only Een matches a video, so Filter leaves Twee.
                 IO.File.WriteAllLines(Application.UserAppDataPath & "/DataBaseCopy/NonAutomaticVideo2.txt", {"Een", ""})
                 window.Filter()
                 Assert.Equal({"Twee"}, window.lbVideos.Items.Cast(Of String))
             End Sub)
    End Sub
End Class
