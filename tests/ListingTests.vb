''' <summary>
''' Tests that drive the file-listing form through its controls and check what its list, path box,
''' menus and help panel show. Each test writes its own data files, opens the form with Start, then
''' clicks, presses keys or types a path, and compares the list with expected rows or names. Answer
''' is called before each action that opens a dialog. The first test works in the program folder, so
''' it deletes the files it made afterwards but keeps a help file that was already there.
''' </summary>
Public Class ListingTests
    <Fact>
    Public Sub StartShowsHelpAndListsTheProgramFolder()
        ' The program folder of a test run is the test host's, so the files go there for this test.
        Dim Folder As String = Application.StartupPath
        Dim Made As String() = {"start1.dat", "start2.dat", "start3.dat", "start4.vna", "RenameHelp.rtf"}
        ' Records whether the help file existed before, so the cleanup deletes it only when this
        ' test copied it.
        Dim Help As Boolean = File.Exists(Path.Combine(Folder, "RenameHelp.rtf"))
        Try
            WriteDat(Folder, "start1.dat", "Tower A", "Sector 1")
            WriteDat(Folder, "start2.dat", "Tower B", "Sector 2", "31/12/2023,23:59:58")
            File.WriteAllText(Path.Combine(Folder, "start3.dat"), "not a graph")
            File.WriteAllText(Path.Combine(Folder, "start4.vna"), "DATE=2024-05-06-1-10-20-30" & vbCrLf & "#Title=Site" & vbCrLf & "#Subtitle = Run 2" & vbCrLf)
            If Not Help Then File.Copy("RenameHelp.rtf", Path.Combine(Folder, "RenameHelp.rtf"))
            Using f = Start()
                Assert.Equal(Folder & "\", f.txtMyPath.Text)
                Assert.True(f.panelHelp.Visible)
                Assert.Contains("Auto-Advance", f.rtfHelp.Text)
                ' Each row joins name, time, title and subtitle with "|", and start3.dat, which
                ' holds no graph, must not appear.
                Assert.Equal({"start1.dat|" & New Date(2024, 5, 6, 10, 20, 30).ToString & "|Tower A|Sector 1",
                              "start2.dat|" & New Date(2023, 12, 31, 23, 59, 58).ToString & "|Tower B|Sector 2"}, Rows(f))

                f.MenuFilesVNA.PerformClick()
                Assert.Equal({"start4.vna|" & CStr(New Date(2024, 5, 6, 10, 20, 30)) & "|Site|Run 2"}, Rows(f))
                ' Check marks are tested after raising OnPopup, the event the menu gets before it
                ' shows.
                Raise(f.MenuFileTypes, "OnPopup", EventArgs.Empty)
                Assert.True(f.MenuFilesVNA.Checked)
                Assert.False(f.MenuFilesDAT.Checked)
            End Using
        Finally
            For Each Name As String In Made
                If Name <> "RenameHelp.rtf" Or Not Help Then File.Delete(Path.Combine(Folder, Name))
            Next
        End Try
    End Sub

    <Fact>
    Public Sub TypedFolderClearsTheListAndRefreshOrBrowseListsIt()
        Dim Folder As String = NewFolder()
        WriteDat(Folder, "one.dat", "T", "S")
        Using f = Start(Folder)
            Assert.Single(f.lvFiles.Items)
            ' A path that does not exist empties the list and disables Refresh, and a valid path
            ' enables Refresh without relisting until it is clicked.
            f.txtMyPath.Text = Folder & "-missing"
            Assert.Empty(f.lvFiles.Items)
            Assert.False(f.bttnRefreshList.Enabled)
            f.txtMyPath.Text = Folder
            Assert.True(f.bttnRefreshList.Enabled)
            Assert.Empty(f.lvFiles.Items)
            f.bttnRefreshList.PerformClick()
            Assert.Equal({"one.dat"}, Names(f))

            f.txtMyPath.Text = ""
            Answer("OK")
            f.bttnBrowseMyPath.PerformClick()
            Assert.Equal("Browse For Folder", Seen)
            Assert.Equal({"one.dat"}, Names(f))
        End Using
    End Sub

    <Fact>
    Public Sub DatesThatDoNotParseLeaveTheTimeBlank()
        Dim Folder As String = NewFolder()
        ' a.dat has no seconds and b.dat has a letter in its time, so neither date parses and the
        ' time column stays blank.
        WriteDat(Folder, "a.dat", "T", "S", "06/05/2024,10:20")
        WriteDat(Folder, "b.dat", "T", "S", "06/05/2024,xx:20:30")
        File.WriteAllText(Path.Combine(Folder, "c.spa"), "DATE=2024-05-06" & vbCrLf & "#Title=T" & vbCrLf)
        File.WriteAllText(Path.Combine(Folder, "d.spa"), "DATE=2024-05-xx-1-10-20-30" & vbCrLf & "#Title=T" & vbCrLf)
        Using f = Start(Folder)
            Assert.Equal({"a.dat||T|S", "b.dat||T|S"}, Rows(f))
            f.MenuFilesSPA.PerformClick()
            ' For .spa files a date that does not parse shows as the default Date value, not a
            ' blank.
            Assert.Equal({"c.spa|" & CStr(New Date) & "|T|", "d.spa|" & CStr(New Date) & "|T|"}, Rows(f))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteAsksAndRemovesRowsOnly()
        Dim Folder As String = NewFolder()
        For Each Name As String In {"a.dat", "b.dat", "c.dat"}
            WriteDat(Folder, Name, "T", "S")
        Next
        Using f = Start(Folder)
            ' Rows 0 and 2 are a.dat and c.dat, so only b.dat is left once Yes is given.
            SelectRows(f, 0, 2)
            Answer("No")
            PressKey(f, Keys.Delete)
            Assert.Equal(3, f.lvFiles.Items.Count)
            Answer("Yes")
            Click(f, f.tbttnDelete)
            Assert.Equal({"b.dat"}, Names(f))
            ' Deleting removes list rows only, so all three files stay on disk.
            Assert.Equal(3, Directory.GetFiles(Folder).Length)
        End Using
    End Sub

    <Fact>
    Public Sub HelpButtonHidesAndShowsThePanel()
        Using f = Start()
            ' The panel starts visible, so the first click hides it and the second shows it again.
            Click(f, f.tbttnHelp)
            Assert.False(f.panelHelp.Visible)
            Click(f, f.tbttnHelp)
            Assert.True(f.panelHelp.Visible)
        End Using
    End Sub
End Class
