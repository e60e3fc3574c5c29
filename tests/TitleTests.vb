<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The title screen's buttons and options, used as a player uses them.</summary>
Public Class TitleTests

    <Fact>
    Public Sub BrowseButtonPutsTheChosenFolderInThePath()
        ' btnRef must put the dialog's SelectedPath, set beforehand, into txtPath.
        Using title As New frmTitle
            title.Show()
            title.FolderBrowserDialog.SelectedPath = NewFolder("a.png")
            Answered(Sub() title.btnRef.PerformClick())
            Assert.Equal(title.FolderBrowserDialog.SelectedPath, title.txtPath.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FolderButtonCountsListedPicturesInReadableSubfoldersAndKeepsTheCountForAMissingFolder()
        Using title As New frmTitle
            title.Show()
            ' Five of the ten files are expected to count; j.png's folder is closed by chmod 000,
            ' which binds only because AsPlayer runs the click as nobody.
            title.txtPath.Text = NewFolder("a.jpg", "b.JPG", "sub/c.gif", "sub/deeper/d.png", "e.bmp",
                                           "f.Jpg", "g.jpeg", "h.PNG", "i.txt", "sub/denied/j.png")
            Dim denied As String = IO.Path.Combine(title.txtPath.Text, "sub", "denied")
            Process.Start("chmod", "000 """ & denied & """").WaitForExit()
            AsPlayer(Sub() title.btnPicture.PerformClick())
            Assert.Equal("5", title.lblAllPictureCount.Text)

            title.txtPath.Text = IO.Path.Combine(title.txtPath.Text, "missing")
            ' A missing folder leaves the last count of 5 in place rather than resetting it.
            title.btnPicture.PerformClick()
            Assert.Equal("5", title.lblAllPictureCount.Text)

            title.txtPath.Text = denied
            ' The unreadable folder itself gives a count of 0.
            AsPlayer(Sub() title.btnPicture.PerformClick())
            Assert.Equal("0", title.lblAllPictureCount.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PlayerOptionsEnableOnlyWhatTheChosenModeUses()
        Using title As New frmTitle
            title.Show()
            Dim enabled = Function() String.Join(",", New Control() {title.lblPlayer2, title.txtPlayer2, title.grbMan, title.grbStr}.Select(Function(c) c.Enabled))
            Assert.Equal("False,False,False,False", enabled())
            title.rdbTwo.PerformClick()
            ' Two players enables the player-2 fields and grbMan; grbStr follows only rdbCom.
            Assert.Equal("True,True,True,False", enabled())
            title.rdbCom.PerformClick()
            Assert.Equal("True,True,True,True", enabled())
            title.rdbMan.PerformClick()
            Assert.Equal("True,True,True,False", enabled())
            title.rdbCom.PerformClick()
            title.rdbOne.PerformClick()
            Assert.Equal("False,False,False,False", enabled())
        End Using
    End Sub

    <Fact>
    Public Sub StartRejectsEachInvalidSettingWithoutAGame()
        Using title As New frmTitle
            title.Show()
            ' The single earlier entry in Card_List lets Rejected see whether a start replaced it.
            Card_List.Clear()
            Card_List.Add("前のゲーム")
            title.txtUsePictureCount.Text = "1"
            ' No folder has been counted yet, so even a count of 1 is refused.
            Rejected(title)

            title.txtPath.Text = NewFolder(Enumerable.Range(1, 29).Select(Function(n) n & ".png").ToArray())
            title.btnPicture.PerformClick()
            ' Even with 29 pictures these are refused: a non-number, 30, 0, 29 (over the rules' 28
            ' maximum), and values beyond the Integer range.
            For Each count As String In {"二", "30", "0", "29", "99999999999", "-99999999999"}
                title.txtUsePictureCount.Text = count
                Rejected(title)
            Next

            title.txtUsePictureCount.Text = "1"
            ' Count 1 is valid now, so the empty player names are what must be refused, in either
            ' mode.
            title.txtPlayer1.Text = ""
            Rejected(title)
            title.rdbTwo.PerformClick()
            Rejected(title)
            title.txtPlayer1.Text = "P_1"
            title.txtPlayer2.Text = ""
            Rejected(title)
        End Using
    End Sub

    Private Sub Rejected(ByVal title As frmTitle)
        ' No window opened means no game started, and a count of 1 means Card_List kept its
        ' earlier entry.
        Assert.Empty(Answered(Sub() title.btnStart.PerformClick()))
        Assert.Equal(1, Card_List.Count)
    End Sub

    <Fact>
    Public Sub StartDealsEachPickedPictureTwiceAndOpensTheGameInTheChosenColour()
        Using title As New frmTitle
            title.Show()
            ' Three pictures, one in a subfolder, of which two are used.
            title.txtPath.Text = NewFolder("a.png", "b.png", "sub/c.png")
            title.btnPicture.PerformClick()
            title.txtUsePictureCount.Text = "2"
            title.rdbTwo.PerformClick()
            title.rdbCom.PerformClick()
            title.rdbGod.PerformClick()
            title.txtPlayer2.Text = "COM"
            title.ColorDialog.Color = Color.Red
            ' The game's description lists each card's back colour, so four Red cards mean two
            ' pictures dealt twice in Card_Color.
            Answered(Sub() title.btnColor.PerformClick())

            Assert.Equal({"Red,Red,Red,Red"}, Answered(Sub() title.btnStart.PerformClick()))
            ' Grouping by path checks for two distinct pictures, each dealt twice, all from the
            ' chosen folder.
            Dim pairs = Card_List.Cast(Of String)().GroupBy(Function(path) path)
            Assert.Equal(2, pairs.Count())
            Assert.All(pairs, Sub(pair) Assert.Equal(2, pair.Count()))
            Assert.All(pairs, Sub(pair) Assert.StartsWith(title.txtPath.Text, pair.Key))
            Assert.Equal("TWO", Mode)
            ' P_1 is txtPlayer1's starting text, since this test never sets it.
            Assert.Equal({"P_1", "COM"}, Player_Name)
            Assert.True(TwoPlayer_Com)
            Assert.Equal(Level.God, ComLevel)

            title.rdbOne.PerformClick()
            title.txtPlayer1.Text = "一人"
            title.txtUsePictureCount.Text = "1"
            ' In one-player mode a count of 1 deals two cards.
            Assert.Equal({"Red,Red"}, Answered(Sub() title.btnStart.PerformClick()))
            Assert.Equal("ONE", Mode)
            Assert.Equal("一人", Player_Name(0))
        End Using
    End Sub

    <Fact>
    Public Sub HowToPlayShowsTheRulesAndClosesWithItsButton()
        Using title As New frmTitle
            title.Show()
            ' Single checks that exactly one window opened; Answered closed it with its btnClose
            ' and returned its lblPlay text.
            Dim rules As String = Answered(Sub() title.btnPlay.PerformClick()).Single()
            Assert.Contains("フォルダ決定", rules)
            Assert.Contains("最大28", rules)
            Assert.Contains("テンキー", rules)
        End Using
    End Sub

End Class
