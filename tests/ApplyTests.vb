''' <summary>
''' Each test writes small files into a fresh temporary folder, opens Form1 on it through the Kit
''' helpers, pushes toolbar modes and applies the rename fields by Enter, double-click or the Apply
''' buttons. Results are checked in the list through Names and Rows and on disk through OnDisk.
''' Pressing Refresh and comparing again shows that the list matches what is read back from the
''' files.
''' </summary>
Public Class ApplyTests
    ''' <summary>
    ''' Names are sorted because disk order is not list order: after Apply All the list reads North,
    ''' South, East while this returns East, North, South.
    ''' </summary>
    Private Shared Function OnDisk(ByVal Folder As String) As String()
        Return Directory.GetFiles(Folder).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n).ToArray
    End Function

    <Fact>
    Public Sub EnterRenamesRetitlesAndMovesOn()
        Dim Folder As String = NewFolder()
        WriteDat(Folder, "run1.dat", "Old 1", "Sub 1")
        WriteDat(Folder, "run2.dat", "Old 2", "Sub 2")
        Using f = Start(Folder)
            Fill(f, 1, True, "Alpha", "Beta")
            f.tbttnFilenames.Pushed = True
            f.tbttnTitles.Pushed = True
            f.tbttnManual.Pushed = True
            SelectRows(f, 0)
            PressKey(f, Keys.Enter)
            PressKey(f, Keys.Enter)
            ' The file stores "06/05/2024,10:20:30" and the row is expected to show 6 May 2024
            ' 10:20:30 through Date.ToString, so the check follows the current culture.
            Dim Time As String = New Date(2024, 5, 6, 10, 20, 30).ToString
            Dim Expected As String() = {"Alpha.dat|" & Time & "|Alpha|Sub 1", "Beta.dat|" & Time & "|Beta|Sub 2"}
            Assert.Equal(Expected, Rows(f))
            ' Two Enters rename rows 0 and 1 in turn, and the selection is expected to rest on row
            ' 1.
            Assert.Equal({1}, f.lvFiles.SelectedIndices.Cast(Of Integer))
            Assert.Equal({"Alpha.dat", "Beta.dat"}, OnDisk(Folder))
            f.bttnRefreshList.PerformClick()
            Assert.Equal(Expected, Rows(f))
            ' Field 1 has two options and was used twice, so its selection is back on the first.
            Assert.True(f.radioF1_1.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickAppliesToTheSelectedRowAlone()
        Dim Folder As String = NewFolder()
        WriteDat(Folder, "a.dat", "A", "S")
        WriteDat(Folder, "b.dat", "B", "S")
        Using f = Start(Folder)
            Fill(f, 1, False, "Mast")
            f.tbttnFilenames.Pushed = True
            f.tbttnTitles.Pushed = True
            Raise(f.lvFiles, "OnDoubleClick", EventArgs.Empty)
            Assert.Equal({"a.dat", "b.dat"}, OnDisk(Folder))
            f.tbttnManual.Pushed = True
            SelectRows(f, 1)
            Raise(f.lvFiles, "OnDoubleClick", EventArgs.Empty)
            Assert.Equal({"a.dat", "Mast.dat"}, OnDisk(Folder))
            Assert.Equal({"a.dat", "Mast.dat"}, Names(f))
            ' Only the selected row takes the new title; row 0 keeps "A".
            Assert.Equal("A", f.lvFiles.Items(0).SubItems(2).Text)
            Assert.Equal("Mast", f.lvFiles.Items(1).SubItems(2).Text)
        End Using
    End Sub

    <Fact>
    Public Sub ApplyAllAndApplySelectedStepTheFieldsFromRowToRow()
        Dim Folder As String = NewFolder()
        For Each Name As String In {"f1.dat", "f2.dat", "f3.dat"}
            WriteDat(Folder, Name, "T", "S")
        Next
        Using f = Start(Folder)
            Fill(f, 1, True, "North", "South", "East")
            f.tbttnFilenames.Pushed = True
            f.tbttnSubtitles.Pushed = True
            Click(f, f.tbttnApplyAll)
            Assert.Equal({"North.dat", "South.dat", "East.dat"}, Names(f))
            Assert.Equal({"East.dat", "North.dat", "South.dat"}, OnDisk(Folder))
            f.bttnRefreshList.PerformClick()
            ' The time column, index 1, is dropped. Only Subtitles was pushed, so titles stay "T"
            ' while subtitles follow the new names.
            Assert.Equal({"East.dat|T|East", "North.dat|T|North", "South.dat|T|South"},
                         Rows(f).Select(Function(r) String.Join("|", r.Split("|"c).Where(Function(p, i) i <> 1))))

            f.txtF1_1.Text = "Up"
            f.txtF1_2.Text = "Down"
            f.txtF1_3.Text = ""
            ' The expected names show the second pass starting again at option 1 and giving row 2
            ' the next option, Down, while row 1 keeps North.
            SelectRows(f, 0, 2)
            Click(f, f.tbttnApplySelected)
            Assert.Equal({"Up.dat", "North.dat", "Down.dat"}, Names(f))
        End Using
    End Sub

    <Fact>
    Public Sub FieldsJoinAndAdvanceInTheOrderTheBoxesWereTicked()
        Dim Folder As String = NewFolder()
        For Each Name As String In {"a.dat", "b.dat", "c.dat", "d.dat"}
            WriteDat(Folder, Name, "T", "S")
        Next
        Using f = Start(Folder)
            ' Field 2 is ticked before Field 1, so it is number 1 and steps on every row, and
            ' Field 1 steps when Field 2 wraps: Ax, Ay, Bx, By. Field 4 has no advance and adds
            ' "-" each time.
            Fill(f, 2, True, "x", "y")
            Fill(f, 1, True, "A", "B")
            Fill(f, 4, False, "-", "?")
            Assert.Equal("Auto-Advance - 2", f.chkAdvance1.Text)
            Assert.Equal("Auto-Advance - 1", f.chkAdvance2.Text)
            f.tbttnFilenames.Pushed = True
            Click(f, f.tbttnApplyAll)
            Assert.Equal({"Ax-.dat", "Ay-.dat", "Bx-.dat", "By-.dat"}, Names(f))
            Assert.True(f.radioF1_1.Checked And f.radioF2_1.Checked And f.radioF4_1.Checked)

            ' Unticking Field 2 drops its number and renumbers Field 1 as 1.
            f.chkField2.Checked = False
            Assert.Equal("Auto-Advance - 1", f.chkAdvance1.Text)
            Assert.Equal("Auto-Advance", f.chkAdvance2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ApplyWarnsOfATakenNameAndOfEmptyText()
        Dim Folder As String = NewFolder()
        WriteDat(Folder, "a.dat", "A", "S")
        WriteDat(Folder, "b.dat", "B", "S")
        Using f = Start(Folder)
            f.tbttnFilenames.Pushed = True
            f.tbttnTitles.Pushed = True
            SelectRows(f, 0)
            Seen = Nothing
            ' The answer is scheduled before the click because the message box is modal and Click
            ' returns only once it closes.
            Answer("OK")
            Click(f, f.tbttnApplySelected)
            Assert.Equal("Nothing to Apply", Seen)
            Assert.Equal({"a.dat", "b.dat"}, Names(f))

            Fill(f, 1, False, "b")
            Answer("OK")
            Click(f, f.tbttnApplySelected)
            Assert.Equal("File Exists", Seen)
            Assert.Equal({"a.dat", "b.dat"}, OnDisk(Folder))
            Assert.Equal({"a.dat", "b.dat"}, Names(f))
            ' Row 0 is still retitled "b" though its rename to the taken b.dat is refused, and
            ' b.dat keeps its own title "B".
            Assert.Equal("b", f.lvFiles.Items(0).SubItems(2).Text)
            Assert.Contains("""B""", File.ReadAllText(Path.Combine(Folder, "b.dat")))
        End Using
    End Sub

    <Fact>
    Public Sub TitlesOfParameterFilesAreRewrittenInPlace()
        Dim Folder As String = NewFolder()
        File.WriteAllText(Path.Combine(Folder, "a.edg"), "DATE=2024-05-06-1-10-20-30" & vbCrLf & "#Title = Old" & vbCrLf & "#Subtitle=Old sub" & vbCrLf & "X=1" & vbCrLf)
        File.WriteAllText(Path.Combine(Folder, "b.edg"), "DATE=2024-05-06-1-10-20-30" & vbCrLf & "X=1" & vbCrLf)
        Using f = Start(Folder)
            f.MenuFilesEDG.PerformClick()
            Fill(f, 1, False, "New")
            f.tbttnTitles.Pushed = True
            f.tbttnSubtitles.Pushed = True
            Click(f, f.tbttnApplyAll)
            ' Each "#Title" and "#Subtitle" line keeps its text up to the "=" and gets the new
            ' value after it; other lines stay as written.
            Assert.Equal("DATE=2024-05-06-1-10-20-30" & vbCrLf & "#Title =New" & vbCrLf & "#Subtitle=New" & vbCrLf & "X=1" & vbCrLf,
                         File.ReadAllText(Path.Combine(Folder, "a.edg")))
            Assert.Equal("DATE=2024-05-06-1-10-20-30" & vbCrLf & "X=1" & vbCrLf, File.ReadAllText(Path.Combine(Folder, "b.edg")))
            Dim Shown As String() = Rows(f)
            f.bttnRefreshList.PerformClick()
            Assert.Equal(Shown, Rows(f))
            Assert.Equal("New", f.lvFiles.Items(0).SubItems(2).Text)
        End Using
    End Sub
End Class
