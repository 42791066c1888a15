' Loads saved rename-field definitions from a .ren file into five groups of check boxes and text
' boxes, and handles the file list, help panel, extension menu and folder choice. The chosen file
' type, its extension and the toolbar button's text are shared state: each extension menu handler
' sets all three, and the menu's Popup handler reads the button text back to place the check mark.
' A change of folder first clears lvFiles through txtMyPath's TextChanged handler, then
' RefreshList fills it again for the current folder and extension.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The two modes the extension menu can select; the current one is kept in FileType next to
    ''' FileExt.
    ''' </summary>
    Public Enum FileTypes
        DAT
        Lorvivel

    End Enum

    Private Sub LoadFields()
        Dim OFD As New OpenFileDialog
        With OFD
            .AddExtension = True
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = "ren"
            .Filter = "TELNEREX Rename Fiels (*.ren)|*.ren"
            .FilterIndex = 1
            .InitialDirectory = Application.StartupPath
            .Title = "Save Current Field Definitions"
            .ValidateNames = True
            ' A cancelled dialog leaves every control unchanged.
            If .ShowDialog = DialogResult.OK Then
                Dim FNum As Integer
                Dim FData As String
                Dim Lines() As String
                Dim fParts() As String
                Dim f As String
                Dim s As String
                ' Slots 1 to 5 hold the tag numbers for the five Advance boxes; slot 0 is never
                ' used.
                Dim Adv(5) As Integer
                FNum = FreeFile()
                FileOpen(FNum, .FileName, OpenMode.Binary)
                ' The buffer is sized to the file length because a binary FileGet into a String
                ' reads as many characters as the string already holds, so this reads the whole
                ' file.
                FData = Space(LOF(FNum))
                FileGet(FNum, FData)
                FileClose(FNum)
                ' A file with no Field 1 block gives an empty string, which splits into one empty
                ' line: both boxes end up unchecked, the tag is 0 and all six text boxes are
                ' cleared.
                s = GetValues(FData, "Field 1")
                Lines = s.Split(vbCrLf)
                If Lines.Length > 0 Then
                    ' The flags line is upper-cased and stripped of spaces before it is tested.
                    ' For example, "True, True, 3" becomes "TRUE,TRUE,3". That value checks the
                    ' field, checks Advance because ",T" follows the first part, and keeps 3 for
                    ' the tag.
                    f = Lines(0).ToUpper.Replace(" ", "")
                    chkField1.Checked = f.StartsWith("T")
                    ' The test looks for ",T" anywhere after the first character, so "FALSE,TRUE"
                    ' (",T" at index 5) checks Advance even while the field box stays unchecked.
                    chkAdvance1.Checked = f.IndexOf(",T") > 0
                    fParts = f.Split(",")
                    If fParts.Length > 2 Then
                        ' The third part must be a whole number: a value such as "X" makes CInt
                        ' throw, and the load stops with earlier fields already filled.
                        Adv(1) = CInt(fParts(2))
                    Else
                        Adv(1) = 0
                    End If
                Else
                    chkField1.Checked = False
                    chkAdvance1.Checked = False
                    Adv(1) = 0
                End If
                ' Lines the block lacks set their boxes to "", so no text is left over from an
                ' earlier load.
                If Lines.Length > 1 Then
                    txtF1_1.Text = Lines(1)
                Else
                    txtF1_1.Text = ""
                End If
                If Lines.Length > 2 Then
                    txtF1_2.Text = Lines(2)
                Else
                    txtF1_2.Text = ""
                End If
                If Lines.Length > 3 Then
                    txtF1_3.Text = Lines(3)
                Else
                    txtF1_3.Text = ""
                End If
                If Lines.Length > 4 Then
                    txtF1_4.Text = Lines(4)
                Else
                    txtF1_4.Text = ""
                End If
                If Lines.Length > 5 Then
                    txtF1_5.Text = Lines(5)
                Else
                    txtF1_5.Text = ""
                End If
                If Lines.Length > 6 Then
                    txtF1_6.Text = Lines(6)
                Else
                    txtF1_6.Text = ""
                End If
                ' Fields 2 to 4 repeat the Field 1 steps on their own controls and Adv slots, each
                ' reusing Lines, f and fParts.
                s = GetValues(FData, "Field 2")
                Lines = s.Split(vbCrLf)
                If Lines.Length > 0 Then
                    f = Lines(0).ToUpper.Replace(" ", "")
                    chkField2.Checked = f.StartsWith("T")
                    chkAdvance2.Checked = f.IndexOf(",T") > 0
                    fParts = f.Split(",")
                    If fParts.Length > 2 Then
                        Adv(2) = CInt(fParts(2))
                    Else
                        Adv(2) = 0
                    End If
                Else
                    chkField2.Checked = False
                    chkAdvance2.Checked = False
                    Adv(2) = 0
                End If
                If Lines.Length > 1 Then
                    txtF2_1.Text = Lines(1)
                Else
                    txtF2_1.Text = ""
                End If
                If Lines.Length > 2 Then
                    txtF2_2.Text = Lines(2)
                Else
                    txtF2_2.Text = ""
                End If
                If Lines.Length > 3 Then
                    txtF2_3.Text = Lines(3)
                Else
                    txtF2_3.Text = ""
                End If
                If Lines.Length > 4 Then
                    txtF2_4.Text = Lines(4)
                Else
                    txtF2_4.Text = ""
                End If
                If Lines.Length > 5 Then
                    txtF2_5.Text = Lines(5)
                Else
                    txtF2_5.Text = ""
                End If
                If Lines.Length > 6 Then
                    txtF2_6.Text = Lines(6)
                Else
                    txtF2_6.Text = ""
                End If
                s = GetValues(FData, "Field 3")
                Lines = s.Split(vbCrLf)
                If Lines.Length > 0 Then
                    f = Lines(0).ToUpper.Replace(" ", "")
                    chkField3.Checked = f.StartsWith("T")
                    chkAdvance3.Checked = f.IndexOf(",T") > 0
                    fParts = f.Split(",")
                    If fParts.Length > 2 Then
                        Adv(3) = CInt(fParts(2))
                    Else
                        Adv(3) = 0
                    End If
                Else
                    chkField3.Checked = False
                    chkAdvance3.Checked = False
                    Adv(3) = 0
                End If
                If Lines.Length > 1 Then
                    txtF3_1.Text = Lines(1)
                Else
                    txtF3_1.Text = ""
                End If
                If Lines.Length > 2 Then
                    txtF3_2.Text = Lines(2)
                Else
                    txtF3_2.Text = ""
                End If
                If Lines.Length > 3 Then
                    txtF3_3.Text = Lines(3)
                Else
                    txtF3_3.Text = ""
                End If
                If Lines.Length > 4 Then
                    txtF3_4.Text = Lines(4)
                Else
                    txtF3_4.Text = ""
                End If
                If Lines.Length > 5 Then
                    txtF3_5.Text = Lines(5)
                Else
                    txtF3_5.Text = ""
                End If
                If Lines.Length > 6 Then
                    txtF3_6.Text = Lines(6)
                Else
                    txtF3_6.Text = ""
                End If
                s = GetValues(FData, "Field 4")
                Lines = s.Split(vbCrLf)
                If Lines.Length > 0 Then
                    f = Lines(0).ToUpper.Replace(" ", "")
                    chkField4.Checked = f.StartsWith("T")
                    chkAdvance4.Checked = f.IndexOf(",T") > 0
                    fParts = f.Split(",")
                    If fParts.Length > 2 Then
                        Adv(4) = CInt(fParts(2))
                    Else
                        Adv(4) = 0
                    End If
                Else
                    chkField4.Checked = False
                    chkAdvance4.Checked = False
                    Adv(4) = 0
                End If
                If Lines.Length > 1 Then
                    txtF4_1.Text = Lines(1)
                Else
                    txtF4_1.Text = ""
                End If
                If Lines.Length > 2 Then
                    txtF4_2.Text = Lines(2)
                Else
                    txtF4_2.Text = ""
                End If
                If Lines.Length > 3 Then
                    txtF4_3.Text = Lines(3)
                Else
                    txtF4_3.Text = ""
                End If
                If Lines.Length > 4 Then
                    txtF4_4.Text = Lines(4)
                Else
                    txtF4_4.Text = ""
                End If
                If Lines.Length > 5 Then
                    txtF4_5.Text = Lines(5)
                Else
                    txtF4_5.Text = ""
                End If
                If Lines.Length > 6 Then
                    txtF4_6.Text = Lines(6)
                Else
                    txtF4_6.Text = ""
                End If
                s = GetValues(FData, "Field 5")
                Lines = s.Split(vbCrLf)
                If Lines.Length > 0 Then
                    f = Lines(0).ToUpper.Replace(" ", "")
                    chkField5.Checked = f.StartsWith("T")
                    chkAdvance5.Checked = f.IndexOf(",T") > 0
                    fParts = f.Split(",")
                    If fParts.Length > 2 Then
                        Adv(5) = CInt(fParts(2))
                    Else
                        Adv(5) = 0
                    End If
                Else
                    chkField5.Checked = False
                    chkAdvance5.Checked = False
                    Adv(5) = 0
                End If
                ' The tags are set only once all five check states are loaded, because ticking a box
                ' renumbers the tags loaded so far. SetAdvance runs before the Field 5 text boxes
                ' are filled.
                chkAdvance1.Tag = Adv(1)
                chkAdvance2.Tag = Adv(2)
                chkAdvance3.Tag = Adv(3)
                chkAdvance4.Tag = Adv(4)
                chkAdvance5.Tag = Adv(5)
                SetAdvance()
                ' Lines still holds the Field 5 block at this point, so the last group of text
                ' boxes is filled after SetAdvance.
                If Lines.Length > 1 Then
                    txtF5_1.Text = Lines(1)
                Else
                    txtF5_1.Text = ""
                End If
                If Lines.Length > 2 Then
                    txtF5_2.Text = Lines(2)
                Else
                    txtF5_2.Text = ""
                End If
                If Lines.Length > 3 Then
                    txtF5_3.Text = Lines(3)
                Else
                    txtF5_3.Text = ""
                End If
                If Lines.Length > 4 Then
                    txtF5_4.Text = Lines(4)
                Else
                    txtF5_4.Text = ""
                End If
                If Lines.Length > 5 Then
                    txtF5_5.Text = Lines(5)
                Else
                    txtF5_5.Text = ""
                End If
                If Lines.Length > 6 Then
                    txtF5_6.Text = Lines(6)
                Else
                    txtF5_6.Text = ""
                End If
            End If
        End With
    End Sub
    Private Sub DeleteFiles()
        ' With nothing selected, the method returns without asking.
        If lvFiles.SelectedItems.Count = 0 Then Exit Sub
        If MsgBox("Remove selected items from file list?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Remove Files?") = MsgBoxResult.Yes Then
            ' The loop runs backwards because each Remove takes the item out of SelectedItems.
            ' Counting upwards would skip the item that moves into the freed index.
            For I As Integer = lvFiles.SelectedItems.Count - 1 To 0 Step -1
                lvFiles.SelectedItems(I).Remove()
            Next I
        End If
    End Sub

    Private Sub ToggleHelp()
        ' The panel follows the toggle button's pushed state, so pressing the button again hides
        ' the panel.
        panelHelp.Visible = tbttnHelp.Pushed
    End Sub

    ''' <summary>
    ''' Returns the text between "&lt;Field&gt;" and "&lt;End Field&gt;", or "" when the opening tag
    ''' is missing or the closing tag does not come after it. For "&lt;Field
    ''' 1&gt;"+CRLF+"True,False,0"+CRLF+"abc"+CRLF+"&lt;End Field 1&gt;", start is 0 and ends is 30.
    ''' start becomes 11, so the 19 characters taken are "True,False,0", CRLF, "abc", CRLF.
    ''' </summary>
    Private Function GetValues(ByVal t As String, ByVal Field As String) As String
        ' The closing ">" is part of the search, so "<Field 1>" does not match "<Field 10>".
        Dim start As Integer = t.IndexOf("<" & Field & ">")
        Dim ends As Integer = t.IndexOf("<End " & Field & ">")
        If ends > start And start >= 0 Then
            ' The 4 covers the "<" and ">" of the tag plus the two-character CRLF that must follow
            ' it; "Field 1" has 7 characters, so the text starts 11 characters past the tag.
            start += Field.Length + 4
            Dim r As String = t.Substring(start, ends - start)
            ' Each CRLF becomes a single CR, so the caller gets one separator character per line.
            ' A block that ends in a line break yields a trailing empty line.
            Return r.Replace(vbCrLf, vbCr)
        End If
        Return ""
    End Function

    Private Sub MenuFileTypes_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFileTypes.Popup
        ' A menu item is checked when its Text equals the toolbar button's text, which the click
        ' handlers below copy from the menu item that was clicked.
        MenuFilesDAT.Checked = tbttnFileType.Text = MenuFilesDAT.Text
        MenuFilesVNA.Checked = tbttnFileType.Text = MenuFilesVNA.Text
        MenuFilesSPA.Checked = tbttnFileType.Text = MenuFilesSPA.Text
        MenuFilesEDG.Checked = tbttnFileType.Text = MenuFilesEDG.Text
        MenuFilesWCD.Checked = tbttnFileType.Text = MenuFilesWCD.Text
        MenuFilesCS.Checked = tbttnFileType.Text = MenuFilesCS.Text
        MenuFilesIA.Checked = tbttnFileType.Text = MenuFilesIA.Text
        MenuFilesWMXD.Checked = tbttnFileType.Text = MenuFilesWMXD.Text
        MenuFilesHIPM.Checked = tbttnFileType.Text = MenuFilesHIPM.Text
        MenuFilesPM.Checked = tbttnFileType.Text = MenuFilesPM.Text
        MenuFilesSCOPE.Checked = tbttnFileType.Text = MenuFilesSCOPE.Text
    End Sub

    Private Sub MenuFilesDAT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFilesDAT.Click
        ' Only ".dat" uses the DAT type; every other extension in this menu maps to Lorvivel.
        FileType = FileTypes.DAT
        FileExt = ".dat"
        ' sender is Object, so .Text is a late-bound call. Copying the item's text here is what
        ' lets the Popup handler find the checked item.
        tbttnFileType.Text = sender.Text
        ' The list is rebuilt right away, so it only shows files with the newly chosen extension.
        RefreshList()
    End Sub
    ''' <summary>
    ''' Every other extension handler follows the DAT handler's pattern: set the mode, set the
    ''' extension with its leading dot, copy the caption, then refresh.
    ''' </summary>
    Private Sub MenuFilesVNA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFilesVNA.Click
        FileType = FileTypes.Lorvivel
        FileExt = ".vna"
        tbttnFileType.Text = sender.Text
        RefreshList()
    End Sub

    Private Sub MenuFilesEDG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFilesEDG.Click
        FileType = FileTypes.Lorvivel
        FileExt = ".edg"
        tbttnFileType.Text = sender.Text
        RefreshList()
    End Sub

    Private Sub MenuFilesCS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFilesCS.Click
        FileType = FileTypes.Lorvivel
        FileExt = ".cs"
        tbttnFileType.Text = sender.Text
        RefreshList()
    End Sub

    Private Sub MenuFilesHIPM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFilesHIPM.Click
        FileType = FileTypes.Lorvivel
        FileExt = ".hipm"
        tbttnFileType.Text = sender.Text
        RefreshList()
    End Sub

    Private Sub MenuFilesWCD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFilesWCD.Click
        FileType = FileTypes.Lorvivel
        FileExt = ".wcd"
        tbttnFileType.Text = sender.Text
        RefreshList()
    End Sub

    Private Sub MenuFilesWMXD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFilesWMXD.Click
        FileType = FileTypes.Lorvivel
        FileExt = ".wmxd"
        tbttnFileType.Text = sender.Text
        RefreshList()
    End Sub

    Private Sub MenuFilesSPA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFilesSPA.Click
        FileType = FileTypes.Lorvivel
        FileExt = ".spa"
        tbttnFileType.Text = sender.Text
        RefreshList()
    End Sub

    Private Sub MenuFilesSCOPE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFilesSCOPE.Click
        FileType = FileTypes.Lorvivel
        FileExt = ".scope"
        tbttnFileType.Text = sender.Text
        RefreshList()
    End Sub

    Private Sub MenuFilesPM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFilesPM.Click
        FileType = FileTypes.Lorvivel
        FileExt = ".pm"
        tbttnFileType.Text = sender.Text
        RefreshList()
    End Sub
    Private Sub MenuFilesIA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFilesIA.Click
        FileType = FileTypes.Lorvivel
        FileExt = ".ia"
        tbttnFileType.Text = sender.Text
        RefreshList()
    End Sub

    Private Sub bttnBrowseMyPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnBrowseMyPath.Click
        Dim FBD As New FolderBrowserDialog
        With FBD
            .Description = "Select the folder containing the files your want to rename."
            .RootFolder = Environment.SpecialFolder.MyComputer
            ' The dialog opens at the current MyPath value, inside the MyComputer root.
            .SelectedPath = MyPath
            .ShowNewFolderButton = True
            If .ShowDialog = DialogResult.OK Then
                ' Setting the text fires TextChanged, which clears the list and enables or
                ' disables Refresh. That is why RefreshList must run after this line and not
                ' before it.
                txtMyPath.Text = .SelectedPath
                RefreshList()
            End If
        End With
    End Sub

    Private Sub txtMyPath_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMyPath.TextChanged
        ' Refresh is only enabled while the typed path names an existing folder, and it is checked
        ' on every keystroke.
        bttnRefreshList.Enabled = Directory.Exists(txtMyPath.Text)
        ' The list is emptied on any edit, so it never shows files from a folder other than the
        ' one typed.
        lvFiles.Items.Clear()
    End Sub

    Private Sub bttnRefreshList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnRefreshList.Click
        ' This is a manual reload of the same folder and extension, for example after files have
        ' changed on disk.
        RefreshList()
    End Sub

End Class
